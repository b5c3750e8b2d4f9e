Partial Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelPatientName As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientAddress As System.Windows.Forms.TextBox
    Friend WithEvents LabelPatientAddress As System.Windows.Forms.Label
    Friend WithEvents LabelDistrict As System.Windows.Forms.Label
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalRegistrationCharge As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerAppointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelAppointmentDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientId As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonNewPatient As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerAppointTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBoxPrintOnAddNew As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxAmount As System.Windows.Forms.TextBox
    Friend WithEvents LabelTestDays As System.Windows.Forms.Label
    Friend WithEvents LabelMaxTestPerDay As System.Windows.Forms.Label
    Friend WithEvents ButtonAddNew As System.Windows.Forms.Button
    Friend WithEvents DataGridViewItemBill As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTrackNo As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelAge As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn2 As CalendarColumn
    Friend WithEvents CheckBoxReportDelivery As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDiscountAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxChangeAmount As System.Windows.Forms.TextBox
    Friend WithEvents LabelReturn As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceivedAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalBill As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxMoneyReceiptPrint As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPOSPrint As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBed As System.Windows.Forms.Label
    Friend WithEvents TextBoxBed As System.Windows.Forms.TextBox
    Friend WithEvents LabelWard As System.Windows.Forms.Label
    Friend WithEvents TextBoxWard As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelPatientName = New System.Windows.Forms.Label()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.LabelPatientAddress = New System.Windows.Forms.Label()
        Me.LabelDistrict = New System.Windows.Forms.Label()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalRegistrationCharge = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.DateTimePickerAppointment = New System.Windows.Forms.DateTimePicker()
        Me.LabelAppointmentDate = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonNewPatient = New System.Windows.Forms.Button()
        Me.DateTimePickerAppointTime = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxPrintOnAddNew = New System.Windows.Forms.CheckBox()
        Me.TextBoxAmount = New System.Windows.Forms.TextBox()
        Me.LabelTestDays = New System.Windows.Forms.Label()
        Me.LabelMaxTestPerDay = New System.Windows.Forms.Label()
        Me.ButtonAddNew = New System.Windows.Forms.Button()
        Me.DataGridViewItemBill = New System.Windows.Forms.DataGridView()
        Me.LabelTrackNo = New System.Windows.Forms.Label()
        Me.TextBoxLastTrackNumber = New System.Windows.Forms.TextBox()
        Me.LabelAge = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn2 = New CalendarColumn()
        Me.CheckBoxReportDelivery = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxChangeAmount = New System.Windows.Forms.TextBox()
        Me.LabelReturn = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxReceivedAmount = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxMoneyReceiptPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPOSPrint = New System.Windows.Forms.CheckBox()
        Me.LabelBed = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.LabelWard = New System.Windows.Forms.Label()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.PictureBoxLastEntryTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.LabelReferredBy = New System.Windows.Forms.Label()
        Me.LabelCareOf = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxRoomNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.ButtonDuePayment = New System.Windows.Forms.Button()
        Me.CheckBoxShowReport = New System.Windows.Forms.CheckBox()
        Me.LabelTotalCharge = New System.Windows.Forms.Label()
        Me.CheckBoxHealhCardValid = New System.Windows.Forms.CheckBox()
        Me.ButtonRemoveJob = New System.Windows.Forms.Button()
        Me.ButtonService = New System.Windows.Forms.Button()
        Me.LabelConsultency = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonMoneyReceipt = New System.Windows.Forms.Button()
        Me.ButtonAddService = New System.Windows.Forms.Button()
        Me.ButtonSticker = New System.Windows.Forms.Button()
        Me.ButtonPatientDetails = New System.Windows.Forms.Button()
        Me.ButtonAppointmentSlip = New System.Windows.Forms.Button()
        Me.ButtonSearchTrackNumber = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelUserSale = New Label()
        Me.ComboBoxDistrict = New ComboBox()
        Me.LabelUserReceipt = New Label()
        Me.TextBoxDiscountPercent = New TextBox()
        Me.Label10 = New Label()
        Me.ButtonAddForm = New Button()
        Me.Button1 = New Button()
        Me.ButtonDoctorAppointment = New Button()
        Me.ButtonPatientBasicInfo = New Button()
        Me.ComboBoxCopies = New ComboBox()
        Me.Label26 = New Label()
        Me.LabelCabin = New Label()
        Me.TextBoxCabin = New TextBox()
        Me.ComboBoxPoliceStation = New ComboBox()
        Me.LabelPoliceStation = New Label()
        Me.CheckBoxPad = New CheckBox()
        Me.ButtonPrePrescription = New Button()
        Me.TextBoxSpouse = New TextBox()
        Me.LabelSpouse = New Label()
        Me.TextBoxFather = New TextBox()
        Me.LabelFather = New Label()
        Me.CheckBoxHideReferby = New CheckBox()
        Me.CheckBoxBarCodeAuto = New CheckBox()
        Me.LabelHealthCardType = New Label()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.CheckBoxDoubleReceipt = New CheckBox()
        Me.ComboBoxConsultancyTypeWithFee = New ComboBox()
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.LabelDuration = New Label()
        Me.TextBoxDoctorCode = New System.Windows.Forms.TextBox()
        Me.TextBoxCareOfCode = New System.Windows.Forms.TextBox()
        Me.DataGridViewServiceTypeBill = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxServiceCode = New System.Windows.Forms.TextBox()
        Me.TextBoxConsultantCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxMaxDiscountLimit = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxRFDiscountBoth = New System.Windows.Forms.CheckBox()
        Me.ComboBoxDiscountFor = New System.Windows.Forms.ComboBox()
        Me.TextBoxServiceTypeAmount = New System.Windows.Forms.TextBox()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.CheckBoxAutoIncludeSupportingItem = New System.Windows.Forms.CheckBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.DateTimePickerReportDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReportDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxServiceIncreasePercent = New System.Windows.Forms.ComboBox()
        Me.LabelChargeIncrease = New System.Windows.Forms.Label()
        Me.ComboBoxChargeIncreaseType = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelTotalRF = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonAddNewService = New System.Windows.Forms.Button()
        Me.TextBoxNewServiceName = New System.Windows.Forms.TextBox()
        Me.ComboBoxNewServiceGroup = New System.Windows.Forms.ComboBox()
        Me.TextBoxNewServiceRF = New System.Windows.Forms.TextBox()
        Me.TextBoxNewServiceAmount = New System.Windows.Forms.TextBox()
        Me.LabelNewService = New System.Windows.Forms.Label()
        Me.CheckBoxIrregularService = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxRFDiscountLimitPercent = New System.Windows.Forms.TextBox()
        Me.LabelMaxRF = New System.Windows.Forms.Label()
        Me.ComboBoxPackages = New System.Windows.Forms.ComboBox()
        Me.LabelPackage = New System.Windows.Forms.Label()
        Me.TextBoxPackageCode = New System.Windows.Forms.TextBox()
        Me.ButtonBarCodePrint = New System.Windows.Forms.Button()
        Me.CheckBoxOverallDiscountTestOnly = New System.Windows.Forms.CheckBox()
        Me.TextBoxTotalTestCharge = New System.Windows.Forms.TextBox()
        Me.ServiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Payment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountPercentLimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GivenDiscountPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxPatientEmail = New System.Windows.Forms.TextBox()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextBoxMarketingByCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxMarketingBy = New System.Windows.Forms.ComboBox()
        Me.LabelMarketing = New System.Windows.Forms.Label()
        Me.ButtonSearchService = New System.Windows.Forms.Button()
        Me.ButtonSearchReferBy = New System.Windows.Forms.Button()
        Me.ButtonSearchConsultancy = New System.Windows.Forms.Button()
        Me.ButtonSearchCareOf = New System.Windows.Forms.Button()
        Me.ButtonSearchMarketing = New System.Windows.Forms.Button()
        Me.ButtonPackage = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelLastEntryTime = New System.Windows.Forms.Label()
        Me.ComboBoxPatientBloodGroup = New System.Windows.Forms.ComboBox()
        Me.LabelBloodGroup = New System.Windows.Forms.Label()
        Me.ButtonMobile = New System.Windows.Forms.Button()
        Me.CheckBoxB2B = New System.Windows.Forms.CheckBox()
        Me.ComboBoxB2BOrganization = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientUnion = New System.Windows.Forms.ComboBox()
        Me.LabelUnion = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelDepartment = New System.Windows.Forms.Label()
        Me.ComboBoxPatientType = New System.Windows.Forms.ComboBox()
        Me.LabelPatientType = New System.Windows.Forms.Label()
        Me.ComboBoxCareOf = New System.Windows.Forms.ComboBox()
        Me.ComboBoxConsultency = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTests = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPrePrescription = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxPaymentDetails = New System.Windows.Forms.TextBox()
        Me.ComboBoxPaymentType = New System.Windows.Forms.ComboBox()
        Me.TextBoxTransactionID = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelUserNoFreePatient = New System.Windows.Forms.Label()
        Me.LabelDOB = New System.Windows.Forms.Label()
        Me.ListBoxTestDescription = New System.Windows.Forms.ListBox()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientCategory = New System.Windows.Forms.ComboBox()
        Me.LabelCategory = New System.Windows.Forms.Label()
        Me.LabelLastRoomNo = New System.Windows.Forms.Label()
        Me.TextBoxEFTChargeParcent = New System.Windows.Forms.TextBox()
        Me.TextBoxEFTCharge = New System.Windows.Forms.TextBox()
        Me.TextBoxFinalBillWithEFT = New System.Windows.Forms.TextBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonAppsConsultancyRequests = New System.Windows.Forms.Button()
        Me.ButtonAppsDiagRequests = New System.Windows.Forms.Button()
        Me.TextBoxAppsRequestNo = New System.Windows.Forms.TextBox()
        Me.ButtonUpdatePatient = New System.Windows.Forms.Button()
        Me.CheckBoxLoadAppService = New System.Windows.Forms.CheckBox()
        Me.ButtonDoctorPad = New System.Windows.Forms.Button()
        Me.CheckBoxDoctorPad = New CheckBox()
        Me.DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        Me.Jobtype = New DataGridViewTextBoxColumn()
        Me.ServiceCode = New DataGridViewTextBoxColumn()
        Me.RDO = New DataGridViewTextBoxColumn()
        Me.Description = New DataGridViewTextBoxColumn()
        Me.UnderDiscount = New DataGridViewCheckBoxColumn()
        Me.RD = New DataGridViewTextBoxColumn()
        Me.ItemNote = New DataGridViewTextBoxColumn()
        Me.RF = New DataGridViewTextBoxColumn()
        Me.ServiceType1 = New DataGridViewTextBoxColumn()
        Me.AppointmentDate = New DataGridViewTextBoxColumn()
        Me.AppointmentTime = New DataGridViewTextBoxColumn()
        Me.DiscountPercent = New DataGridViewTextBoxColumn()
        Me.ItemDiscountAmount = New DataGridViewTextBoxColumn()
        Me.Amount = New DataGridViewTextBoxColumn()
        Me.SupportingItemParent = New DataGridViewTextBoxColumn()
        Me.CheckBoxPoleDisplay = New CheckBox()
        Me.ButtonProjector = New Button()
        Me.CheckBoxPatientPhone = New CheckBox()
        Me.TextBoxTotalService = New TextBox()
        Me.ButtonServiceRemain = New Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.LabelPatientName.Name = "LabelPatientName"
        Me.LabelPatientName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPatientName)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.LabelPatientAddress.Name = "LabelPatientAddress"
        Me.LabelPatientAddress.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPatientAddress)
        Me.LabelDistrict.Name = "LabelDistrict"
        Me.LabelDistrict.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDistrict)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.TextBoxTotalRegistrationCharge.Name = "TextBoxTotalRegistrationCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalRegistrationCharge)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.DateTimePickerAppointment.Name = "DateTimePickerAppointment"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointment)
        Me.LabelAppointmentDate.Name = "LabelAppointmentDate"
        Me.LabelAppointmentDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAppointmentDate)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.ButtonNewPatient.Name = "ButtonNewPatient"
        Me.ButtonNewPatient.Text = "New Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonNewPatient)
        Me.DateTimePickerAppointTime.Name = "DateTimePickerAppointTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointTime)
        Me.CheckBoxPrintOnAddNew.Name = "CheckBoxPrintOnAddNew"
        Me.CheckBoxPrintOnAddNew.Text = "Print On Add New"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrintOnAddNew)
        Me.TextBoxAmount.Name = "TextBoxAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmount)
        Me.LabelTestDays.Name = "LabelTestDays"
        Me.LabelTestDays.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTestDays)
        Me.LabelMaxTestPerDay.Name = "LabelMaxTestPerDay"
        Me.LabelMaxTestPerDay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMaxTestPerDay)
        Me.ButtonAddNew.Name = "ButtonAddNew"
        Me.ButtonAddNew.Text = "Add New"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNew)
        Me.DataGridViewItemBill.Name = "DataGridViewItemBill"
        Me.DataGridViewItemBill.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewItemBill)
        Me.LabelTrackNo.Name = "LabelTrackNo"
        Me.LabelTrackNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTrackNo)
        Me.TextBoxLastTrackNumber.Name = "TextBoxLastTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLastTrackNumber)
        Me.LabelAge.Name = "LabelAge"
        Me.LabelAge.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAge)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridViewItemBill.Columns.Add(Me.CalendarColumn1)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.DataGridViewItemBill.Columns.Add(Me.CalendarColumn2)
        Me.CheckBoxReportDelivery.Name = "CheckBoxReportDelivery"
        Me.CheckBoxReportDelivery.Text = "Report Delivery"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportDelivery)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountAmount)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxChangeAmount.Name = "TextBoxChangeAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChangeAmount)
        Me.LabelReturn.Name = "LabelReturn"
        Me.LabelReturn.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelReturn)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.TextBoxReceivedAmount.Name = "TextBoxReceivedAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReceivedAmount)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.TextBoxTotalBill.Name = "TextBoxTotalBill"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalBill)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.LayoutPanel.Controls.Add(Me.PictureBox2)
        Me.CheckBoxMoneyReceiptPrint.Name = "CheckBoxMoneyReceiptPrint"
        Me.CheckBoxMoneyReceiptPrint.Text = "Money Receipt Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMoneyReceiptPrint)
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.Text = "POSPrint"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPOSPrint)
        Me.LabelBed.Name = "LabelBed"
        Me.LabelBed.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBed)
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBed)
        Me.LabelWard.Name = "LabelWard"
        Me.LabelWard.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWard)
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.ComboBoxPatientAgeDay.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.ComboBoxPatientAgeMonth.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.PictureBoxLastEntryTrackNumberBarcode.Name = "PictureBoxLastEntryTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxLastEntryTrackNumberBarcode)
        Me.LabelReferredBy.Name = "LabelReferredBy"
        Me.LabelReferredBy.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelReferredBy)
        Me.LabelCareOf.Name = "LabelCareOf"
        Me.LabelCareOf.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCareOf)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxRoomNumber.Name = "TextBoxRoomNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomNumber)
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHealthCard)
        Me.ButtonDuePayment.Name = "ButtonDuePayment"
        Me.ButtonDuePayment.Text = "Due Payment"
        Me.LayoutPanel.Controls.Add(Me.ButtonDuePayment)
        Me.CheckBoxShowReport.Name = "CheckBoxShowReport"
        Me.CheckBoxShowReport.Text = "Show Report"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowReport)
        Me.LabelTotalCharge.Name = "LabelTotalCharge"
        Me.LabelTotalCharge.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalCharge)
        Me.CheckBoxHealhCardValid.Name = "CheckBoxHealhCardValid"
        Me.CheckBoxHealhCardValid.Text = "Healh Card Valid"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHealhCardValid)
        Me.ButtonRemoveJob.Name = "ButtonRemoveJob"
        Me.ButtonRemoveJob.Text = "Remove Job"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemoveJob)
        Me.ButtonService.Name = "ButtonService"
        Me.ButtonService.Text = "Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonService)
        Me.LabelConsultency.Name = "LabelConsultency"
        Me.LabelConsultency.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelConsultency)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ButtonMoneyReceipt.Name = "ButtonMoneyReceipt"
        Me.ButtonMoneyReceipt.Text = "Money Receipt"
        Me.LayoutPanel.Controls.Add(Me.ButtonMoneyReceipt)
        Me.ButtonAddService.Name = "ButtonAddService"
        Me.ButtonAddService.Text = "Add Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddService)
        Me.ButtonSticker.Name = "ButtonSticker"
        Me.ButtonSticker.Text = "Sticker"
        Me.LayoutPanel.Controls.Add(Me.ButtonSticker)
        Me.ButtonPatientDetails.Name = "ButtonPatientDetails"
        Me.ButtonPatientDetails.Text = "Patient Details"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientDetails)
        Me.ButtonAppointmentSlip.Name = "ButtonAppointmentSlip"
        Me.ButtonAppointmentSlip.Text = "Appointment Slip"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppointmentSlip)
        Me.ButtonSearchTrackNumber.Name = "ButtonSearchTrackNumber"
        Me.ButtonSearchTrackNumber.Text = "Search Track Number"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchTrackNumber)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.PictureBox3.Name = "PictureBox3"
        Me.LayoutPanel.Controls.Add(Me.PictureBox3)
        Me.LabelUserSale.Name = "LabelUserSale"
        Me.LabelUserSale.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserSale)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.LabelUserReceipt.Name = "LabelUserReceipt"
        Me.LabelUserReceipt.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserReceipt)
        Me.TextBoxDiscountPercent.Name = "TextBoxDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPercent)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ButtonAddForm.Name = "ButtonAddForm"
        Me.ButtonAddForm.Text = "Add Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddForm)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.Button1)
        Me.ButtonDoctorAppointment.Name = "ButtonDoctorAppointment"
        Me.ButtonDoctorAppointment.Text = "Doctor Appointment"
        Me.LayoutPanel.Controls.Add(Me.ButtonDoctorAppointment)
        Me.ButtonPatientBasicInfo.Name = "ButtonPatientBasicInfo"
        Me.ButtonPatientBasicInfo.Text = "Patient Basic Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientBasicInfo)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCopies)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.LabelCabin.Name = "LabelCabin"
        Me.LabelCabin.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCabin)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.LabelPoliceStation.Name = "LabelPoliceStation"
        Me.LabelPoliceStation.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPoliceStation)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.ButtonPrePrescription.Name = "ButtonPrePrescription"
        Me.ButtonPrePrescription.Text = "Pre Prescription"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrePrescription)
        Me.TextBoxSpouse.Name = "TextBoxSpouse"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSpouse)
        Me.LabelSpouse.Name = "LabelSpouse"
        Me.LabelSpouse.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSpouse)
        Me.TextBoxFather.Name = "TextBoxFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFather)
        Me.LabelFather.Name = "LabelFather"
        Me.LabelFather.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelFather)
        Me.CheckBoxHideReferby.Name = "CheckBoxHideReferby"
        Me.CheckBoxHideReferby.Text = "Hide Referby"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHideReferby)
        Me.CheckBoxBarCodeAuto.Name = "CheckBoxBarCodeAuto"
        Me.CheckBoxBarCodeAuto.Text = "Bar Code Auto"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBarCodeAuto)
        Me.LabelHealthCardType.Name = "LabelHealthCardType"
        Me.LabelHealthCardType.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelHealthCardType)
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.CheckBoxDoubleReceipt.Name = "CheckBoxDoubleReceipt"
        Me.CheckBoxDoubleReceipt.Text = "Double Receipt"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleReceipt)
        Me.ComboBoxConsultancyTypeWithFee.Name = "ComboBoxConsultancyTypeWithFee"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxConsultancyTypeWithFee)
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.LabelDuration.Name = "LabelDuration"
        Me.LabelDuration.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDuration)
        Me.TextBoxDoctorCode.Name = "TextBoxDoctorCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDoctorCode)
        Me.TextBoxCareOfCode.Name = "TextBoxCareOfCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCareOfCode)
        Me.DataGridViewServiceTypeBill.Name = "DataGridViewServiceTypeBill"
        Me.DataGridViewServiceTypeBill.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewServiceTypeBill)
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
        Me.TextBoxServiceCode.Name = "TextBoxServiceCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceCode)
        Me.TextBoxConsultantCode.Name = "TextBoxConsultantCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxConsultantCode)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxMaxDiscountLimit.Name = "TextBoxMaxDiscountLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMaxDiscountLimit)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.CheckBoxRFDiscountBoth.Name = "CheckBoxRFDiscountBoth"
        Me.CheckBoxRFDiscountBoth.Text = "RFDiscount Both"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRFDiscountBoth)
        Me.ComboBoxDiscountFor.Name = "ComboBoxDiscountFor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiscountFor)
        Me.TextBoxServiceTypeAmount.Name = "TextBoxServiceTypeAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceTypeAmount)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.CheckBoxAutoIncludeSupportingItem.Name = "CheckBoxAutoIncludeSupportingItem"
        Me.CheckBoxAutoIncludeSupportingItem.Text = "Auto Include Supporting Item"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoIncludeSupportingItem)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Text = "Clear"
        Me.LayoutPanel.Controls.Add(Me.ButtonClear)
        Me.DateTimePickerReportDeliveryTime.Name = "DateTimePickerReportDeliveryTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryTime)
        Me.DateTimePickerReportDeliveryDate.Name = "DateTimePickerReportDeliveryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryDate)
        Me.ComboBoxServiceIncreasePercent.Name = "ComboBoxServiceIncreasePercent"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxServiceIncreasePercent)
        Me.LabelChargeIncrease.Name = "LabelChargeIncrease"
        Me.LabelChargeIncrease.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChargeIncrease)
        Me.ComboBoxChargeIncreaseType.Name = "ComboBoxChargeIncreaseType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxChargeIncreaseType)
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerBirthDate)
        Me.LabelTotalRF.Name = "LabelTotalRF"
        Me.LabelTotalRF.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalRF)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.ButtonAddNewService.Name = "ButtonAddNewService"
        Me.ButtonAddNewService.Text = "Add New Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNewService)
        Me.TextBoxNewServiceName.Name = "TextBoxNewServiceName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceName)
        Me.ComboBoxNewServiceGroup.Name = "ComboBoxNewServiceGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNewServiceGroup)
        Me.TextBoxNewServiceRF.Name = "TextBoxNewServiceRF"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceRF)
        Me.TextBoxNewServiceAmount.Name = "TextBoxNewServiceAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceAmount)
        Me.LabelNewService.Name = "LabelNewService"
        Me.LabelNewService.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelNewService)
        Me.CheckBoxIrregularService.Name = "CheckBoxIrregularService"
        Me.CheckBoxIrregularService.Text = "Irregular Service"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIrregularService)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.TextBoxRFDiscountLimitPercent.Name = "TextBoxRFDiscountLimitPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRFDiscountLimitPercent)
        Me.LabelMaxRF.Name = "LabelMaxRF"
        Me.LabelMaxRF.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMaxRF)
        Me.ComboBoxPackages.Name = "ComboBoxPackages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPackages)
        Me.LabelPackage.Name = "LabelPackage"
        Me.LabelPackage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPackage)
        Me.TextBoxPackageCode.Name = "TextBoxPackageCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPackageCode)
        Me.ButtonBarCodePrint.Name = "ButtonBarCodePrint"
        Me.ButtonBarCodePrint.Text = "Bar Code Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonBarCodePrint)
        Me.CheckBoxOverallDiscountTestOnly.Name = "CheckBoxOverallDiscountTestOnly"
        Me.CheckBoxOverallDiscountTestOnly.Text = "Overall Discount Test Only"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxOverallDiscountTestOnly)
        Me.TextBoxTotalTestCharge.Name = "TextBoxTotalTestCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalTestCharge)
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.ServiceType)
        Me.ServiceQuantity.Name = "ServiceQuantity"
        Me.ServiceQuantity.HeaderText = "Service Quantity"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.ServiceQuantity)
        Me.Bill.Name = "Bill"
        Me.Bill.HeaderText = "Bill"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.Bill)
        Me.LessP.Name = "LessP"
        Me.LessP.HeaderText = "Less P"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.LessP)
        Me.Discount.Name = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.Discount)
        Me.Payment.Name = "Payment"
        Me.Payment.HeaderText = "Payment"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.Payment)
        Me.DiscountPercentLimit.Name = "DiscountPercentLimit"
        Me.DiscountPercentLimit.HeaderText = "Discount Percent Limit"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.DiscountPercentLimit)
        Me.GivenDiscountPercent.Name = "GivenDiscountPercent"
        Me.GivenDiscountPercent.HeaderText = "Given Discount Percent"
        Me.DataGridViewServiceTypeBill.Columns.Add(Me.GivenDiscountPercent)
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.TextBoxPatientEmail.Name = "TextBoxPatientEmail"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientEmail)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelEmail)
        Me.TextBoxMarketingByCode.Name = "TextBoxMarketingByCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMarketingByCode)
        Me.ComboBoxMarketingBy.Name = "ComboBoxMarketingBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMarketingBy)
        Me.LabelMarketing.Name = "LabelMarketing"
        Me.LabelMarketing.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMarketing)
        Me.ButtonSearchService.Name = "ButtonSearchService"
        Me.ButtonSearchService.Text = "Search Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchService)
        Me.ButtonSearchReferBy.Name = "ButtonSearchReferBy"
        Me.ButtonSearchReferBy.Text = "Search Refer By"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchReferBy)
        Me.ButtonSearchConsultancy.Name = "ButtonSearchConsultancy"
        Me.ButtonSearchConsultancy.Text = "Search Consultancy"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchConsultancy)
        Me.ButtonSearchCareOf.Name = "ButtonSearchCareOf"
        Me.ButtonSearchCareOf.Text = "Search Care Of"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchCareOf)
        Me.ButtonSearchMarketing.Name = "ButtonSearchMarketing"
        Me.ButtonSearchMarketing.Text = "Search Marketing"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchMarketing)
        Me.ButtonPackage.Name = "ButtonPackage"
        Me.ButtonPackage.Text = "Package"
        Me.LayoutPanel.Controls.Add(Me.ButtonPackage)
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.LabelLastEntryTime.Name = "LabelLastEntryTime"
        Me.LabelLastEntryTime.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelLastEntryTime)
        Me.ComboBoxPatientBloodGroup.Name = "ComboBoxPatientBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientBloodGroup)
        Me.LabelBloodGroup.Name = "LabelBloodGroup"
        Me.LabelBloodGroup.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBloodGroup)
        Me.ButtonMobile.Name = "ButtonMobile"
        Me.ButtonMobile.Text = "Mobile"
        Me.LayoutPanel.Controls.Add(Me.ButtonMobile)
        Me.CheckBoxB2B.Name = "CheckBoxB2B"
        Me.CheckBoxB2B.Text = "B2 B"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxB2B)
        Me.ComboBoxB2BOrganization.Name = "ComboBoxB2BOrganization"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxB2BOrganization)
        Me.ComboBoxPatientUnion.Name = "ComboBoxPatientUnion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientUnion)
        Me.LabelUnion.Name = "LabelUnion"
        Me.LabelUnion.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnion)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDepartment)
        Me.ComboBoxPatientType.Name = "ComboBoxPatientType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientType)
        Me.LabelPatientType.Name = "LabelPatientType"
        Me.LabelPatientType.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPatientType)
        Me.ComboBoxCareOf.Name = "ComboBoxCareOf"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCareOf)
        Me.ComboBoxConsultency.Name = "ComboBoxConsultency"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxConsultency)
        Me.ComboBoxTests.Name = "ComboBoxTests"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTests)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRefferedBy)
        Me.CheckBoxPrePrescription.Name = "CheckBoxPrePrescription"
        Me.CheckBoxPrePrescription.Text = "Pre Prescription"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrePrescription)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentDetails)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPaymentType)
        Me.TextBoxTransactionID.Name = "TextBoxTransactionID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransactionID)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.LabelUserNoFreePatient.Name = "LabelUserNoFreePatient"
        Me.LabelUserNoFreePatient.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserNoFreePatient)
        Me.LabelDOB.Name = "LabelDOB"
        Me.LabelDOB.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDOB)
        Me.ListBoxTestDescription.Name = "ListBoxTestDescription"
        Me.LayoutPanel.Controls.Add(Me.ListBoxTestDescription)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.ComboBoxPatientCategory.Name = "ComboBoxPatientCategory"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientCategory)
        Me.LabelCategory.Name = "LabelCategory"
        Me.LabelCategory.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCategory)
        Me.LabelLastRoomNo.Name = "LabelLastRoomNo"
        Me.LabelLastRoomNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelLastRoomNo)
        Me.TextBoxEFTChargeParcent.Name = "TextBoxEFTChargeParcent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEFTChargeParcent)
        Me.TextBoxEFTCharge.Name = "TextBoxEFTCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEFTCharge)
        Me.TextBoxFinalBillWithEFT.Name = "TextBoxFinalBillWithEFT"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFinalBillWithEFT)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ButtonAppsConsultancyRequests.Name = "ButtonAppsConsultancyRequests"
        Me.ButtonAppsConsultancyRequests.Text = "Apps Consultancy Requests"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppsConsultancyRequests)
        Me.ButtonAppsDiagRequests.Name = "ButtonAppsDiagRequests"
        Me.ButtonAppsDiagRequests.Text = "Apps Diag Requests"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppsDiagRequests)
        Me.TextBoxAppsRequestNo.Name = "TextBoxAppsRequestNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAppsRequestNo)
        Me.ButtonUpdatePatient.Name = "ButtonUpdatePatient"
        Me.ButtonUpdatePatient.Text = "Update Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatient)
        Me.CheckBoxLoadAppService.Name = "CheckBoxLoadAppService"
        Me.CheckBoxLoadAppService.Text = "Load App Service"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLoadAppService)
        Me.ButtonDoctorPad.Name = "ButtonDoctorPad"
        Me.ButtonDoctorPad.Text = "Doctor Pad"
        Me.LayoutPanel.Controls.Add(Me.ButtonDoctorPad)
        Me.CheckBoxDoctorPad.Name = "CheckBoxDoctorPad"
        Me.CheckBoxDoctorPad.Text = "Doctor Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoctorPad)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.Jobtype.Name = "Jobtype"
        Me.Jobtype.HeaderText = "Jobtype"
        Me.DataGridViewItemBill.Columns.Add(Me.Jobtype)
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.DataGridViewItemBill.Columns.Add(Me.ServiceCode)
        Me.RDO.Name = "RDO"
        Me.RDO.HeaderText = "RDO"
        Me.DataGridViewItemBill.Columns.Add(Me.RDO)
        Me.Description.Name = "Description"
        Me.Description.HeaderText = "Description"
        Me.DataGridViewItemBill.Columns.Add(Me.Description)
        Me.UnderDiscount.Name = "UnderDiscount"
        Me.DataGridViewItemBill.Columns.Add(Me.UnderDiscount)
        Me.RD.Name = "RD"
        Me.RD.HeaderText = "RD"
        Me.DataGridViewItemBill.Columns.Add(Me.RD)
        Me.ItemNote.Name = "ItemNote"
        Me.ItemNote.HeaderText = "Item Note"
        Me.DataGridViewItemBill.Columns.Add(Me.ItemNote)
        Me.RF.Name = "RF"
        Me.RF.HeaderText = "RF"
        Me.DataGridViewItemBill.Columns.Add(Me.RF)
        Me.ServiceType1.Name = "ServiceType1"
        Me.ServiceType1.HeaderText = "Service Type1"
        Me.DataGridViewItemBill.Columns.Add(Me.ServiceType1)
        Me.AppointmentDate.Name = "AppointmentDate"
        Me.AppointmentDate.HeaderText = "Appointment Date"
        Me.DataGridViewItemBill.Columns.Add(Me.AppointmentDate)
        Me.AppointmentTime.Name = "AppointmentTime"
        Me.AppointmentTime.HeaderText = "Appointment Time"
        Me.DataGridViewItemBill.Columns.Add(Me.AppointmentTime)
        Me.DiscountPercent.Name = "DiscountPercent"
        Me.DiscountPercent.HeaderText = "Discount Percent"
        Me.DataGridViewItemBill.Columns.Add(Me.DiscountPercent)
        Me.ItemDiscountAmount.Name = "ItemDiscountAmount"
        Me.ItemDiscountAmount.HeaderText = "Item Discount Amount"
        Me.DataGridViewItemBill.Columns.Add(Me.ItemDiscountAmount)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridViewItemBill.Columns.Add(Me.Amount)
        Me.SupportingItemParent.Name = "SupportingItemParent"
        Me.SupportingItemParent.HeaderText = "Supporting Item Parent"
        Me.DataGridViewItemBill.Columns.Add(Me.SupportingItemParent)
        Me.CheckBoxPoleDisplay.Name = "CheckBoxPoleDisplay"
        Me.CheckBoxPoleDisplay.Text = "Pole Display"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPoleDisplay)
        Me.ButtonProjector.Name = "ButtonProjector"
        Me.ButtonProjector.Text = "Projector"
        Me.LayoutPanel.Controls.Add(Me.ButtonProjector)
        Me.CheckBoxPatientPhone.Name = "CheckBoxPatientPhone"
        Me.CheckBoxPatientPhone.Text = "Patient Phone"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientPhone)
        Me.TextBoxTotalService.Name = "TextBoxTotalService"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalService)
        Me.ButtonServiceRemain.Name = "ButtonServiceRemain"
        Me.ButtonServiceRemain.Text = "Service Remain"
        Me.LayoutPanel.Controls.Add(Me.ButtonServiceRemain)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_AppointmentSinglePage"
        Me.Text = "Appointment Single Page"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
