Partial Class SalesLotWise
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAddItem As Button
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents ComboBoxProductPackages As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBoxDays As ComboBox
    Friend WithEvents ButtonExpireList As Button
    Friend WithEvents ButtonClearForm As Button
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonTrackSummary As Button
    Friend WithEvents CheckBoxAutoChalan As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxProductCategory As ComboBox
    Friend WithEvents ComboBoxProductModel As ComboBox
    Friend WithEvents LabelSaleDate As Label
    Friend WithEvents DateTimePickerSaleDate As DateTimePicker
    Friend WithEvents ButtonSaveNewCustomer As Button
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents Button2 As Button
    Friend WithEvents ButtonAddForm As Button
    Friend WithEvents ComboBoxServeBy As ComboBox
    Friend WithEvents CheckBoxBangla As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTrackNumber As TextBox
    Friend WithEvents CheckBoxPadPrint As CheckBox
    Friend WithEvents CheckBoxAdvanceSale As CheckBox
    Friend WithEvents LabelStockStatus As Label
    Friend WithEvents ButtonStockStatus As Button
    Friend WithEvents ButtonRefreshSaleList As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents LabelCardDetails As Label
    Friend WithEvents LabelCheckDetails As Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxSearchValue = New TextBox()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Me.ButtonAddItem = New Button()
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        Me.Label3 = New Label()
        Me.ComboBoxProductPackages = New ComboBox()
        Me.Label2 = New Label()
        Me.ComboBoxDays = New ComboBox()
        Me.ButtonExpireList = New Button()
        Me.ButtonClearForm = New Button()
        Me.DataGridViewTextBoxColumn25 = New DataGridViewTextBoxColumn()
        Me.ButtonTrackSummary = New Button()
        Me.CheckBoxAutoChalan = New CheckBox()
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New DataGridViewTextBoxColumn()
        Me.ComboBoxProductCategory = New ComboBox()
        Me.ComboBoxProductModel = New ComboBox()
        Me.LabelSaleDate = New Label()
        Me.DateTimePickerSaleDate = New DateTimePicker()
        Me.ButtonSaveNewCustomer = New Button()
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        Me.DataGridView1 = New DataGridView()
        Me.DataGridViewTextBoxColumn23 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        Me.Button2 = New Button()
        Me.ButtonAddForm = New Button()
        Me.ComboBoxServeBy = New ComboBox()
        Me.CheckBoxBangla = New CheckBox()
        Me.DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        Me.TextBoxTrackNumber = New TextBox()
        Me.CheckBoxPadPrint = New CheckBox()
        Me.CheckBoxAdvanceSale = New CheckBox()
        Me.LabelStockStatus = New Label()
        Me.ButtonStockStatus = New Button()
        Me.ButtonRefreshSaleList = New Button()
        Me.Button1 = New Button()
        Me.DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        Me.DataGridView2 = New DataGridView()
        Me.LabelCardDetails = New Label()
        Me.LabelCheckDetails = New Label()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.LabelCustomerName = New System.Windows.Forms.Label()
        Me.LabelCustomer = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxCustomerAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerName = New System.Windows.Forms.TextBox()
        Me.LabelCustomerAddress = New System.Windows.Forms.Label()
        Me.CheckBoxPOSPrint = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.LabelServeBy = New System.Windows.Forms.Label()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.LabelTotalDue = New System.Windows.Forms.Label()
        Me.TextBoxChallanNumber = New System.Windows.Forms.TextBox()
        Me.CheckBoxPrintChallan = New System.Windows.Forms.CheckBox()
        Me.ButtonCancelReturn = New System.Windows.Forms.Button()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxReturnAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxServiceChargePercent = New System.Windows.Forms.TextBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerDiscountPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxDiscountPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerDiscountAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDiscount = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalServiceCharge = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.TextBoxCheckDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxCardDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxCheckAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxBankCardAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxCashAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxAmountGiven = New System.Windows.Forms.TextBox()
        Me.TextBoxChange = New System.Windows.Forms.TextBox()
        Me.TextBoxReturnAmountDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerDiscountDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDiscountDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalServiceChargeDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalVATDisplay = New System.Windows.Forms.TextBox()
        Me.LabelCustomerDiscountPercentS = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.ButtonProductReturn = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelQty = New System.Windows.Forms.Label()
        Me.ButtonSalePrint = New System.Windows.Forms.Button()
        Me.ButtonPrintLastSale = New System.Windows.Forms.Button()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.CheckBoxAutoPrint = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabelCopies = New System.Windows.Forms.Label()
        Me.LabelCardAmount = New System.Windows.Forms.Label()
        Me.LabelCreditAmount = New System.Windows.Forms.Label()
        Me.LabelVAT = New System.Windows.Forms.Label()
        Me.LabelCashAmount = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelCharges = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelCustomerDiscount = New System.Windows.Forms.Label()
        Me.LabelDiscount = New System.Windows.Forms.Label()
        Me.LabelTotalVatDisplay = New System.Windows.Forms.Label()
        Me.LabelExtraChargeDisplay = New System.Windows.Forms.Label()
        Me.LabelDiscountDisplay = New System.Windows.Forms.Label()
        Me.LabelTotalReturnDisplay = New System.Windows.Forms.Label()
        Me.LabelTotalDueDisplay = New System.Windows.Forms.Label()
        Me.LabelAmountGivenDisplay = New System.Windows.Forms.Label()
        Me.LabelChageDisplay = New System.Windows.Forms.Label()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.LabelCustomerDiscDisplay = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxTotalQuantity = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelOfferMessage = New System.Windows.Forms.Label()
        Me.TextBoxPreQuantity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBoxProductDetails = New System.Windows.Forms.CheckBox()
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
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonInventoryHotItems = New System.Windows.Forms.Button()
        Me.LabelProductQuantity1 = New System.Windows.Forms.Label()
        Me.LabelProductPrice1 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity2 = New System.Windows.Forms.Label()
        Me.LabelProductPrice2 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity3 = New System.Windows.Forms.Label()
        Me.LabelProductPrice3 = New System.Windows.Forms.Label()
        Me.TextBoxQuotationNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonPriceQuotation = New System.Windows.Forms.Button()
        Me.CheckBoxHotItemsBasedOnSales = New System.Windows.Forms.CheckBox()
        Me.LabelProductPrice4 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity4 = New System.Windows.Forms.Label()
        Me.LabelProductPrice5 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity5 = New System.Windows.Forms.Label()
        Me.LabelProductPrice6 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity6 = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeManual = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.ButtonLogin = New System.Windows.Forms.Button()
        Me.LabelTempUserName = New System.Windows.Forms.Label()
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_STYLE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_MODEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_CATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SALES_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SAVINGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OfferFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OfferTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OfferDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODICT_RED_LEVEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Unit_cost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity1p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice1p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity2p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice2p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity3p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice3p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity4p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice4p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity5p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice5p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity6p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice6p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductVatP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxEntryBy = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTotalCredit = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.ButtonLabelPrint = New System.Windows.Forms.Button()
        Me.TextBoxCustomerCode = New System.Windows.Forms.TextBox()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODICTREDLEVEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DG1_Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch_Manual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BATCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New DataGridViewTextBoxColumn()
        Me.VAT = New DataGridViewTextBoxColumn()
        Me.VATP = New DataGridViewTextBoxColumn()
        Me.SAVED_AMOUNT = New DataGridViewTextBoxColumn()
        Me.OfferFromP = New DataGridViewTextBoxColumn()
        Me.OfferToP = New DataGridViewTextBoxColumn()
        Me.OfferDetailsP = New DataGridViewTextBoxColumn()
        Me.ItemUnitCost = New DataGridViewTextBoxColumn()
        Me.ReceiveDate = New DataGridViewTextBoxColumn()
        Me.ProductPrice1 = New DataGridViewTextBoxColumn()
        Me.ProductPrice2 = New DataGridViewTextBoxColumn()
        Me.ProductPrice3 = New DataGridViewTextBoxColumn()
        Me.ProductPrice4 = New DataGridViewTextBoxColumn()
        Me.ProductPrice5 = New DataGridViewTextBoxColumn()
        Me.ProductPrice6 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity1 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity2 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity3 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity4 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity5 = New DataGridViewTextBoxColumn()
        Me.ProductQuantity6 = New DataGridViewTextBoxColumn()
        Me.ComboBoxItemName = New ComboBox()
        Me.Label11 = New Label()
        Me.ButtonMemberUtilization = New Button()
        Me.TextBoxMemberID = New TextBox()
        Me.DTPFrom = New DateTimePicker()
        Me.DTPTo = New DateTimePicker()
        Me.Label12 = New Label()
        Me.Label13 = New Label()
        Me.DataGridViewTextBoxColumn57 = New DataGridViewTextBoxColumn()
        Me.ComboBoxRecommendation = New ComboBox()
        Me.Label14 = New Label()
        Me.Label16 = New Label()
        Me.ComboBoxReference = New ComboBox()
        Me.TextBoxDeliveryTo = New TextBox()
        Me.Label17 = New Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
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
        Me.ButtonAddItem.Name = "ButtonAddItem"
        Me.ButtonAddItem.Text = "Add Item"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddItem)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.ComboBoxProductPackages.Name = "ComboBoxProductPackages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxProductPackages)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.ComboBoxDays.Name = "ComboBoxDays"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDays)
        Me.ButtonExpireList.Name = "ButtonExpireList"
        Me.ButtonExpireList.Text = "Expire List"
        Me.LayoutPanel.Controls.Add(Me.ButtonExpireList)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.ButtonTrackSummary.Name = "ButtonTrackSummary"
        Me.ButtonTrackSummary.Text = "Track Summary"
        Me.LayoutPanel.Controls.Add(Me.ButtonTrackSummary)
        Me.CheckBoxAutoChalan.Name = "CheckBoxAutoChalan"
        Me.CheckBoxAutoChalan.Text = "Auto Chalan"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoChalan)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.ComboBoxProductCategory.Name = "ComboBoxProductCategory"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxProductCategory)
        Me.ComboBoxProductModel.Name = "ComboBoxProductModel"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxProductModel)
        Me.LabelSaleDate.Name = "LabelSaleDate"
        Me.LabelSaleDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSaleDate)
        Me.DateTimePickerSaleDate.Name = "DateTimePickerSaleDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerSaleDate)
        Me.ButtonSaveNewCustomer.Name = "ButtonSaveNewCustomer"
        Me.ButtonSaveNewCustomer.Text = "Save New Customer"
        Me.LayoutPanel.Controls.Add(Me.ButtonSaveNewCustomer)
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1200, 300)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.Button2)
        Me.ButtonAddForm.Name = "ButtonAddForm"
        Me.ButtonAddForm.Text = "Add Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddForm)
        Me.ComboBoxServeBy.Name = "ComboBoxServeBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxServeBy)
        Me.CheckBoxBangla.Name = "CheckBoxBangla"
        Me.CheckBoxBangla.Text = "Bangla"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBangla)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPadPrint)
        Me.CheckBoxAdvanceSale.Name = "CheckBoxAdvanceSale"
        Me.CheckBoxAdvanceSale.Text = "Advance Sale"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAdvanceSale)
        Me.LabelStockStatus.Name = "LabelStockStatus"
        Me.LabelStockStatus.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelStockStatus)
        Me.ButtonStockStatus.Name = "ButtonStockStatus"
        Me.ButtonStockStatus.Text = "Stock Status"
        Me.LayoutPanel.Controls.Add(Me.ButtonStockStatus)
        Me.ButtonRefreshSaleList.Name = "ButtonRefreshSaleList"
        Me.ButtonRefreshSaleList.Text = "Refresh Sale List"
        Me.LayoutPanel.Controls.Add(Me.ButtonRefreshSaleList)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.Button1)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(1000, 300)
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.LabelCardDetails.Name = "LabelCardDetails"
        Me.LabelCardDetails.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardDetails)
        Me.LabelCheckDetails.Name = "LabelCheckDetails"
        Me.LabelCheckDetails.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCheckDetails)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelRemarks)
        Me.LabelCustomerName.Name = "LabelCustomerName"
        Me.LabelCustomerName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerName)
        Me.LabelCustomer.Name = "LabelCustomer"
        Me.LabelCustomer.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomer)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxCustomerAddress.Name = "TextBoxCustomerAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerAddress)
        Me.TextBoxCustomerName.Name = "TextBoxCustomerName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerName)
        Me.LabelCustomerAddress.Name = "LabelCustomerAddress"
        Me.LabelCustomerAddress.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerAddress)
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.Text = "POSPrint"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPOSPrint)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCustomer)
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemCode)
        Me.LabelServeBy.Name = "LabelServeBy"
        Me.LabelServeBy.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelServeBy)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCopies)
        Me.LabelTotalDue.Name = "LabelTotalDue"
        Me.LabelTotalDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalDue)
        Me.TextBoxChallanNumber.Name = "TextBoxChallanNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChallanNumber)
        Me.CheckBoxPrintChallan.Name = "CheckBoxPrintChallan"
        Me.CheckBoxPrintChallan.Text = "Print Challan"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrintChallan)
        Me.ButtonCancelReturn.Name = "ButtonCancelReturn"
        Me.ButtonCancelReturn.Text = "Cancel Return"
        Me.LayoutPanel.Controls.Add(Me.ButtonCancelReturn)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRemarks)
        Me.TextBoxReturnAmount.Name = "TextBoxReturnAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnAmount)
        Me.TextBoxServiceChargePercent.Name = "TextBoxServiceChargePercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceChargePercent)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVATPercent)
        Me.TextBoxCustomerDiscountPercent.Name = "TextBoxCustomerDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerDiscountPercent)
        Me.TextBoxDiscountPercent.Name = "TextBoxDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPercent)
        Me.TextBoxCustomerDiscountAmount.Name = "TextBoxCustomerDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerDiscountAmount)
        Me.TextBoxTotalDiscount.Name = "TextBoxTotalDiscount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDiscount)
        Me.TextBoxTotalServiceCharge.Name = "TextBoxTotalServiceCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalServiceCharge)
        Me.TextBoxTotalVAT.Name = "TextBoxTotalVAT"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalVAT)
        Me.TextBoxCheckDetails.Name = "TextBoxCheckDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCheckDetails)
        Me.TextBoxCardDetails.Name = "TextBoxCardDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCardDetails)
        Me.TextBoxCheckAmount.Name = "TextBoxCheckAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCheckAmount)
        Me.TextBoxBankCardAmount.Name = "TextBoxBankCardAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBankCardAmount)
        Me.TextBoxCashAmount.Name = "TextBoxCashAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCashAmount)
        Me.TextBoxTotalDue.Name = "TextBoxTotalDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDue)
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalAmount)
        Me.TextBoxAmountGiven.Name = "TextBoxAmountGiven"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmountGiven)
        Me.TextBoxChange.Name = "TextBoxChange"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChange)
        Me.TextBoxReturnAmountDisplay.Name = "TextBoxReturnAmountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnAmountDisplay)
        Me.TextBoxCustomerDiscountDisplay.Name = "TextBoxCustomerDiscountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerDiscountDisplay)
        Me.TextBoxTotalDiscountDisplay.Name = "TextBoxTotalDiscountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDiscountDisplay)
        Me.TextBoxTotalServiceChargeDisplay.Name = "TextBoxTotalServiceChargeDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalServiceChargeDisplay)
        Me.TextBoxTotalVATDisplay.Name = "TextBoxTotalVATDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalVATDisplay)
        Me.LabelCustomerDiscountPercentS.Name = "LabelCustomerDiscountPercentS"
        Me.LabelCustomerDiscountPercentS.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerDiscountPercentS)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMessage)
        Me.ButtonProductReturn.Name = "ButtonProductReturn"
        Me.ButtonProductReturn.Text = "Product Return"
        Me.LayoutPanel.Controls.Add(Me.ButtonProductReturn)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.LabelQty.Name = "LabelQty"
        Me.LabelQty.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelQty)
        Me.ButtonSalePrint.Name = "ButtonSalePrint"
        Me.ButtonSalePrint.Text = "Sale Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonSalePrint)
        Me.ButtonPrintLastSale.Name = "ButtonPrintLastSale"
        Me.ButtonPrintLastSale.Text = "Print Last Sale"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrintLastSale)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelItem)
        Me.CheckBoxAutoPrint.Name = "CheckBoxAutoPrint"
        Me.CheckBoxAutoPrint.Text = "Auto Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoPrint)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.LabelCopies.Name = "LabelCopies"
        Me.LabelCopies.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCopies)
        Me.LabelCardAmount.Name = "LabelCardAmount"
        Me.LabelCardAmount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardAmount)
        Me.LabelCreditAmount.Name = "LabelCreditAmount"
        Me.LabelCreditAmount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCreditAmount)
        Me.LabelVAT.Name = "LabelVAT"
        Me.LabelVAT.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelVAT)
        Me.LabelCashAmount.Name = "LabelCashAmount"
        Me.LabelCashAmount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCashAmount)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.LabelCharges.Name = "LabelCharges"
        Me.LabelCharges.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCharges)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.LabelCustomerDiscount.Name = "LabelCustomerDiscount"
        Me.LabelCustomerDiscount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerDiscount)
        Me.LabelDiscount.Name = "LabelDiscount"
        Me.LabelDiscount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDiscount)
        Me.LabelTotalVatDisplay.Name = "LabelTotalVatDisplay"
        Me.LabelTotalVatDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalVatDisplay)
        Me.LabelExtraChargeDisplay.Name = "LabelExtraChargeDisplay"
        Me.LabelExtraChargeDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelExtraChargeDisplay)
        Me.LabelDiscountDisplay.Name = "LabelDiscountDisplay"
        Me.LabelDiscountDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDiscountDisplay)
        Me.LabelTotalReturnDisplay.Name = "LabelTotalReturnDisplay"
        Me.LabelTotalReturnDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalReturnDisplay)
        Me.LabelTotalDueDisplay.Name = "LabelTotalDueDisplay"
        Me.LabelTotalDueDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalDueDisplay)
        Me.LabelAmountGivenDisplay.Name = "LabelAmountGivenDisplay"
        Me.LabelAmountGivenDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAmountGivenDisplay)
        Me.LabelChageDisplay.Name = "LabelChageDisplay"
        Me.LabelChageDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChageDisplay)
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        Me.LabelTotalAmount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalAmount)
        Me.LabelCustomerDiscDisplay.Name = "LabelCustomerDiscDisplay"
        Me.LabelCustomerDiscDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerDiscDisplay)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxTotalQuantity.Name = "TextBoxTotalQuantity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalQuantity)
        Me.PictureBox3.Name = "PictureBox3"
        Me.LayoutPanel.Controls.Add(Me.PictureBox3)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.LabelOfferMessage.Name = "LabelOfferMessage"
        Me.LabelOfferMessage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOfferMessage)
        Me.TextBoxPreQuantity.Name = "TextBoxPreQuantity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPreQuantity)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.CheckBoxProductDetails.Name = "CheckBoxProductDetails"
        Me.CheckBoxProductDetails.Text = "Product Details"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxProductDetails)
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
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Data Grid View Text Box Column43"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Grid View Text Box Column44"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Data Grid View Text Box Column45"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Data Grid View Text Box Column46"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Data Grid View Text Box Column47"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Data Grid View Text Box Column48"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Data Grid View Text Box Column49"
        Me.ButtonInventoryHotItems.Name = "ButtonInventoryHotItems"
        Me.ButtonInventoryHotItems.Text = "Inventory Hot Items"
        Me.LayoutPanel.Controls.Add(Me.ButtonInventoryHotItems)
        Me.LabelProductQuantity1.Name = "LabelProductQuantity1"
        Me.LabelProductQuantity1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity1)
        Me.LabelProductPrice1.Name = "LabelProductPrice1"
        Me.LabelProductPrice1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice1)
        Me.LabelProductQuantity2.Name = "LabelProductQuantity2"
        Me.LabelProductQuantity2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity2)
        Me.LabelProductPrice2.Name = "LabelProductPrice2"
        Me.LabelProductPrice2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice2)
        Me.LabelProductQuantity3.Name = "LabelProductQuantity3"
        Me.LabelProductQuantity3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity3)
        Me.LabelProductPrice3.Name = "LabelProductPrice3"
        Me.LabelProductPrice3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice3)
        Me.TextBoxQuotationNumber.Name = "TextBoxQuotationNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxQuotationNumber)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ButtonPriceQuotation.Name = "ButtonPriceQuotation"
        Me.ButtonPriceQuotation.Text = "Price Quotation"
        Me.LayoutPanel.Controls.Add(Me.ButtonPriceQuotation)
        Me.CheckBoxHotItemsBasedOnSales.Name = "CheckBoxHotItemsBasedOnSales"
        Me.CheckBoxHotItemsBasedOnSales.Text = "Hot Items Based On Sales"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHotItemsBasedOnSales)
        Me.LabelProductPrice4.Name = "LabelProductPrice4"
        Me.LabelProductPrice4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice4)
        Me.LabelProductQuantity4.Name = "LabelProductQuantity4"
        Me.LabelProductQuantity4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity4)
        Me.LabelProductPrice5.Name = "LabelProductPrice5"
        Me.LabelProductPrice5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice5)
        Me.LabelProductQuantity5.Name = "LabelProductQuantity5"
        Me.LabelProductQuantity5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity5)
        Me.LabelProductPrice6.Name = "LabelProductPrice6"
        Me.LabelProductPrice6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductPrice6)
        Me.LabelProductQuantity6.Name = "LabelProductQuantity6"
        Me.LabelProductQuantity6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductQuantity6)
        Me.TextBoxItemCodeManual.Name = "TextBoxItemCodeManual"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemCodeManual)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Data Grid View Text Box Column50"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Data Grid View Text Box Column51"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Data Grid View Text Box Column52"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Data Grid View Text Box Column53"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Data Grid View Text Box Column54"
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.txtPassword.Name = "txtPassword"
        Me.LayoutPanel.Controls.Add(Me.txtPassword)
        Me.txtUserName.Name = "txtUserName"
        Me.LayoutPanel.Controls.Add(Me.txtUserName)
        Me.ButtonLogin.Name = "ButtonLogin"
        Me.ButtonLogin.Text = "Login"
        Me.LayoutPanel.Controls.Add(Me.ButtonLogin)
        Me.LabelTempUserName.Name = "LabelTempUserName"
        Me.LabelTempUserName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTempUserName)
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.HeaderText = "PRODUCT CODE"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_CODE)
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.HeaderText = "PRODUCT NAME"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_NAME)
        Me.Stock.Name = "STOCK"
        Me.Stock.HeaderText = "Stock"
        Me.DataGridView2.Columns.Add(Me.Stock)
        Me.PRODUCT_STYLE.Name = "PRODUCT_STYLE"
        Me.PRODUCT_STYLE.HeaderText = "PRODUCT STYLE"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_STYLE)
        Me.PRODUCT_MODEL.Name = "PRODUCT_MODEL"
        Me.PRODUCT_MODEL.HeaderText = "PRODUCT MODEL"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_MODEL)
        Me.PRODUCT_CATEGORY.Name = "PRODUCT_CATEGORY"
        Me.PRODUCT_CATEGORY.HeaderText = "PRODUCT CATEGORY"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_CATEGORY)
        Me.PRODUCT_SALES_PRICE.Name = "PRODUCT_SALES_PRICE"
        Me.PRODUCT_SALES_PRICE.HeaderText = "PRODUCT SALES PRICE"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_SALES_PRICE)
        Me.PRODUCT_SAVINGS.Name = "PRODUCT_SAVINGS"
        Me.PRODUCT_SAVINGS.HeaderText = "PRODUCT SAVINGS"
        Me.DataGridView2.Columns.Add(Me.PRODUCT_SAVINGS)
        Me.OfferFrom.Name = "OfferFrom"
        Me.OfferFrom.HeaderText = "Offer From"
        Me.DataGridView2.Columns.Add(Me.OfferFrom)
        Me.OfferTo.Name = "OfferTo"
        Me.OfferTo.HeaderText = "Offer To"
        Me.DataGridView2.Columns.Add(Me.OfferTo)
        Me.OfferDetails.Name = "OfferDetails"
        Me.OfferDetails.HeaderText = "Offer Details"
        Me.DataGridView2.Columns.Add(Me.OfferDetails)
        Me.PRODICT_RED_LEVEL.Name = "PRODICT_RED_LEVEL"
        Me.PRODICT_RED_LEVEL.HeaderText = "PRODICT RED LEVEL"
        Me.DataGridView2.Columns.Add(Me.PRODICT_RED_LEVEL)
        Me.Product_Unit_cost.Name = "Product_Unit_cost"
        Me.Product_Unit_cost.HeaderText = "Product Unit cost"
        Me.DataGridView2.Columns.Add(Me.Product_Unit_cost)
        Me.ProductQuantity1p.Name = "ProductQuantity1p"
        Me.ProductQuantity1p.HeaderText = "Product Quantity1p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity1p)
        Me.ProductPrice1p.Name = "ProductPrice1p"
        Me.ProductPrice1p.HeaderText = "Product Price1p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice1p)
        Me.ProductQuantity2p.Name = "ProductQuantity2p"
        Me.ProductQuantity2p.HeaderText = "Product Quantity2p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity2p)
        Me.ProductPrice2p.Name = "ProductPrice2p"
        Me.ProductPrice2p.HeaderText = "Product Price2p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice2p)
        Me.ProductQuantity3p.Name = "ProductQuantity3p"
        Me.ProductQuantity3p.HeaderText = "Product Quantity3p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity3p)
        Me.ProductPrice3p.Name = "ProductPrice3p"
        Me.ProductPrice3p.HeaderText = "Product Price3p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice3p)
        Me.ProductQuantity4p.Name = "ProductQuantity4p"
        Me.ProductQuantity4p.HeaderText = "Product Quantity4p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity4p)
        Me.ProductPrice4p.Name = "ProductPrice4p"
        Me.ProductPrice4p.HeaderText = "Product Price4p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice4p)
        Me.ProductQuantity5p.Name = "ProductQuantity5p"
        Me.ProductQuantity5p.HeaderText = "Product Quantity5p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity5p)
        Me.ProductPrice5p.Name = "ProductPrice5p"
        Me.ProductPrice5p.HeaderText = "Product Price5p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice5p)
        Me.ProductQuantity6p.Name = "ProductQuantity6p"
        Me.ProductQuantity6p.HeaderText = "Product Quantity6p"
        Me.DataGridView2.Columns.Add(Me.ProductQuantity6p)
        Me.ProductPrice6p.Name = "ProductPrice6p"
        Me.ProductPrice6p.HeaderText = "Product Price6p"
        Me.DataGridView2.Columns.Add(Me.ProductPrice6p)
        Me.ProductVatP.Name = "ProductVatP"
        Me.ProductVatP.HeaderText = "Product Vat P"
        Me.DataGridView2.Columns.Add(Me.ProductVatP)
        Me.TextBoxEntryBy.Name = "TextBoxEntryBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEntryBy)
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Data Grid View Text Box Column55"
        Me.LabelTotalCredit.Name = "LabelTotalCredit"
        Me.LabelTotalCredit.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalCredit)
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Data Grid View Text Box Column56"
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.Text = "Stock"
        Me.LayoutPanel.Controls.Add(Me.ButtonStock)
        Me.ButtonLabelPrint.Name = "ButtonLabelPrint"
        Me.ButtonLabelPrint.Text = "Label Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonLabelPrint)
        Me.TextBoxCustomerCode.Name = "TextBoxCustomerCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerCode)
        Me.SN.Name = "SN"
        Me.SN.HeaderText = "SN"
        Me.DataGridView1.Columns.Add(Me.SN)
        Me.ITEM_CODE.Name = "ITEM_CODE"
        Me.ITEM_CODE.HeaderText = "ITEM CODE"
        Me.DataGridView1.Columns.Add(Me.ITEM_CODE)
        Me.ITEM_NAME.Name = "ITEM_NAME"
        Me.ITEM_NAME.HeaderText = "ITEM NAME"
        Me.DataGridView1.Columns.Add(Me.ITEM_NAME)
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.DataGridView1.Columns.Add(Me.ExpireDate)
        Me.PRODICTREDLEVEL.Name = "PRODICTREDLEVEL"
        Me.PRODICTREDLEVEL.HeaderText = "PRODICTREDLEVEL"
        Me.DataGridView1.Columns.Add(Me.PRODICTREDLEVEL)
        Me.DG1_Stock.Name = "DG1_Stock"
        Me.DG1_Stock.HeaderText = "DG1 Stock"
        Me.DataGridView1.Columns.Add(Me.DG1_Stock)
        Me.QTY.Name = "QTY"
        Me.QTY.HeaderText = "QTY"
        Me.DataGridView1.Columns.Add(Me.QTY)
        Me.AMOUNT.Name = "AMOUNT"
        Me.AMOUNT.HeaderText = "AMOUNT"
        Me.DataGridView1.Columns.Add(Me.AMOUNT)
        Me.Batch_Manual.Name = "Batch_Manual"
        Me.Batch_Manual.HeaderText = "Batch Manual"
        Me.DataGridView1.Columns.Add(Me.Batch_Manual)
        Me.BATCH.Name = "BATCH"
        Me.BATCH.HeaderText = "BATCH"
        Me.DataGridView1.Columns.Add(Me.BATCH)
        Me.Total.Name = "Total"
        Me.Total.HeaderText = "Total"
        Me.DataGridView1.Columns.Add(Me.Total)
        Me.VAT.Name = "VAT"
        Me.VAT.HeaderText = "VAT"
        Me.DataGridView1.Columns.Add(Me.VAT)
        Me.VATP.Name = "VATP"
        Me.VATP.HeaderText = "VATP"
        Me.DataGridView1.Columns.Add(Me.VATP)
        Me.SAVED_AMOUNT.Name = "SAVED_AMOUNT"
        Me.SAVED_AMOUNT.HeaderText = "SAVED AMOUNT"
        Me.DataGridView1.Columns.Add(Me.SAVED_AMOUNT)
        Me.OfferFromP.Name = "OfferFromP"
        Me.OfferFromP.HeaderText = "Offer From P"
        Me.DataGridView1.Columns.Add(Me.OfferFromP)
        Me.OfferToP.Name = "OfferToP"
        Me.OfferToP.HeaderText = "Offer To P"
        Me.DataGridView1.Columns.Add(Me.OfferToP)
        Me.OfferDetailsP.Name = "OfferDetailsP"
        Me.OfferDetailsP.HeaderText = "Offer Details P"
        Me.DataGridView1.Columns.Add(Me.OfferDetailsP)
        Me.ItemUnitCost.Name = "ItemUnitCost"
        Me.ItemUnitCost.HeaderText = "Item Unit Cost"
        Me.DataGridView1.Columns.Add(Me.ItemUnitCost)
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.DataGridView1.Columns.Add(Me.ReceiveDate)
        Me.ProductPrice1.Name = "ProductPrice1"
        Me.ProductPrice1.HeaderText = "Product Price1"
        Me.DataGridView1.Columns.Add(Me.ProductPrice1)
        Me.ProductPrice2.Name = "ProductPrice2"
        Me.ProductPrice2.HeaderText = "Product Price2"
        Me.DataGridView1.Columns.Add(Me.ProductPrice2)
        Me.ProductPrice3.Name = "ProductPrice3"
        Me.ProductPrice3.HeaderText = "Product Price3"
        Me.DataGridView1.Columns.Add(Me.ProductPrice3)
        Me.ProductPrice4.Name = "ProductPrice4"
        Me.ProductPrice4.HeaderText = "Product Price4"
        Me.DataGridView1.Columns.Add(Me.ProductPrice4)
        Me.ProductPrice5.Name = "ProductPrice5"
        Me.ProductPrice5.HeaderText = "Product Price5"
        Me.DataGridView1.Columns.Add(Me.ProductPrice5)
        Me.ProductPrice6.Name = "ProductPrice6"
        Me.ProductPrice6.HeaderText = "Product Price6"
        Me.DataGridView1.Columns.Add(Me.ProductPrice6)
        Me.ProductQuantity1.Name = "ProductQuantity1"
        Me.ProductQuantity1.HeaderText = "Product Quantity1"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity1)
        Me.ProductQuantity2.Name = "ProductQuantity2"
        Me.ProductQuantity2.HeaderText = "Product Quantity2"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity2)
        Me.ProductQuantity3.Name = "ProductQuantity3"
        Me.ProductQuantity3.HeaderText = "Product Quantity3"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity3)
        Me.ProductQuantity4.Name = "ProductQuantity4"
        Me.ProductQuantity4.HeaderText = "Product Quantity4"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity4)
        Me.ProductQuantity5.Name = "ProductQuantity5"
        Me.ProductQuantity5.HeaderText = "Product Quantity5"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity5)
        Me.ProductQuantity6.Name = "ProductQuantity6"
        Me.ProductQuantity6.HeaderText = "Product Quantity6"
        Me.DataGridView1.Columns.Add(Me.ProductQuantity6)
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxItemName)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ButtonMemberUtilization.Name = "ButtonMemberUtilization"
        Me.ButtonMemberUtilization.Text = "Member Utilization"
        Me.LayoutPanel.Controls.Add(Me.ButtonMemberUtilization)
        Me.TextBoxMemberID.Name = "TextBoxMemberID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMemberID)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Data Grid View Text Box Column57"
        Me.ComboBoxRecommendation.Name = "ComboBoxRecommendation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRecommendation)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.ComboBoxReference.Name = "ComboBoxReference"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReference)
        Me.TextBoxDeliveryTo.Name = "TextBoxDeliveryTo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDeliveryTo)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "SalesLotWise"
        Me.Text = "Sales Lot Wise"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
