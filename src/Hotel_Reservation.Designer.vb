<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Reservation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePickerCheckedOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerCheckedIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRoomFacilities As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRoomNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRateOfAdult As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxExtraBed As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDoubleBed As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSingleBed As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRoomFloor As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAddCustomer As System.Windows.Forms.Button
    Friend WithEvents TextBoxCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxCustomerEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxComments As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerReminderTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerReminderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxReminder As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxNoOfAdult As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxNoOf15to18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxNoOf10to15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxNoOf6to10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ButtonReserve As System.Windows.Forms.Button
    Friend WithEvents RadioButtonRatePerPerson As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRatePerNight As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxPriceFor1Night As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRateOf15to18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRateOf10to15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRateOf6to10 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNoOfNights As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExtraPrice As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMealPrice As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalAccommodationAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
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
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxPayment As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxDiscount As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonReceiptPrint As System.Windows.Forms.Button
    Friend WithEvents ButtonMakePayment As System.Windows.Forms.Button
    Friend WithEvents TextBoxPaymentDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPaymentAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerPaymentTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewPayments As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTotalInWord As System.Windows.Forms.Label
    Friend WithEvents ButtonReport As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxReservationStatus As System.Windows.Forms.ComboBox
    Friend WithEvents CustomerID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerPhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxRoomRatePerNight As System.Windows.Forms.TextBox
    Friend WithEvents ButtonUpdateLog As System.Windows.Forms.Button
    Friend WithEvents TextBoxCustomerList As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewReminder As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonReminder As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ReminderOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReminderFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioButtonNewEntryMode As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEditMode As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonCustomerForm As System.Windows.Forms.Button
    Friend WithEvents LabelNewReservation As Label
    Friend WithEvents ComboBoxReminderRoomNumber As ComboBox
    Friend WithEvents PaymentOn As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents Type As DataGridViewTextBoxColumn
    Friend WithEvents Details As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxPad As CheckBox
    Friend WithEvents Label48 As Label
    Friend WithEvents ButtonPaymentReport As Button
    Friend WithEvents DTPTimeTo As DateTimePicker
    Friend WithEvents DTPTimeFrom As DateTimePicker
    Friend WithEvents Label49 As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents Label50 As Label
    Friend WithEvents DTPTo As DateTimePicker
    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownDays = New System.Windows.Forms.NumericUpDown()
        Me.DateTimePickerCheckedOut = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerCheckedIn = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxRoomDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxRoomFacilities = New System.Windows.Forms.TextBox()
        Me.ComboBoxRoomNumber = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRateOfAdult = New System.Windows.Forms.TextBox()
        Me.ComboBoxExtraBed = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxDoubleBed = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxSingleBed = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxRoomFloor = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonAddCustomer = New System.Windows.Forms.Button()
        Me.TextBoxCustomerID = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DataGridViewCustomer = New System.Windows.Forms.DataGridView()
        Me.TextBoxCustomerEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerAddress = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerPhone = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxCustomerName = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxComments = New System.Windows.Forms.TextBox()
        Me.DateTimePickerReminderTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReminderDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxReminder = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxNoOfAdult = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNoOf15to18 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNoOf10to15 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNoOf6to10 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ButtonReserve = New System.Windows.Forms.Button()
        Me.RadioButtonRatePerPerson = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRatePerNight = New System.Windows.Forms.RadioButton()
        Me.TextBoxPriceFor1Night = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxRateOf15to18 = New System.Windows.Forms.TextBox()
        Me.TextBoxRateOf10to15 = New System.Windows.Forms.TextBox()
        Me.TextBoxRateOf6to10 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxNoOfNights = New System.Windows.Forms.TextBox()
        Me.TextBoxExtraPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxMealPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAccommodationAmount = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBoxPayment = New System.Windows.Forms.GroupBox()
        Me.ComboBoxDiscount = New System.Windows.Forms.ComboBox()
        Me.ButtonReceiptPrint = New System.Windows.Forms.Button()
        Me.ButtonMakePayment = New System.Windows.Forms.Button()
        Me.TextBoxPaymentDetails = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBoxPaymentType = New System.Windows.Forms.ComboBox()
        Me.TextBoxPaymentAmount = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.DateTimePickerPaymentTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewPayments = New System.Windows.Forms.DataGridView()
        Me.LabelTotalInWord = New System.Windows.Forms.Label()
        Me.ButtonReport = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReservationStatus = New System.Windows.Forms.ComboBox()
        Me.CustomerID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxRoomRatePerNight = New System.Windows.Forms.TextBox()
        Me.ButtonUpdateLog = New System.Windows.Forms.Button()
        Me.TextBoxCustomerList = New System.Windows.Forms.TextBox()
        Me.DataGridViewReminder = New System.Windows.Forms.DataGridView()
        Me.ButtonReminder = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ReminderOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReminderFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioButtonNewEntryMode = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEditMode = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonCustomerForm = New System.Windows.Forms.Button()
        Me.LabelNewReservation = New System.Windows.Forms.Label()
        Me.ComboBoxReminderRoomNumber = New System.Windows.Forms.ComboBox()
        Me.PaymentOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ButtonPaymentReport = New System.Windows.Forms.Button()
        Me.DTPTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1.Name = "GroupBox1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.NumericUpDownDays.Name = "NumericUpDownDays"
        Me.LayoutPanel.Controls.Add(Me.NumericUpDownDays)
        Me.DateTimePickerCheckedOut.Name = "DateTimePickerCheckedOut"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerCheckedOut)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DateTimePickerCheckedIn.Name = "DateTimePickerCheckedIn"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerCheckedIn)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxRoomDescription.Name = "TextBoxRoomDescription"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomDescription)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxRoomFacilities.Name = "TextBoxRoomFacilities"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomFacilities)
        Me.ComboBoxRoomNumber.Name = "ComboBoxRoomNumber"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRoomNumber)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxRateOfAdult.Name = "TextBoxRateOfAdult"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRateOfAdult)
        Me.ComboBoxExtraBed.Name = "ComboBoxExtraBed"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExtraBed)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ComboBoxDoubleBed.Name = "ComboBoxDoubleBed"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDoubleBed)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxSingleBed.Name = "ComboBoxSingleBed"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSingleBed)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.ComboBoxRoomFloor.Name = "ComboBoxRoomFloor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRoomFloor)
        Me.GroupBox3.Name = "GroupBox3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.ButtonAddCustomer.Name = "ButtonAddCustomer"
        Me.ButtonAddCustomer.AutoSize = True
        Me.ButtonAddCustomer.Text = "AddCustomer"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddCustomer)
        Me.TextBoxCustomerID.Name = "TextBoxCustomerID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerID)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.DataGridViewCustomer.Name = "DataGridViewCustomer"
        Me.DataGridViewCustomer.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewCustomer)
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
        Me.TextBoxCustomerName.Name = "TextBoxCustomerName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerName)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.LayoutPanel.Controls.Add(Me.GroupBox4)
        Me.TextBoxComments.Name = "TextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.TextBoxComments)
        Me.DateTimePickerReminderTime.Name = "DateTimePickerReminderTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReminderTime)
        Me.DateTimePickerReminderDate.Name = "DateTimePickerReminderDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReminderDate)
        Me.TextBoxReminder.Name = "TextBoxReminder"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReminder)
        Me.GroupBox5.Name = "GroupBox5"
        Me.LayoutPanel.Controls.Add(Me.GroupBox5)
        Me.ComboBoxNoOfAdult.Name = "ComboBoxNoOfAdult"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNoOfAdult)
        Me.ComboBoxNoOf15to18.Name = "ComboBoxNoOf15to18"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNoOf15to18)
        Me.ComboBoxNoOf10to15.Name = "ComboBoxNoOf10to15"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNoOf10to15)
        Me.ComboBoxNoOf6to10.Name = "ComboBoxNoOf6to10"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNoOf6to10)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.ButtonReserve.Name = "ButtonReserve"
        Me.ButtonReserve.AutoSize = True
        Me.ButtonReserve.Text = "Reserve"
        Me.LayoutPanel.Controls.Add(Me.ButtonReserve)
        Me.RadioButtonRatePerPerson.Name = "RadioButtonRatePerPerson"
        Me.RadioButtonRatePerPerson.AutoSize = True
        Me.RadioButtonRatePerPerson.Text = "RatePerPerson"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRatePerPerson)
        Me.RadioButtonRatePerNight.Name = "RadioButtonRatePerNight"
        Me.RadioButtonRatePerNight.AutoSize = True
        Me.RadioButtonRatePerNight.Text = "RatePerNight"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRatePerNight)
        Me.TextBoxPriceFor1Night.Name = "TextBoxPriceFor1Night"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPriceFor1Night)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxRateOf15to18.Name = "TextBoxRateOf15to18"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRateOf15to18)
        Me.TextBoxRateOf10to15.Name = "TextBoxRateOf10to15"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRateOf10to15)
        Me.TextBoxRateOf6to10.Name = "TextBoxRateOf6to10"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRateOf6to10)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxNoOfNights.Name = "TextBoxNoOfNights"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNoOfNights)
        Me.TextBoxExtraPrice.Name = "TextBoxExtraPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExtraPrice)
        Me.TextBoxMealPrice.Name = "TextBoxMealPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMealPrice)
        Me.TextBoxTotalAccommodationAmount.Name = "TextBoxTotalAccommodationAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalAccommodationAmount)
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
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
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
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.GroupBoxPayment.Name = "GroupBoxPayment"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxPayment)
        Me.ComboBoxDiscount.Name = "ComboBoxDiscount"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiscount)
        Me.ButtonReceiptPrint.Name = "ButtonReceiptPrint"
        Me.ButtonReceiptPrint.AutoSize = True
        Me.ButtonReceiptPrint.Text = "ReceiptPrint"
        Me.LayoutPanel.Controls.Add(Me.ButtonReceiptPrint)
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
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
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
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.AutoSize = True
        Me.ButtonReport.Text = "Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonReport)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.ComboBoxReservationStatus.Name = "ComboBoxReservationStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReservationStatus)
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
        Me.TextBoxRoomRatePerNight.Name = "TextBoxRoomRatePerNight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomRatePerNight)
        Me.ButtonUpdateLog.Name = "ButtonUpdateLog"
        Me.ButtonUpdateLog.AutoSize = True
        Me.ButtonUpdateLog.Text = "UpdateLog"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateLog)
        Me.TextBoxCustomerList.Name = "TextBoxCustomerList"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCustomerList)
        Me.DataGridViewReminder.Name = "DataGridViewReminder"
        Me.DataGridViewReminder.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridViewReminder)
        Me.ButtonReminder.Name = "ButtonReminder"
        Me.ButtonReminder.AutoSize = True
        Me.ButtonReminder.Text = "Reminder"
        Me.LayoutPanel.Controls.Add(Me.ButtonReminder)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.ReminderOn.Name = "ReminderOn"
        Me.ReminderOn.HeaderText = "ReminderOn"
        Me.DataGridViewReminder.Columns.Add(Me.ReminderOn)
        Me.ReminderFor.Name = "ReminderFor"
        Me.ReminderFor.HeaderText = "ReminderFor"
        Me.DataGridViewReminder.Columns.Add(Me.ReminderFor)
        Me.RadioButtonNewEntryMode.Name = "RadioButtonNewEntryMode"
        Me.RadioButtonNewEntryMode.AutoSize = True
        Me.RadioButtonNewEntryMode.Text = "NewEntryMode"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonNewEntryMode)
        Me.RadioButtonEditMode.Name = "RadioButtonEditMode"
        Me.RadioButtonEditMode.AutoSize = True
        Me.RadioButtonEditMode.Text = "EditMode"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonEditMode)
        Me.ButtonCustomerForm.Name = "ButtonCustomerForm"
        Me.ButtonCustomerForm.AutoSize = True
        Me.ButtonCustomerForm.Text = "CustomerForm"
        Me.LayoutPanel.Controls.Add(Me.ButtonCustomerForm)
        Me.LabelNewReservation.Name = "LabelNewReservation"
        Me.LabelNewReservation.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelNewReservation)
        Me.ComboBoxReminderRoomNumber.Name = "ComboBoxReminderRoomNumber"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReminderRoomNumber)
        Me.PaymentOn.Name = "PaymentOn"
        Me.PaymentOn.HeaderText = "PaymentOn"
        Me.DataGridViewPayments.Columns.Add(Me.PaymentOn)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridViewPayments.Columns.Add(Me.Amount)
        Me.Type.Name = "Type"
        Me.Type.HeaderText = "Type"
        Me.DataGridViewPayments.Columns.Add(Me.Type)
        Me.Details.Name = "Details"
        Me.Details.HeaderText = "Details"
        Me.DataGridViewPayments.Columns.Add(Me.Details)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "EntryBy"
        Me.DataGridViewPayments.Columns.Add(Me.EntryBy)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.AutoSize = True
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.ButtonPaymentReport.Name = "ButtonPaymentReport"
        Me.ButtonPaymentReport.AutoSize = True
        Me.ButtonPaymentReport.Text = "PaymentReport"
        Me.LayoutPanel.Controls.Add(Me.ButtonPaymentReport)
        Me.DTPTimeTo.Name = "DTPTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTimeTo)
        Me.DTPTimeFrom.Name = "DTPTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPTimeFrom)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Hotel_Reservation"
        Me.Text = "Hotel Reservation"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
