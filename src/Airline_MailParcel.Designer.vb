Partial Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonClearForm As System.Windows.Forms.Button
    Friend WithEvents LabelSaleDate As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerParcelDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonAddForm As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxItemName As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelCardDetails As System.Windows.Forms.Label
    Friend WithEvents LabelCheckDetails As System.Windows.Forms.Label
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents LabelCustomerAddress As System.Windows.Forms.Label
    Friend WithEvents LabelCustomerName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxParcelReceiverAddress As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxParcelReceiver As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalDue As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCopies As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxParcelID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancelReturn As System.Windows.Forms.Button
    Friend WithEvents TextBoxItemCode As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReturnAmount As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxServiceChargePercent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVATPercent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCustomerDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCustomerDiscountAmount As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalDiscount As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalServiceCharge As System.Windows.Forms.TextBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.LabelSaleDate = New System.Windows.Forms.Label()
        Me.DateTimePickerParcelDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonAddForm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxItemName = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelCardDetails = New System.Windows.Forms.Label()
        Me.LabelCheckDetails = New System.Windows.Forms.Label()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.LabelCustomerAddress = New System.Windows.Forms.Label()
        Me.LabelCustomerName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxParcelReceiverAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxParcelReceiver = New System.Windows.Forms.TextBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelTotalDue = New System.Windows.Forms.Label()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.TextBoxParcelID = New System.Windows.Forms.TextBox()
        Me.ButtonCancelReturn = New System.Windows.Forms.Button()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.TextBoxReturnAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxServiceChargePercent = New System.Windows.Forms.TextBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerDiscountPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxDiscountPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxCustomerDiscountAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDiscount = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalServiceCharge = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.TextBoxOtherDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxDueDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxOtherPayment = New System.Windows.Forms.TextBox()
        Me.TextBoxDue = New System.Windows.Forms.TextBox()
        Me.TextBoxCashPayment = New System.Windows.Forms.TextBox()
        Me.TextBoxAmountGiven = New System.Windows.Forms.TextBox()
        Me.TextBoxChange = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxReturnAmountDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDiscountDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalServiceChargeDisplay = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalVATDisplay = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerDiscountDisplay = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.ButtonProductReturn = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelQty = New System.Windows.Forms.Label()
        Me.ButtonReport = New System.Windows.Forms.Button()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.CheckBoxDisplayReport = New System.Windows.Forms.CheckBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.LabelCopies = New System.Windows.Forms.Label()
        Me.LabelDueAmount = New System.Windows.Forms.Label()
        Me.LabelVAT = New System.Windows.Forms.Label()
        Me.LabelCashPayment = New System.Windows.Forms.Label()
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
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.LabelCustomerDiscDisplay = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxTotalQuantity = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxParcelSenderAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxParcelSender = New System.Windows.Forms.TextBox()
        Me.PictureBoxParcelIDBarcode = New PictureBox()
        Me.TextBoxParcelReceiverContact = New System.Windows.Forms.TextBox()
        Me.TextBoxParcelSenderContact = New System.Windows.Forms.TextBox()
        Me.Label4 = New Label()
        Me.Label6 = New Label()
        Me.ButtonVATChallan = New Button()
        Me.TextBoxFlightNo = New TextBox()
        Me.Label10 = New Label()
        Me.ComboBoxParcelSenderType = New ComboBox()
        Me.Label11 = New Label()
        Me.Label12 = New Label()
        Me.ComboBoxChalanIssueAddress = New System.Windows.Forms.ComboBox()
        Me.ButtonMailParcelReport = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelWeight = New System.Windows.Forms.Label()
        Me.ComboBoxOtherPaymentMethod = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDEST = New System.Windows.Forms.ComboBox()
        Me.ComboBoxORG = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart4 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart3 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart3 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart2 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart2 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart1 = New System.Windows.Forms.Label()
        Me.LabelCardNo = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart1 = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizationCode = New System.Windows.Forms.TextBox()
        Me.LabelAuthorizationCode = New System.Windows.Forms.Label()
        Me.ComboBoxBank = New System.Windows.Forms.ComboBox()
        Me.LabelBankName = New System.Windows.Forms.Label()
        Me.LabelChequeNo = New System.Windows.Forms.Label()
        Me.TextBoxChequeNo = New System.Windows.Forms.TextBox()
        Me.LabelChequeDate = New System.Windows.Forms.Label()
        Me.DateTimePickerChequeDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxPOS = New System.Windows.Forms.CheckBox()
        Me.ButtonStiker = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ButtonSearchMailParcel = New System.Windows.Forms.Button()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.CheckBoxDefaultVATPrint = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizePersonID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizePersonName = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizePersonDesignation = New System.Windows.Forms.TextBox()
        Me.ButtonBaggageAcknowledgement = New System.Windows.Forms.Button()
        Me.ButtonPrepareVoidRequest = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxTagNo = New System.Windows.Forms.TextBox()
        Me.TextBoxItemIncrementRatePerPc = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxItemMaxQuantityForFixedRate = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxItemFixedRate = New System.Windows.Forms.TextBox()
        Me.ButtonMailParcelReportEntryBy = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBoxCustomer = New System.Windows.Forms.GroupBox()
        Me.TextBoxFlightCon1 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBoxFlightCon2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBoxChequeDetails = New System.Windows.Forms.GroupBox()
        Me.ComboBoxBankBranch = New System.Windows.Forms.ComboBox()
        Me.LabelBankBranch = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon1ORG = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFlightCon1DEST = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon2ORG = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFlightCon2DEST = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxItemIncrRateCon1 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemMaxQtyCon1 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemCon1Rate = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxItemIncrRateCon2 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemMaxQtyCon2 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemCon2Rate = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxNetAmount = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn26 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New DataGridViewTextBoxColumn()
        Me.ItemCode = New DataGridViewTextBoxColumn()
        Me.ItemName = New DataGridViewTextBoxColumn()
        Me.ItemType = New DataGridViewTextBoxColumn()
        Me.ItemUnitPrice = New DataGridViewTextBoxColumn()
        Me.ItemUnitPriceA = New DataGridViewTextBoxColumn()
        Me.ItemFixedRate = New DataGridViewTextBoxColumn()
        Me.ItemMaxWeightForFixedRate = New DataGridViewTextBoxColumn()
        Me.ItemIncrementRatePerKG = New DataGridViewTextBoxColumn()
        Me.FR1 = New DataGridViewTextBoxColumn()
        Me.M1 = New DataGridViewTextBoxColumn()
        Me.IR1 = New DataGridViewTextBoxColumn()
        Me.FR2 = New DataGridViewTextBoxColumn()
        Me.M2 = New DataGridViewTextBoxColumn()
        Me.IR2 = New DataGridViewTextBoxColumn()
        Me.VATP = New DataGridViewTextBoxColumn()
        Me.ItemWeight = New DataGridViewTextBoxColumn()
        Me.Quantity = New DataGridViewTextBoxColumn()
        Me.Total = New DataGridViewTextBoxColumn()
        Me.FlightCon1Total = New DataGridViewTextBoxColumn()
        Me.FlightCon2Total = New DataGridViewTextBoxColumn()
        Me.SubTotal = New DataGridViewTextBoxColumn()
        Me.ItemCharge = New DataGridViewTextBoxColumn()
        Me.ItemDiscount = New DataGridViewTextBoxColumn()
        Me.NetItemTotal = New DataGridViewTextBoxColumn()
        Me.ItemVAT = New DataGridViewTextBoxColumn()
        Me.GrandTotal = New DataGridViewTextBoxColumn()
        Me.RoundingType = New DataGridViewTextBoxColumn()
        Me.ButtonMailParcelinExcel = New Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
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
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.LabelSaleDate.Name = "LabelSaleDate"
        Me.LabelSaleDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSaleDate)
        Me.DateTimePickerParcelDate.Name = "DateTimePickerParcelDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerParcelDate)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.Button2)
        Me.ButtonAddForm.Name = "ButtonAddForm"
        Me.ButtonAddForm.Text = "Add Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddForm)
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxItemName)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.Button1)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.LabelCardDetails.Name = "LabelCardDetails"
        Me.LabelCardDetails.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardDetails)
        Me.LabelCheckDetails.Name = "LabelCheckDetails"
        Me.LabelCheckDetails.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCheckDetails)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelRemarks)
        Me.LabelCustomerAddress.Name = "LabelCustomerAddress"
        Me.LabelCustomerAddress.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerAddress)
        Me.LabelCustomerName.Name = "LabelCustomerName"
        Me.LabelCustomerName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCustomerName)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxParcelReceiverAddress.Name = "TextBoxParcelReceiverAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelReceiverAddress)
        Me.TextBoxParcelReceiver.Name = "TextBoxParcelReceiver"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelReceiver)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRemarks)
        Me.LabelTotalDue.Name = "LabelTotalDue"
        Me.LabelTotalDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalDue)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.ComboBoxCopies.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCopies)
        Me.TextBoxParcelID.Name = "TextBoxParcelID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelID)
        Me.ButtonCancelReturn.Name = "ButtonCancelReturn"
        Me.ButtonCancelReturn.Text = "Cancel Return"
        Me.LayoutPanel.Controls.Add(Me.ButtonCancelReturn)
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemCode)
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
        Me.TextBoxOtherDetails.Name = "TextBoxOtherDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDetails)
        Me.TextBoxDueDetails.Name = "TextBoxDueDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDueDetails)
        Me.TextBoxOtherPayment.Name = "TextBoxOtherPayment"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherPayment)
        Me.TextBoxDue.Name = "TextBoxDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDue)
        Me.TextBoxCashPayment.Name = "TextBoxCashPayment"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCashPayment)
        Me.TextBoxAmountGiven.Name = "TextBoxAmountGiven"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmountGiven)
        Me.TextBoxChange.Name = "TextBoxChange"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChange)
        Me.TextBoxTotalDue.Name = "TextBoxTotalDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDue)
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalAmount)
        Me.TextBoxReturnAmountDisplay.Name = "TextBoxReturnAmountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnAmountDisplay)
        Me.TextBoxTotalDiscountDisplay.Name = "TextBoxTotalDiscountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDiscountDisplay)
        Me.TextBoxTotalServiceChargeDisplay.Name = "TextBoxTotalServiceChargeDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalServiceChargeDisplay)
        Me.TextBoxTotalVATDisplay.Name = "TextBoxTotalVATDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalVATDisplay)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxCustomerDiscountDisplay.Name = "TextBoxCustomerDiscountDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerDiscountDisplay)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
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
        Me.LabelQty.Name = "LabelQty"
        Me.LabelQty.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelQty)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Text = "Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonReport)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelItem)
        Me.CheckBoxDisplayReport.Name = "CheckBoxDisplayReport"
        Me.CheckBoxDisplayReport.Text = "Display Report"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDisplayReport)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.LabelCopies.Name = "LabelCopies"
        Me.LabelCopies.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCopies)
        Me.LabelDueAmount.Name = "LabelDueAmount"
        Me.LabelDueAmount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDueAmount)
        Me.LabelVAT.Name = "LabelVAT"
        Me.LabelVAT.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelVAT)
        Me.LabelCashPayment.Name = "LabelCashPayment"
        Me.LabelCashPayment.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCashPayment)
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
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxParcelSenderAddress.Name = "TextBoxParcelSenderAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelSenderAddress)
        Me.TextBoxParcelSender.Name = "TextBoxParcelSender"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelSender)
        Me.PictureBoxParcelIDBarcode.Name = "PictureBoxParcelIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxParcelIDBarcode)
        Me.TextBoxParcelReceiverContact.Name = "TextBoxParcelReceiverContact"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelReceiverContact)
        Me.TextBoxParcelSenderContact.Name = "TextBoxParcelSenderContact"
        Me.LayoutPanel.Controls.Add(Me.TextBoxParcelSenderContact)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.ButtonVATChallan.Name = "ButtonVATChallan"
        Me.ButtonVATChallan.Text = "VATChallan"
        Me.LayoutPanel.Controls.Add(Me.ButtonVATChallan)
        Me.TextBoxFlightNo.Name = "TextBoxFlightNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFlightNo)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxParcelSenderType.Name = "ComboBoxParcelSenderType"
        Me.ComboBoxParcelSenderType.Items.AddRange(New Object() {"Corporate", "General", "Official"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxParcelSenderType)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.ComboBoxChalanIssueAddress.Name = "ComboBoxChalanIssueAddress"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxChalanIssueAddress)
        Me.ButtonMailParcelReport.Name = "ButtonMailParcelReport"
        Me.ButtonMailParcelReport.Text = "Mail Parcel Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonMailParcelReport)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerFrom)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTo)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBranch)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLocation)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.LabelWeight.Name = "LabelWeight"
        Me.LabelWeight.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWeight)
        Me.ComboBoxOtherPaymentMethod.Name = "ComboBoxOtherPaymentMethod"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxOtherPaymentMethod)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCustomer)
        Me.ComboBoxDEST.Name = "ComboBoxDEST"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDEST)
        Me.ComboBoxORG.Name = "ComboBoxORG"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxORG)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.LayoutPanel.Controls.Add(Me.ComboboxCurrency)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxBankCardPart4.Name = "TextBoxBankCardPart4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBankCardPart4)
        Me.LabelCardPart3.Name = "LabelCardPart3"
        Me.LabelCardPart3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardPart3)
        Me.TextBoxBankCardPart3.Name = "TextBoxBankCardPart3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBankCardPart3)
        Me.LabelCardPart2.Name = "LabelCardPart2"
        Me.LabelCardPart2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardPart2)
        Me.TextBoxBankCardPart2.Name = "TextBoxBankCardPart2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBankCardPart2)
        Me.LabelCardPart1.Name = "LabelCardPart1"
        Me.LabelCardPart1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardPart1)
        Me.LabelCardNo.Name = "LabelCardNo"
        Me.LabelCardNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCardNo)
        Me.TextBoxBankCardPart1.Name = "TextBoxBankCardPart1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBankCardPart1)
        Me.TextBoxAuthorizationCode.Name = "TextBoxAuthorizationCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAuthorizationCode)
        Me.LabelAuthorizationCode.Name = "LabelAuthorizationCode"
        Me.LabelAuthorizationCode.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAuthorizationCode)
        Me.ComboBoxBank.Name = "ComboBoxBank"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBank)
        Me.LabelBankName.Name = "LabelBankName"
        Me.LabelBankName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBankName)
        Me.LabelChequeNo.Name = "LabelChequeNo"
        Me.LabelChequeNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChequeNo)
        Me.TextBoxChequeNo.Name = "TextBoxChequeNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChequeNo)
        Me.LabelChequeDate.Name = "LabelChequeDate"
        Me.LabelChequeDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChequeDate)
        Me.DateTimePickerChequeDate.Name = "DateTimePickerChequeDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerChequeDate)
        Me.CheckBoxPOS.Name = "CheckBoxPOS"
        Me.CheckBoxPOS.Text = "POS"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPOS)
        Me.ButtonStiker.Name = "ButtonStiker"
        Me.ButtonStiker.Text = "Stiker"
        Me.LayoutPanel.Controls.Add(Me.ButtonStiker)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.ButtonSearchMailParcel.Name = "ButtonSearchMailParcel"
        Me.ButtonSearchMailParcel.Text = "Search Mail Parcel"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchMailParcel)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelName)
        Me.CheckBoxDefaultVATPrint.Name = "CheckBoxDefaultVATPrint"
        Me.CheckBoxDefaultVATPrint.Text = "Default VATPrint"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDefaultVATPrint)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.TextBoxAuthorizePersonID.Name = "TextBoxAuthorizePersonID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAuthorizePersonID)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.TextBoxAuthorizePersonName.Name = "TextBoxAuthorizePersonName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAuthorizePersonName)
        Me.TextBoxAuthorizePersonDesignation.Name = "TextBoxAuthorizePersonDesignation"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAuthorizePersonDesignation)
        Me.ButtonBaggageAcknowledgement.Name = "ButtonBaggageAcknowledgement"
        Me.ButtonBaggageAcknowledgement.Text = "Baggage Acknowledgement"
        Me.LayoutPanel.Controls.Add(Me.ButtonBaggageAcknowledgement)
        Me.ButtonPrepareVoidRequest.Name = "ButtonPrepareVoidRequest"
        Me.ButtonPrepareVoidRequest.Text = "Prepare Void Request"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrepareVoidRequest)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.TextBoxTagNo.Name = "TextBoxTagNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTagNo)
        Me.TextBoxItemIncrementRatePerPc.Name = "TextBoxItemIncrementRatePerPc"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemIncrementRatePerPc)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label52)
        Me.TextBoxItemMaxQuantityForFixedRate.Name = "TextBoxItemMaxQuantityForFixedRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemMaxQuantityForFixedRate)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label53)
        Me.TextBoxItemFixedRate.Name = "TextBoxItemFixedRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemFixedRate)
        Me.ButtonMailParcelReportEntryBy.Name = "ButtonMailParcelReportEntryBy"
        Me.ButtonMailParcelReportEntryBy.Text = "Mail Parcel Report Entry By"
        Me.LayoutPanel.Controls.Add(Me.ButtonMailParcelReportEntryBy)
        Me.Label54.Name = "Label54"
        Me.Label54.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label55.Name = "Label55"
        Me.Label55.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label55)
        Me.GroupBoxCustomer.Name = "GroupBoxCustomer"
        Me.GroupBoxCustomer.Text = "Customer"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxCustomer)
        Me.TextBoxFlightCon1.Name = "TextBoxFlightCon1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFlightCon1)
        Me.Label56.Name = "Label56"
        Me.Label56.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label56)
        Me.TextBoxFlightCon2.Name = "TextBoxFlightCon2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFlightCon2)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.GroupBoxChequeDetails.Name = "GroupBoxChequeDetails"
        Me.GroupBoxChequeDetails.Text = "Cheque Details"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxChequeDetails)
        Me.ComboBoxBankBranch.Name = "ComboBoxBankBranch"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBankBranch)
        Me.LabelBankBranch.Name = "LabelBankBranch"
        Me.LabelBankBranch.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBankBranch)
        Me.ComboBoxFlightCon1ORG.Name = "ComboBoxFlightCon1ORG"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFlightCon1ORG)
        Me.ComboBoxFlightCon1DEST.Name = "ComboBoxFlightCon1DEST"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFlightCon1DEST)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.ComboBoxFlightCon2ORG.Name = "ComboBoxFlightCon2ORG"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFlightCon2ORG)
        Me.ComboBoxFlightCon2DEST.Name = "ComboBoxFlightCon2DEST"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFlightCon2DEST)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxItemIncrRateCon1.Name = "TextBoxItemIncrRateCon1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemIncrRateCon1)
        Me.TextBoxItemMaxQtyCon1.Name = "TextBoxItemMaxQtyCon1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemMaxQtyCon1)
        Me.TextBoxItemCon1Rate.Name = "TextBoxItemCon1Rate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemCon1Rate)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxItemIncrRateCon2.Name = "TextBoxItemIncrRateCon2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemIncrRateCon2)
        Me.TextBoxItemMaxQtyCon2.Name = "TextBoxItemMaxQtyCon2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemMaxQtyCon2)
        Me.TextBoxItemCon2Rate.Name = "TextBoxItemCon2Rate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxItemCon2Rate)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxNetAmount.Name = "TextBoxNetAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNetAmount)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.HeaderText = "Item Code"
        Me.DataGridView1.Columns.Add(Me.ItemCode)
        Me.ItemName.Name = "ItemName"
        Me.ItemName.HeaderText = "Item Name"
        Me.DataGridView1.Columns.Add(Me.ItemName)
        Me.ItemType.Name = "ItemType"
        Me.ItemType.HeaderText = "Item Type"
        Me.DataGridView1.Columns.Add(Me.ItemType)
        Me.ItemUnitPrice.Name = "ItemUnitPrice"
        Me.ItemUnitPrice.HeaderText = "Item Unit Price"
        Me.DataGridView1.Columns.Add(Me.ItemUnitPrice)
        Me.ItemUnitPriceA.Name = "ItemUnitPriceA"
        Me.ItemUnitPriceA.HeaderText = "Item Unit Price A"
        Me.DataGridView1.Columns.Add(Me.ItemUnitPriceA)
        Me.ItemFixedRate.Name = "ItemFixedRate"
        Me.ItemFixedRate.HeaderText = "Item Fixed Rate"
        Me.DataGridView1.Columns.Add(Me.ItemFixedRate)
        Me.ItemMaxWeightForFixedRate.Name = "ItemMaxWeightForFixedRate"
        Me.ItemMaxWeightForFixedRate.HeaderText = "Item Max Weight For Fixed Rate"
        Me.DataGridView1.Columns.Add(Me.ItemMaxWeightForFixedRate)
        Me.ItemIncrementRatePerKG.Name = "ItemIncrementRatePerKG"
        Me.ItemIncrementRatePerKG.HeaderText = "Item Increment Rate Per KG"
        Me.DataGridView1.Columns.Add(Me.ItemIncrementRatePerKG)
        Me.FR1.Name = "FR1"
        Me.FR1.HeaderText = "FR1"
        Me.DataGridView1.Columns.Add(Me.FR1)
        Me.M1.Name = "M1"
        Me.M1.HeaderText = "M1"
        Me.DataGridView1.Columns.Add(Me.M1)
        Me.IR1.Name = "IR1"
        Me.IR1.HeaderText = "IR1"
        Me.DataGridView1.Columns.Add(Me.IR1)
        Me.FR2.Name = "FR2"
        Me.FR2.HeaderText = "FR2"
        Me.DataGridView1.Columns.Add(Me.FR2)
        Me.M2.Name = "M2"
        Me.M2.HeaderText = "M2"
        Me.DataGridView1.Columns.Add(Me.M2)
        Me.IR2.Name = "IR2"
        Me.IR2.HeaderText = "IR2"
        Me.DataGridView1.Columns.Add(Me.IR2)
        Me.VATP.Name = "VATP"
        Me.VATP.HeaderText = "VATP"
        Me.DataGridView1.Columns.Add(Me.VATP)
        Me.ItemWeight.Name = "ItemWeight"
        Me.ItemWeight.HeaderText = "Item Weight"
        Me.DataGridView1.Columns.Add(Me.ItemWeight)
        Me.Quantity.Name = "Quantity"
        Me.Quantity.HeaderText = "Quantity"
        Me.DataGridView1.Columns.Add(Me.Quantity)
        Me.Total.Name = "Total"
        Me.Total.HeaderText = "Total"
        Me.DataGridView1.Columns.Add(Me.Total)
        Me.FlightCon1Total.Name = "FlightCon1Total"
        Me.FlightCon1Total.HeaderText = "Flight Con1 Total"
        Me.DataGridView1.Columns.Add(Me.FlightCon1Total)
        Me.FlightCon2Total.Name = "FlightCon2Total"
        Me.FlightCon2Total.HeaderText = "Flight Con2 Total"
        Me.DataGridView1.Columns.Add(Me.FlightCon2Total)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.HeaderText = "Sub Total"
        Me.DataGridView1.Columns.Add(Me.SubTotal)
        Me.ItemCharge.Name = "ItemCharge"
        Me.ItemCharge.HeaderText = "Item Charge"
        Me.DataGridView1.Columns.Add(Me.ItemCharge)
        Me.ItemDiscount.Name = "ItemDiscount"
        Me.ItemDiscount.HeaderText = "Item Discount"
        Me.DataGridView1.Columns.Add(Me.ItemDiscount)
        Me.NetItemTotal.Name = "NetItemTotal"
        Me.NetItemTotal.HeaderText = "Net Item Total"
        Me.DataGridView1.Columns.Add(Me.NetItemTotal)
        Me.ItemVAT.Name = "ItemVAT"
        Me.ItemVAT.HeaderText = "Item VAT"
        Me.DataGridView1.Columns.Add(Me.ItemVAT)
        Me.GrandTotal.Name = "GrandTotal"
        Me.GrandTotal.HeaderText = "Grand Total"
        Me.DataGridView1.Columns.Add(Me.GrandTotal)
        Me.RoundingType.Name = "RoundingType"
        Me.RoundingType.HeaderText = "Rounding Type"
        Me.DataGridView1.Columns.Add(Me.RoundingType)
        Me.ButtonMailParcelinExcel.Name = "ButtonMailParcelinExcel"
        Me.ButtonMailParcelinExcel.Text = "Mail Parcelin Excel"
        Me.LayoutPanel.Controls.Add(Me.ButtonMailParcelinExcel)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Airline_MailParcel"
        Me.Text = "Mail Parcel"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
