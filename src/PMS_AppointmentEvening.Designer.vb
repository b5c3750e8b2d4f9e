Partial Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    Friend WithEvents ServiceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GivenDiscountPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountPercentLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonUpdatePatient As System.Windows.Forms.Button
    Friend WithEvents TextBoxAppsRequestNo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAppsDiagRequests As System.Windows.Forms.Button
    Friend WithEvents ButtonAppsConsultancyRequests As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFinalBillWithEFT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEFTCharge As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEFTChargeParcent As System.Windows.Forms.TextBox
    Friend WithEvents LabelLastRoomNo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelUserNoFreePatient As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTransactionID As System.Windows.Forms.TextBox
    Friend WithEvents ServiceQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPaymentDetails As System.Windows.Forms.TextBox
    Friend WithEvents Payment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LessP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxPrePrescription As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxTests As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxConsultency As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCareOf As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxB2BOrganization As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxB2B As System.Windows.Forms.CheckBox
    Friend WithEvents LabelLastEntryTime As System.Windows.Forms.Label
    Friend WithEvents ButtonPackage As System.Windows.Forms.Button
    Friend WithEvents Bill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxRefferedBy As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDepartment As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxLoadAppService As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxPatientUnion As System.Windows.Forms.ComboBox
    Friend WithEvents LabelUnion As System.Windows.Forms.Label
    Friend WithEvents ButtonMobile As System.Windows.Forms.Button
    Friend WithEvents TextBoxPatientEmail As System.Windows.Forms.TextBox
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents TextBoxSpouse As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelSpouse As System.Windows.Forms.Label
    Friend WithEvents TextBoxFather As System.Windows.Forms.TextBox
    Friend WithEvents LabelFather As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ServiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GivenDiscountPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountPercentLimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonUpdatePatient = New System.Windows.Forms.Button()
        Me.TextBoxAppsRequestNo = New System.Windows.Forms.TextBox()
        Me.ButtonAppsDiagRequests = New System.Windows.Forms.Button()
        Me.ButtonAppsConsultancyRequests = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.TextBoxFinalBillWithEFT = New System.Windows.Forms.TextBox()
        Me.TextBoxEFTCharge = New System.Windows.Forms.TextBox()
        Me.TextBoxEFTChargeParcent = New System.Windows.Forms.TextBox()
        Me.LabelLastRoomNo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientCategory = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelUserNoFreePatient = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxTransactionID = New System.Windows.Forms.TextBox()
        Me.ServiceQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxPaymentDetails = New System.Windows.Forms.TextBox()
        Me.Payment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxPaymentType = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPrePrescription = New System.Windows.Forms.CheckBox()
        Me.ComboBoxTests = New System.Windows.Forms.ComboBox()
        Me.ComboBoxConsultency = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCareOf = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.ComboBoxB2BOrganization = New System.Windows.Forms.ComboBox()
        Me.CheckBoxB2B = New System.Windows.Forms.CheckBox()
        Me.LabelLastEntryTime = New System.Windows.Forms.Label()
        Me.ButtonPackage = New System.Windows.Forms.Button()
        Me.Bill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.LabelDepartment = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxLoadAppService = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPatientUnion = New System.Windows.Forms.ComboBox()
        Me.LabelUnion = New System.Windows.Forms.Label()
        Me.ButtonMobile = New System.Windows.Forms.Button()
        Me.TextBoxPatientEmail = New System.Windows.Forms.TextBox()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextBoxSpouse = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelSpouse = New System.Windows.Forms.Label()
        Me.TextBoxFather = New System.Windows.Forms.TextBox()
        Me.LabelFather = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.LabelWard = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.ButtonSearchMarketing = New System.Windows.Forms.Button()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.ButtonSearchCareOf = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePickerTrackDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Jobtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSearchConsultancy = New System.Windows.Forms.Button()
        Me.DiscountPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppointmentTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppointmentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelPatientAddress = New System.Windows.Forms.Label()
        Me.RF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSearchReferBy = New System.Windows.Forms.Button()
        Me.ButtonSearchService = New System.Windows.Forms.Button()
        Me.ComboBoxMarketingBy = New System.Windows.Forms.ComboBox()
        Me.LabelMarketing = New System.Windows.Forms.Label()
        Me.ItemNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalTestCharge = New System.Windows.Forms.TextBox()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.CheckBoxOverallDiscountTestOnly = New System.Windows.Forms.CheckBox()
        Me.RD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelCabin = New System.Windows.Forms.Label()
        Me.LabelBed = New System.Windows.Forms.Label()
        Me.LabelPatientPhone = New System.Windows.Forms.Label()
        Me.DateTimePickerBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.ServiceType1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxMarketingByCode = New System.Windows.Forms.TextBox()
        Me.ButtonBarCodePrint = New System.Windows.Forms.Button()
        Me.TextBoxPackageCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxPackages = New System.Windows.Forms.ComboBox()
        Me.LabelMaxRF = New System.Windows.Forms.Label()
        Me.TextBoxRFDiscountLimitPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxNewServiceName = New System.Windows.Forms.TextBox()
        Me.CheckBoxIrregularService = New System.Windows.Forms.CheckBox()
        Me.LabelNewService = New System.Windows.Forms.Label()
        Me.TextBoxNewServiceAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxNewServiceRF = New System.Windows.Forms.TextBox()
        Me.ComboBoxNewServiceGroup = New System.Windows.Forms.ComboBox()
        Me.ButtonAddNewService = New System.Windows.Forms.Button()
        Me.LabelTotalRF = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePickerReportDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxHealhCardValid = New System.Windows.Forms.CheckBox()
        Me.ComboBoxChargeIncreaseType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDiscountFor = New System.Windows.Forms.ComboBox()
        Me.LabelChargeIncrease = New System.Windows.Forms.Label()
        Me.DateTimePickerReportDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxServiceIncreasePercent = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxRoomNumber = New System.Windows.Forms.TextBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.CheckBoxReportDelivery = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoIncludeSupportingItem = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRFDiscountBoth = New System.Windows.Forms.CheckBox()
        Me.TextBoxChangeAmount = New System.Windows.Forms.TextBox()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.TextBoxServiceTypeAmount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxMaxDiscountLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxConsultantCode = New System.Windows.Forms.TextBox()
        Me.TextBoxServiceCode = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBoxCareOfCode = New System.Windows.Forms.TextBox()
        Me.TextBoxDoctorCode = New System.Windows.Forms.TextBox()
        Me.LabelDuration = New System.Windows.Forms.Label()
        Me.ComboBoxConsultancyTypeWithFee = New System.Windows.Forms.ComboBox()
        Me.CheckBoxDoubleReceipt = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBarCodeAuto = New System.Windows.Forms.CheckBox()
        Me.LabelHealthCardType = New System.Windows.Forms.Label()
        Me.CheckBoxHideReferby = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ButtonPatientBasicInfo = New System.Windows.Forms.Button()
        Me.ButtonDoctorAppointment = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonAddForm = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountPercent = New System.Windows.Forms.TextBox()
        Me.LabelUserReceipt = New System.Windows.Forms.Label()
        Me.LabelUserSale = New System.Windows.Forms.Label()
        Me.LabelTotalCharge = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxLastTrackNumber = New System.Windows.Forms.TextBox()
        Me.ButtonSearchTrackNumber = New System.Windows.Forms.Button()
        Me.ButtonSticker = New System.Windows.Forms.Button()
        Me.ButtonPatientDetails = New System.Windows.Forms.Button()
        Me.ButtonAppointmentSlip = New System.Windows.Forms.Button()
        Me.ButtonAddService = New System.Windows.Forms.Button()
        Me.ButtonMoneyReceipt = New System.Windows.Forms.Button()
        Me.LabelConsultency = New System.Windows.Forms.Label()
        Me.ButtonService = New System.Windows.Forms.Button()
        Me.ButtonRemoveJob = New System.Windows.Forms.Button()
        Me.CheckBoxShowReport = New System.Windows.Forms.CheckBox()
        Me.ButtonDuePayment = New System.Windows.Forms.Button()
        Me.LabelReferredBy = New System.Windows.Forms.Label()
        Me.CheckBoxPOSPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoneyReceiptPrint = New System.Windows.Forms.CheckBox()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxReceivedAmount = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupportingItemParent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddNew = New System.Windows.Forms.Button()
        Me.ListBoxTestDescription = New System.Windows.Forms.ListBox()
        Me.LabelMaxTestPerDay = New System.Windows.Forms.Label()
        Me.LabelTestDays = New System.Windows.Forms.Label()
        Me.TextBoxAmount = New System.Windows.Forms.TextBox()
        Me.CheckBoxPrintOnAddNew = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerAppointTime = New System.Windows.Forms.DateTimePicker()
        Me.ButtonNewPatient = New System.Windows.Forms.Button()
        Me.DateTimePickerAppointment = New System.Windows.Forms.DateTimePicker()
        Me.LabelAppointmentDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalRegistrationCharge = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelCareOf = New System.Windows.Forms.Label()
        Me.ButtonPrePrescription = New System.Windows.Forms.Button()
        Me.PictureBoxLastEntryTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.ComboBoxPatientBloodGroup = New System.Windows.Forms.ComboBox()
        Me.LabelPackage = New System.Windows.Forms.Label()
        Me.LabelBloodGroup = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.DataGridView1.Columns.Add(Me.ServiceType)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.GivenDiscountPercent.Name = "GivenDiscountPercent"
        Me.GivenDiscountPercent.HeaderText = "Given Discount Percent"
        Me.DataGridView1.Columns.Add(Me.GivenDiscountPercent)
        Me.DiscountPercentLimit.Name = "DiscountPercentLimit"
        Me.DiscountPercentLimit.HeaderText = "Discount Percent Limit"
        Me.DataGridView1.Columns.Add(Me.DiscountPercentLimit)
        Me.ButtonUpdatePatient.Name = "ButtonUpdatePatient"
        Me.ButtonUpdatePatient.Text = "Update Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatient)
        Me.TextBoxAppsRequestNo.Name = "TextBoxAppsRequestNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAppsRequestNo)
        Me.ButtonAppsDiagRequests.Name = "ButtonAppsDiagRequests"
        Me.ButtonAppsDiagRequests.Text = "Apps Diag Requests"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppsDiagRequests)
        Me.ButtonAppsConsultancyRequests.Name = "ButtonAppsConsultancyRequests"
        Me.ButtonAppsConsultancyRequests.Text = "Apps Consultancy Requests"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppsConsultancyRequests)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.TextBoxFinalBillWithEFT.Name = "TextBoxFinalBillWithEFT"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFinalBillWithEFT)
        Me.TextBoxEFTCharge.Name = "TextBoxEFTCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEFTCharge)
        Me.TextBoxEFTChargeParcent.Name = "TextBoxEFTChargeParcent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEFTChargeParcent)
        Me.LabelLastRoomNo.Name = "LabelLastRoomNo"
        Me.LabelLastRoomNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelLastRoomNo)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.ComboBoxPatientCategory.Name = "ComboBoxPatientCategory"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientCategory)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.LabelUserNoFreePatient.Name = "LabelUserNoFreePatient"
        Me.LabelUserNoFreePatient.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserNoFreePatient)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.TextBoxTransactionID.Name = "TextBoxTransactionID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransactionID)
        Me.ServiceQuantity.Name = "ServiceQuantity"
        Me.ServiceQuantity.HeaderText = "Service Quantity"
        Me.DataGridView1.Columns.Add(Me.ServiceQuantity)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentDetails)
        Me.Payment.Name = "Payment"
        Me.Payment.HeaderText = "Payment"
        Me.DataGridView1.Columns.Add(Me.Payment)
        Me.LessP.Name = "LessP"
        Me.LessP.HeaderText = "Less P"
        Me.DataGridView1.Columns.Add(Me.LessP)
        Me.Discount.Name = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.DataGridView1.Columns.Add(Me.Discount)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPaymentType)
        Me.CheckBoxPrePrescription.Name = "CheckBoxPrePrescription"
        Me.CheckBoxPrePrescription.Text = "Pre Prescription"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrePrescription)
        Me.ComboBoxTests.Name = "ComboBoxTests"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTests)
        Me.ComboBoxConsultency.Name = "ComboBoxConsultency"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxConsultency)
        Me.ComboBoxCareOf.Name = "ComboBoxCareOf"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCareOf)
        Me.ComboBoxPatientType.Name = "ComboBoxPatientType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientType)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.ComboBoxB2BOrganization.Name = "ComboBoxB2BOrganization"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxB2BOrganization)
        Me.CheckBoxB2B.Name = "CheckBoxB2B"
        Me.CheckBoxB2B.Text = "B2 B"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxB2B)
        Me.LabelLastEntryTime.Name = "LabelLastEntryTime"
        Me.LabelLastEntryTime.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelLastEntryTime)
        Me.ButtonPackage.Name = "ButtonPackage"
        Me.ButtonPackage.Text = "Package"
        Me.LayoutPanel.Controls.Add(Me.ButtonPackage)
        Me.Bill.Name = "Bill"
        Me.Bill.HeaderText = "Bill"
        Me.DataGridView1.Columns.Add(Me.Bill)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRefferedBy)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDepartment)
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.CheckBoxLoadAppService.Name = "CheckBoxLoadAppService"
        Me.CheckBoxLoadAppService.Text = "Load App Service"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLoadAppService)
        Me.ComboBoxPatientUnion.Name = "ComboBoxPatientUnion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientUnion)
        Me.LabelUnion.Name = "LabelUnion"
        Me.LabelUnion.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnion)
        Me.ButtonMobile.Name = "ButtonMobile"
        Me.ButtonMobile.Text = "Mobile"
        Me.LayoutPanel.Controls.Add(Me.ButtonMobile)
        Me.TextBoxPatientEmail.Name = "TextBoxPatientEmail"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientEmail)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelEmail)
        Me.TextBoxSpouse.Name = "TextBoxSpouse"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSpouse)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.LabelSpouse.Name = "LabelSpouse"
        Me.LabelSpouse.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSpouse)
        Me.TextBoxFather.Name = "TextBoxFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFather)
        Me.LabelFather.Name = "LabelFather"
        Me.LabelFather.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelFather)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBed)
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.DataGridView1.Columns.Add(Me.CalendarColumn2)
        Me.LabelWard.Name = "LabelWard"
        Me.LabelWard.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWard)
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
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
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.ButtonSearchMarketing.Name = "ButtonSearchMarketing"
        Me.ButtonSearchMarketing.Text = "Search Marketing"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchMarketing)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.ButtonSearchCareOf.Name = "ButtonSearchCareOf"
        Me.ButtonSearchCareOf.Text = "Search Care Of"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchCareOf)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.Jobtype.Name = "Jobtype"
        Me.Jobtype.HeaderText = "Jobtype"
        Me.DataGridView2.Columns.Add(Me.Jobtype)
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.DataGridView2.Columns.Add(Me.ServiceCode)
        Me.Description.Name = "Description"
        Me.Description.HeaderText = "Description"
        Me.DataGridView2.Columns.Add(Me.Description)
        Me.ButtonSearchConsultancy.Name = "ButtonSearchConsultancy"
        Me.ButtonSearchConsultancy.Text = "Search Consultancy"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchConsultancy)
        Me.DiscountPercent.Name = "DiscountPercent"
        Me.DiscountPercent.HeaderText = "Discount Percent"
        Me.DataGridView2.Columns.Add(Me.DiscountPercent)
        Me.AppointmentTime.Name = "AppointmentTime"
        Me.AppointmentTime.HeaderText = "Appointment Time"
        Me.DataGridView2.Columns.Add(Me.AppointmentTime)
        Me.RDO.Name = "RDO"
        Me.RDO.HeaderText = "RDO"
        Me.DataGridView2.Columns.Add(Me.RDO)
        Me.AppointmentDate.Name = "AppointmentDate"
        Me.AppointmentDate.HeaderText = "Appointment Date"
        Me.DataGridView2.Columns.Add(Me.AppointmentDate)
        Me.LabelPatientAddress.Name = "LabelPatientAddress"
        Me.LabelPatientAddress.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPatientAddress)
        Me.RF.Name = "RF"
        Me.RF.HeaderText = "RF"
        Me.DataGridView2.Columns.Add(Me.RF)
        Me.ButtonSearchReferBy.Name = "ButtonSearchReferBy"
        Me.ButtonSearchReferBy.Text = "Search Refer By"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchReferBy)
        Me.ButtonSearchService.Name = "ButtonSearchService"
        Me.ButtonSearchService.Text = "Search Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchService)
        Me.ComboBoxMarketingBy.Name = "ComboBoxMarketingBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMarketingBy)
        Me.LabelMarketing.Name = "LabelMarketing"
        Me.LabelMarketing.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMarketing)
        Me.ItemNote.Name = "ItemNote"
        Me.ItemNote.HeaderText = "Item Note"
        Me.DataGridView2.Columns.Add(Me.ItemNote)
        Me.TextBoxTotalTestCharge.Name = "TextBoxTotalTestCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalTestCharge)
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHealthCard)
        Me.CheckBoxOverallDiscountTestOnly.Name = "CheckBoxOverallDiscountTestOnly"
        Me.CheckBoxOverallDiscountTestOnly.Text = "Overall Discount Test Only"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxOverallDiscountTestOnly)
        Me.RD.Name = "RD"
        Me.RD.HeaderText = "RD"
        Me.DataGridView2.Columns.Add(Me.RD)
        Me.LabelCabin.Name = "LabelCabin"
        Me.LabelCabin.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCabin)
        Me.LabelBed.Name = "LabelBed"
        Me.LabelBed.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBed)
        Me.LabelPatientPhone.Name = "LabelPatientPhone"
        Me.LabelPatientPhone.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPatientPhone)
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerBirthDate)
        Me.ServiceType1.Name = "ServiceType1"
        Me.ServiceType1.HeaderText = "Service Type1"
        Me.DataGridView2.Columns.Add(Me.ServiceType1)
        Me.TextBoxMarketingByCode.Name = "TextBoxMarketingByCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMarketingByCode)
        Me.ButtonBarCodePrint.Name = "ButtonBarCodePrint"
        Me.ButtonBarCodePrint.Text = "Bar Code Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonBarCodePrint)
        Me.TextBoxPackageCode.Name = "TextBoxPackageCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPackageCode)
        Me.ComboBoxPackages.Name = "ComboBoxPackages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPackages)
        Me.LabelMaxRF.Name = "LabelMaxRF"
        Me.LabelMaxRF.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMaxRF)
        Me.TextBoxRFDiscountLimitPercent.Name = "TextBoxRFDiscountLimitPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRFDiscountLimitPercent)
        Me.TextBoxNewServiceName.Name = "TextBoxNewServiceName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceName)
        Me.CheckBoxIrregularService.Name = "CheckBoxIrregularService"
        Me.CheckBoxIrregularService.Text = "Irregular Service"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIrregularService)
        Me.LabelNewService.Name = "LabelNewService"
        Me.LabelNewService.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelNewService)
        Me.TextBoxNewServiceAmount.Name = "TextBoxNewServiceAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceAmount)
        Me.TextBoxNewServiceRF.Name = "TextBoxNewServiceRF"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNewServiceRF)
        Me.ComboBoxNewServiceGroup.Name = "ComboBoxNewServiceGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNewServiceGroup)
        Me.ButtonAddNewService.Name = "ButtonAddNewService"
        Me.ButtonAddNewService.Text = "Add New Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNewService)
        Me.LabelTotalRF.Name = "LabelTotalRF"
        Me.LabelTotalRF.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalRF)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.DateTimePickerReportDeliveryTime.Name = "DateTimePickerReportDeliveryTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryTime)
        Me.CheckBoxHealhCardValid.Name = "CheckBoxHealhCardValid"
        Me.CheckBoxHealhCardValid.Text = "Healh Card Valid"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHealhCardValid)
        Me.ComboBoxChargeIncreaseType.Name = "ComboBoxChargeIncreaseType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxChargeIncreaseType)
        Me.ComboBoxDiscountFor.Name = "ComboBoxDiscountFor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiscountFor)
        Me.LabelChargeIncrease.Name = "LabelChargeIncrease"
        Me.LabelChargeIncrease.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChargeIncrease)
        Me.DateTimePickerReportDeliveryDate.Name = "DateTimePickerReportDeliveryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryDate)
        Me.ComboBoxServiceIncreasePercent.Name = "ComboBoxServiceIncreasePercent"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxServiceIncreasePercent)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxRoomNumber.Name = "TextBoxRoomNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomNumber)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Text = "Clear"
        Me.LayoutPanel.Controls.Add(Me.ButtonClear)
        Me.CheckBoxReportDelivery.Name = "CheckBoxReportDelivery"
        Me.CheckBoxReportDelivery.Text = "Report Delivery"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportDelivery)
        Me.CheckBoxAutoIncludeSupportingItem.Name = "CheckBoxAutoIncludeSupportingItem"
        Me.CheckBoxAutoIncludeSupportingItem.Text = "Auto Include Supporting Item"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoIncludeSupportingItem)
        Me.CheckBoxRFDiscountBoth.Name = "CheckBoxRFDiscountBoth"
        Me.CheckBoxRFDiscountBoth.Text = "RFDiscount Both"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRFDiscountBoth)
        Me.TextBoxChangeAmount.Name = "TextBoxChangeAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChangeAmount)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.TextBoxServiceTypeAmount.Name = "TextBoxServiceTypeAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceTypeAmount)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxMaxDiscountLimit.Name = "TextBoxMaxDiscountLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMaxDiscountLimit)
        Me.TextBoxConsultantCode.Name = "TextBoxConsultantCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxConsultantCode)
        Me.TextBoxServiceCode.Name = "TextBoxServiceCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceCode)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.TextBoxCareOfCode.Name = "TextBoxCareOfCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCareOfCode)
        Me.TextBoxDoctorCode.Name = "TextBoxDoctorCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDoctorCode)
        Me.LabelDuration.Name = "LabelDuration"
        Me.LabelDuration.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDuration)
        Me.ComboBoxConsultancyTypeWithFee.Name = "ComboBoxConsultancyTypeWithFee"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxConsultancyTypeWithFee)
        Me.CheckBoxDoubleReceipt.Name = "CheckBoxDoubleReceipt"
        Me.CheckBoxDoubleReceipt.Text = "Double Receipt"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleReceipt)
        Me.CheckBoxBarCodeAuto.Name = "CheckBoxBarCodeAuto"
        Me.CheckBoxBarCodeAuto.Text = "Bar Code Auto"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBarCodeAuto)
        Me.LabelHealthCardType.Name = "LabelHealthCardType"
        Me.LabelHealthCardType.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelHealthCardType)
        Me.CheckBoxHideReferby.Name = "CheckBoxHideReferby"
        Me.CheckBoxHideReferby.Text = "Hide Referby"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHideReferby)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCopies)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.ButtonPatientBasicInfo.Name = "ButtonPatientBasicInfo"
        Me.ButtonPatientBasicInfo.Text = "Patient Basic Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientBasicInfo)
        Me.ButtonDoctorAppointment.Name = "ButtonDoctorAppointment"
        Me.ButtonDoctorAppointment.Text = "Doctor Appointment"
        Me.LayoutPanel.Controls.Add(Me.ButtonDoctorAppointment)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.Button1)
        Me.ButtonAddForm.Name = "ButtonAddForm"
        Me.ButtonAddForm.Text = "Add Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddForm)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.TextBoxDiscountPercent.Name = "TextBoxDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPercent)
        Me.LabelUserReceipt.Name = "LabelUserReceipt"
        Me.LabelUserReceipt.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserReceipt)
        Me.LabelUserSale.Name = "LabelUserSale"
        Me.LabelUserSale.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUserSale)
        Me.LabelTotalCharge.Name = "LabelTotalCharge"
        Me.LabelTotalCharge.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalCharge)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxLastTrackNumber.Name = "TextBoxLastTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLastTrackNumber)
        Me.ButtonSearchTrackNumber.Name = "ButtonSearchTrackNumber"
        Me.ButtonSearchTrackNumber.Text = "Search Track Number"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchTrackNumber)
        Me.ButtonSticker.Name = "ButtonSticker"
        Me.ButtonSticker.Text = "Sticker"
        Me.LayoutPanel.Controls.Add(Me.ButtonSticker)
        Me.ButtonPatientDetails.Name = "ButtonPatientDetails"
        Me.ButtonPatientDetails.Text = "Patient Details"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientDetails)
        Me.ButtonAppointmentSlip.Name = "ButtonAppointmentSlip"
        Me.ButtonAppointmentSlip.Text = "Appointment Slip"
        Me.LayoutPanel.Controls.Add(Me.ButtonAppointmentSlip)
        Me.ButtonAddService.Name = "ButtonAddService"
        Me.ButtonAddService.Text = "Add Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddService)
        Me.ButtonMoneyReceipt.Name = "ButtonMoneyReceipt"
        Me.ButtonMoneyReceipt.Text = "Money Receipt"
        Me.LayoutPanel.Controls.Add(Me.ButtonMoneyReceipt)
        Me.LabelConsultency.Name = "LabelConsultency"
        Me.LabelConsultency.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelConsultency)
        Me.ButtonService.Name = "ButtonService"
        Me.ButtonService.Text = "Service"
        Me.LayoutPanel.Controls.Add(Me.ButtonService)
        Me.ButtonRemoveJob.Name = "ButtonRemoveJob"
        Me.ButtonRemoveJob.Text = "Remove Job"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemoveJob)
        Me.CheckBoxShowReport.Name = "CheckBoxShowReport"
        Me.CheckBoxShowReport.Text = "Show Report"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowReport)
        Me.ButtonDuePayment.Name = "ButtonDuePayment"
        Me.ButtonDuePayment.Text = "Due Payment"
        Me.LayoutPanel.Controls.Add(Me.ButtonDuePayment)
        Me.LabelReferredBy.Name = "LabelReferredBy"
        Me.LabelReferredBy.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelReferredBy)
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.Text = "POSPrint"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPOSPrint)
        Me.CheckBoxMoneyReceiptPrint.Name = "CheckBoxMoneyReceiptPrint"
        Me.CheckBoxMoneyReceiptPrint.Text = "Money Receipt Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMoneyReceiptPrint)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountAmount)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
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
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridView2.Columns.Add(Me.Amount)
        Me.SupportingItemParent.Name = "SupportingItemParent"
        Me.SupportingItemParent.HeaderText = "Supporting Item Parent"
        Me.DataGridView2.Columns.Add(Me.SupportingItemParent)
        Me.ButtonAddNew.Name = "ButtonAddNew"
        Me.ButtonAddNew.Text = "Add New"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNew)
        Me.ListBoxTestDescription.Name = "ListBoxTestDescription"
        Me.LayoutPanel.Controls.Add(Me.ListBoxTestDescription)
        Me.LabelMaxTestPerDay.Name = "LabelMaxTestPerDay"
        Me.LabelMaxTestPerDay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMaxTestPerDay)
        Me.LabelTestDays.Name = "LabelTestDays"
        Me.LabelTestDays.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTestDays)
        Me.TextBoxAmount.Name = "TextBoxAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmount)
        Me.CheckBoxPrintOnAddNew.Name = "CheckBoxPrintOnAddNew"
        Me.CheckBoxPrintOnAddNew.Text = "Print On Add New"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrintOnAddNew)
        Me.DateTimePickerAppointTime.Name = "DateTimePickerAppointTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointTime)
        Me.ButtonNewPatient.Name = "ButtonNewPatient"
        Me.ButtonNewPatient.Text = "New Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonNewPatient)
        Me.DateTimePickerAppointment.Name = "DateTimePickerAppointment"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointment)
        Me.LabelAppointmentDate.Name = "LabelAppointmentDate"
        Me.LabelAppointmentDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAppointmentDate)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.TextBoxTotalRegistrationCharge.Name = "TextBoxTotalRegistrationCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalRegistrationCharge)
        Me.PictureBox2.Name = "PictureBox2"
        Me.LayoutPanel.Controls.Add(Me.PictureBox2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.LayoutPanel.Controls.Add(Me.PictureBox3)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.LabelCareOf.Name = "LabelCareOf"
        Me.LabelCareOf.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCareOf)
        Me.ButtonPrePrescription.Name = "ButtonPrePrescription"
        Me.ButtonPrePrescription.Text = "Pre Prescription"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrePrescription)
        Me.PictureBoxLastEntryTrackNumberBarcode.Name = "PictureBoxLastEntryTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxLastEntryTrackNumberBarcode)
        Me.ComboBoxPatientBloodGroup.Name = "ComboBoxPatientBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientBloodGroup)
        Me.LabelPackage.Name = "LabelPackage"
        Me.LabelPackage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelPackage)
        Me.LabelBloodGroup.Name = "LabelBloodGroup"
        Me.LabelBloodGroup.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBloodGroup)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_AppointmentEvening"
        Me.Text = "Appointment Evening"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
