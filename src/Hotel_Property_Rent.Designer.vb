<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Property_Rent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxPropertyUnitCharge As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMakePayment As System.Windows.Forms.Button
    Friend WithEvents TextBoxPaymentDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPaymentAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ButtonReserve As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPayment As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerPaymentTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewPayments As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelTotalInWord As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDiscount As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDiscountAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCharges As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVATPercent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExtra As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxChargesAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVATAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonInvoicePrint As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPad As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonRentAndReport As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerList As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExtraPrice As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSecurityDeposit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalRentAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ButtonAddCustomer As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPropertyDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPropertyFacilities As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxProperty As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents CustomerID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerPhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxCustomerEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonUpdateLog As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerRentDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerRentDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxComments As System.Windows.Forms.TextBox
    Friend WithEvents ButtonReminder As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerReminderTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerReminderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxReminder As System.Windows.Forms.TextBox
    Friend WithEvents ReminderFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReminderOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxReminderProperty As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewReminder As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxPropertyLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRentDurationUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRentDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerRentTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerRentTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBoxRentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ButtonLoadRentRecord As System.Windows.Forms.Button
    Friend WithEvents TextBoxRentFrom As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalDue As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelProperty As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReminderDisplay As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonPaymentReport As System.Windows.Forms.Button
    Friend WithEvents DataGridViewPropertyCharges As System.Windows.Forms.DataGridView
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVATPaymentP As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVATPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBillAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxDiscountPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ButtonReceiptPrint As System.Windows.Forms.Button
    Friend WithEvents ReceiptNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VATAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents [Type] As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Details As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemChargeDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonReturn As System.Windows.Forms.Button
    Friend WithEvents ButtonDetailPaymentReport As System.Windows.Forms.Button
    Private formShown As Boolean
    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TextBoxPropertyUnitCharge = New System.Windows.Forms.TextBox()
        Me.ButtonMakePayment = New System.Windows.Forms.Button()
        Me.TextBoxPaymentDetails = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBoxPaymentType = New System.Windows.Forms.ComboBox()
        Me.TextBoxPaymentAmount = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ButtonReserve = New System.Windows.Forms.Button()
        Me.GroupBoxPayment = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.DateTimePickerPaymentTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewPayments = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTotalInWord = New System.Windows.Forms.Label()
        Me.ComboBoxDiscount = New System.Windows.Forms.ComboBox()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBoxCharges = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxExtra = New System.Windows.Forms.TextBox()
        Me.TextBoxChargesAmount = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxVATAmount = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonInvoicePrint = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ButtonRentAndReport = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerList = New System.Windows.Forms.TextBox()
        Me.TextBoxExtraPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxSecurityDeposit = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalRentAmount = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ButtonAddCustomer = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPropertyDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxPropertyFacilities = New System.Windows.Forms.TextBox()
        Me.ComboBoxProperty = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCustomerID = New System.Windows.Forms.TextBox()
        Me.DataGridViewCustomer = New System.Windows.Forms.DataGridView()
        Me.CustomerID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxCustomerEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerAddress = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerPhone = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonUpdateLog = New System.Windows.Forms.Button()
        Me.DateTimePickerRentDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerRentDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxComments = New System.Windows.Forms.TextBox()
        Me.ButtonReminder = New System.Windows.Forms.Button()
        Me.DateTimePickerReminderTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReminderDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxReminder = New System.Windows.Forms.TextBox()
        Me.ReminderFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReminderOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReminderProperty = New System.Windows.Forms.ComboBox()
        Me.DataGridViewReminder = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBoxPropertyLocation = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxRentDurationUnit = New System.Windows.Forms.ComboBox()
        Me.TextBoxRentDuration = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerRentTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerRentTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxRentStatus = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ButtonLoadRentRecord = New System.Windows.Forms.Button()
        Me.TextBoxRentFrom = New System.Windows.Forms.TextBox()
        Me.LabelTotalDue = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelProperty = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.TextBoxCustomerName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxReminderDisplay = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.ButtonPaymentReport = New System.Windows.Forms.Button()
        Me.DataGridViewPropertyCharges = New System.Windows.Forms.DataGridView()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxVATPaymentP = New System.Windows.Forms.TextBox()
        Me.TextBoxVATPayment = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxBillAmount = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxDiscountPayment = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ButtonReceiptPrint = New System.Windows.Forms.Button()
        Me.ReceiptNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VATAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnitCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnitQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemChargeDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonReturn = New System.Windows.Forms.Button()
        Me.ButtonDetailPaymentReport = New System.Windows.Forms.Button()
        Me.TextBoxPropertyUnitCharge.Name = "TextBoxPropertyUnitCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPropertyUnitCharge)
        Me.ButtonMakePayment.Name = "ButtonMakePayment"
        Me.ButtonMakePayment.AutoSize = True
        Me.ButtonMakePayment.Text = "MakePayment"
        Me.LayoutPanel.Controls.Add(Me.ButtonMakePayment)
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentDetails)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPaymentType)
        Me.TextBoxPaymentAmount.Name = "TextBoxPaymentAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentAmount)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.ButtonReserve.Name = "ButtonReserve"
        Me.ButtonReserve.AutoSize = True
        Me.ButtonReserve.Text = "Reserve"
        Me.LayoutPanel.Controls.Add(Me.ButtonReserve)
        Me.GroupBoxPayment.Name = "GroupBoxPayment"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxPayment)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.DateTimePickerPaymentTime.Name = "DateTimePickerPaymentTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPaymentTime)
        Me.DateTimePickerPaymentDate.Name = "DateTimePickerPaymentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPaymentDate)
        Me.DataGridViewPayments.Name = "DataGridViewPayments"
        Me.DataGridViewPayments.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewPayments)
        Me.LabelTotalInWord.Name = "LabelTotalInWord"
        Me.LabelTotalInWord.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalInWord)
        Me.ComboBoxDiscount.Name = "ComboBoxDiscount"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiscount)
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalAmount)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountAmount)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.TextBoxCharges.Name = "TextBoxCharges"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCharges)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVATPercent)
        Me.TextBoxExtra.Name = "TextBoxExtra"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExtra)
        Me.TextBoxChargesAmount.Name = "TextBoxChargesAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChargesAmount)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.TextBoxVATAmount.Name = "TextBoxVATAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVATAmount)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.ButtonInvoicePrint.Name = "ButtonInvoicePrint"
        Me.ButtonInvoicePrint.AutoSize = True
        Me.ButtonInvoicePrint.Text = "InvoicePrint"
        Me.LayoutPanel.Controls.Add(Me.ButtonInvoicePrint)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.AutoSize = True
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.ButtonRentAndReport.Name = "ButtonRentAndReport"
        Me.ButtonRentAndReport.AutoSize = True
        Me.ButtonRentAndReport.Text = "RentAndReport"
        Me.LayoutPanel.Controls.Add(Me.ButtonRentAndReport)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.TextBoxCustomerList.Name = "TextBoxCustomerList"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerList)
        Me.TextBoxExtraPrice.Name = "TextBoxExtraPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExtraPrice)
        Me.TextBoxSecurityDeposit.Name = "TextBoxSecurityDeposit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSecurityDeposit)
        Me.TextBoxTotalRentAmount.Name = "TextBoxTotalRentAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalRentAmount)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.ButtonAddCustomer.Name = "ButtonAddCustomer"
        Me.ButtonAddCustomer.AutoSize = True
        Me.ButtonAddCustomer.Text = "AddCustomer"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddCustomer)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxPropertyDescription.Name = "TextBoxPropertyDescription"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPropertyDescription)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxPropertyFacilities.Name = "TextBoxPropertyFacilities"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPropertyFacilities)
        Me.ComboBoxProperty.Name = "ComboBoxProperty"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxProperty)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.TextBoxCustomerID.Name = "TextBoxCustomerID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerID)
        Me.DataGridViewCustomer.Name = "DataGridViewCustomer"
        Me.DataGridViewCustomer.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewCustomer)
        Me.CustomerID.Name = "CustomerID"
        Me.CustomerID.HeaderText = "CustomerID"
        Me.DataGridViewCustomer.Columns.Add(Me.CustomerID)
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.HeaderText = "CustomerName"
        Me.DataGridViewCustomer.Columns.Add(Me.CustomerName)
        Me.CustomerPhone.Name = "CustomerPhone"
        Me.CustomerPhone.HeaderText = "CustomerPhone"
        Me.DataGridViewCustomer.Columns.Add(Me.CustomerPhone)
        Me.CustomerAddress.Name = "CustomerAddress"
        Me.CustomerAddress.HeaderText = "CustomerAddress"
        Me.DataGridViewCustomer.Columns.Add(Me.CustomerAddress)
        Me.CustomerEmail.Name = "CustomerEmail"
        Me.CustomerEmail.HeaderText = "CustomerEmail"
        Me.DataGridViewCustomer.Columns.Add(Me.CustomerEmail)
        Me.TextBoxCustomerEmail.Name = "TextBoxCustomerEmail"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerEmail)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxCustomerAddress.Name = "TextBoxCustomerAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerAddress)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.TextBoxCustomerPhone.Name = "TextBoxCustomerPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerPhone)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.ButtonUpdateLog.Name = "ButtonUpdateLog"
        Me.ButtonUpdateLog.AutoSize = True
        Me.ButtonUpdateLog.Text = "UpdateLog"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateLog)
        Me.DateTimePickerRentDateFrom.Name = "DateTimePickerRentDateFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRentDateFrom)
        Me.DateTimePickerRentDateTo.Name = "DateTimePickerRentDateTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRentDateTo)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.TextBoxComments.Name = "TextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.TextBoxComments)
        Me.ButtonReminder.Name = "ButtonReminder"
        Me.ButtonReminder.AutoSize = True
        Me.ButtonReminder.Text = "Reminder"
        Me.LayoutPanel.Controls.Add(Me.ButtonReminder)
        Me.DateTimePickerReminderTime.Name = "DateTimePickerReminderTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReminderTime)
        Me.DateTimePickerReminderDate.Name = "DateTimePickerReminderDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReminderDate)
        Me.TextBoxReminder.Name = "TextBoxReminder"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReminder)
        Me.ReminderFor.Name = "ReminderFor"
        Me.ReminderFor.HeaderText = "ReminderFor"
        Me.DataGridViewReminder.Columns.Add(Me.ReminderFor)
        Me.ReminderOn.Name = "ReminderOn"
        Me.ReminderOn.HeaderText = "ReminderOn"
        Me.DataGridViewReminder.Columns.Add(Me.ReminderOn)
        Me.ComboBoxReminderProperty.Name = "ComboBoxReminderProperty"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReminderProperty)
        Me.DataGridViewReminder.Name = "DataGridViewReminder"
        Me.DataGridViewReminder.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewReminder)
        Me.GroupBox4.Name = "GroupBox4"
        Me.LayoutPanel.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.LayoutPanel.Controls.Add(Me.GroupBox5)
        Me.TextBoxPropertyLocation.Name = "TextBoxPropertyLocation"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPropertyLocation)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxRentDurationUnit.Name = "ComboBoxRentDurationUnit"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRentDurationUnit)
        Me.TextBoxRentDuration.Name = "TextBoxRentDuration"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRentDuration)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.DateTimePickerRentTimeTo.Name = "DateTimePickerRentTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRentTimeTo)
        Me.DateTimePickerRentTimeFrom.Name = "DateTimePickerRentTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRentTimeFrom)
        Me.ComboBoxRentStatus.Name = "ComboBoxRentStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRentStatus)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.ButtonLoadRentRecord.Name = "ButtonLoadRentRecord"
        Me.ButtonLoadRentRecord.AutoSize = True
        Me.ButtonLoadRentRecord.Text = "LoadRentRecord"
        Me.LayoutPanel.Controls.Add(Me.ButtonLoadRentRecord)
        Me.TextBoxRentFrom.Name = "TextBoxRentFrom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRentFrom)
        Me.LabelTotalDue.Name = "LabelTotalDue"
        Me.LabelTotalDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalDue)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.LabelProperty.Name = "LabelProperty"
        Me.LabelProperty.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProperty)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCustomer)
        Me.TextBoxCustomerName.Name = "TextBoxCustomerName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerName)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.TextBoxReminderDisplay.Name = "TextBoxReminderDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReminderDisplay)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.DTPTimeFrom.Name = "DTPTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPTimeFrom)
        Me.DTPTimeTo.Name = "DTPTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTimeTo)
        Me.ButtonPaymentReport.Name = "ButtonPaymentReport"
        Me.ButtonPaymentReport.AutoSize = True
        Me.ButtonPaymentReport.Text = "PaymentReport"
        Me.LayoutPanel.Controls.Add(Me.ButtonPaymentReport)
        Me.DataGridViewPropertyCharges.Name = "DataGridViewPropertyCharges"
        Me.DataGridViewPropertyCharges.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewPropertyCharges)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxVATPaymentP.Name = "TextBoxVATPaymentP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVATPaymentP)
        Me.TextBoxVATPayment.Name = "TextBoxVATPayment"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVATPayment)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxBillAmount.Name = "TextBoxBillAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBillAmount)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxDiscountPayment.Name = "TextBoxDiscountPayment"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPayment)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.ButtonReceiptPrint.Name = "ButtonReceiptPrint"
        Me.ButtonReceiptPrint.AutoSize = True
        Me.ButtonReceiptPrint.Text = "ReceiptPrint"
        Me.LayoutPanel.Controls.Add(Me.ButtonReceiptPrint)
        Me.ReceiptNumber.Name = "ReceiptNumber"
        Me.ReceiptNumber.HeaderText = "ReceiptNumber"
        Me.DataGridViewPayments.Columns.Add(Me.ReceiptNumber)
        Me.PaymentOn.Name = "PaymentOn"
        Me.PaymentOn.HeaderText = "PaymentOn"
        Me.DataGridViewPayments.Columns.Add(Me.PaymentOn)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridViewPayments.Columns.Add(Me.Amount)
        Me.VATAmount.Name = "VATAmount"
        Me.VATAmount.HeaderText = "VATAmount"
        Me.DataGridViewPayments.Columns.Add(Me.VATAmount)
        Me.DiscountAmount.Name = "DiscountAmount"
        Me.DiscountAmount.HeaderText = "DiscountAmount"
        Me.DataGridViewPayments.Columns.Add(Me.DiscountAmount)
        Me.Details.Name = "Details"
        Me.Details.HeaderText = "Details"
        Me.DataGridViewPayments.Columns.Add(Me.Details)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "EntryBy"
        Me.DataGridViewPayments.Columns.Add(Me.EntryBy)
        Me.ItemName.Name = "ItemName"
        Me.ItemName.HeaderText = "ItemName"
        Me.DataGridViewPropertyCharges.Columns.Add(Me.ItemName)
        Me.ItemUnitCharge.Name = "ItemUnitCharge"
        Me.ItemUnitCharge.HeaderText = "ItemUnitCharge"
        Me.DataGridViewPropertyCharges.Columns.Add(Me.ItemUnitCharge)
        Me.ItemUnitQuantity.Name = "ItemUnitQuantity"
        Me.ItemUnitQuantity.HeaderText = "ItemUnitQuantity"
        Me.DataGridViewPropertyCharges.Columns.Add(Me.ItemUnitQuantity)
        Me.ItemCharge.Name = "ItemCharge"
        Me.ItemCharge.HeaderText = "ItemCharge"
        Me.DataGridViewPropertyCharges.Columns.Add(Me.ItemCharge)
        Me.ItemChargeDescription.Name = "ItemChargeDescription"
        Me.ItemChargeDescription.HeaderText = "ItemChargeDescription"
        Me.DataGridViewPropertyCharges.Columns.Add(Me.ItemChargeDescription)
        Me.ButtonReturn.Name = "ButtonReturn"
        Me.ButtonReturn.AutoSize = True
        Me.ButtonReturn.Text = "Return"
        Me.LayoutPanel.Controls.Add(Me.ButtonReturn)
        Me.ButtonDetailPaymentReport.Name = "ButtonDetailPaymentReport"
        Me.ButtonDetailPaymentReport.AutoSize = True
        Me.ButtonDetailPaymentReport.Text = "DetailPaymentReport"
        Me.LayoutPanel.Controls.Add(Me.ButtonDetailPaymentReport)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Hotel_Property_Rent"
        Me.Text = "Hotel Property Rent"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
