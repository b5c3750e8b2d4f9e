Partial Class PMS_Claims
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonDeleteClaim As Button
    Friend WithEvents TextBoxRefundAmount As TextBox
    Friend WithEvents DateTimePickerRefundDate As DateTimePicker
    Friend WithEvents Label20 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents ButtonUpdatePatientInfo As Button
    Friend WithEvents TextBoxCabin As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents DataGridViewRegistrationRefund As DataGridView
    Friend WithEvents RefundDate As AlnoLia.CalendarColumn
    Friend WithEvents RefundServiceType As DataGridViewTextBoxColumn
    Friend WithEvents RefundAmount As DataGridViewTextBoxColumn
    Friend WithEvents RefundBy As DataGridViewTextBoxColumn
    Friend WithEvents RefundNote As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents AppointmentTime As DataGridViewTextBoxColumn
    Friend WithEvents AppointmentDate As DataGridViewTextBoxColumn
    Friend WithEvents Label25 As Label
    Friend WithEvents CheckBoxAutometicPrint As CheckBox
    Friend WithEvents ButtonSearch As Button
    Friend WithEvents PictureBoxTrackNumberBarcode As PictureBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBoxInvoiceAmount As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label30 As Label
    Friend WithEvents TextBoxBed As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBoxWard As TextBox
    Friend WithEvents ComboBoxSex As ComboBox
    Friend WithEvents ComboBoxPatientAgeDay As ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents ComboBoxPatientAgeYear As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents PictureBoxPatient As PictureBox
    Friend WithEvents DateTimePickerTrackDate As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBoxMobile As TextBox
    Friend WithEvents TextBoxPatientCity As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxPatientId As TextBox
    Friend WithEvents TextBoxPatientAddress As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxPatientName As TextBox
    Friend WithEvents TextBoxAmountPaid As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxTrackNumber As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBoxDiscountAmount As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ButtonPrint As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Description As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxClaimAmount As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBoxAmountDue As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents JobType As DataGridViewTextBoxColumn
    Friend WithEvents ButtonSave As Button
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonDeleteClaim = New Button()
        Me.TextBoxRefundAmount = New TextBox()
        Me.DateTimePickerRefundDate = New DateTimePicker()
        Me.Label20 = New Label()
        Me.Label27 = New Label()
        Me.ButtonUpdatePatientInfo = New Button()
        Me.TextBoxCabin = New TextBox()
        Me.Label12 = New Label()
        Me.TextBoxSearchValue = New TextBox()
        Me.Label6 = New Label()
        Me.DataGridViewRegistrationRefund = New DataGridView()
        Me.RefundDate = New AlnoLia.CalendarColumn()
        Me.RefundServiceType = New DataGridViewTextBoxColumn()
        Me.RefundAmount = New DataGridViewTextBoxColumn()
        Me.RefundBy = New DataGridViewTextBoxColumn()
        Me.RefundNote = New DataGridViewTextBoxColumn()
        Me.Amount = New DataGridViewTextBoxColumn()
        Me.AppointmentTime = New DataGridViewTextBoxColumn()
        Me.AppointmentDate = New DataGridViewTextBoxColumn()
        Me.Label25 = New Label()
        Me.CheckBoxAutometicPrint = New CheckBox()
        Me.ButtonSearch = New Button()
        Me.PictureBoxTrackNumberBarcode = New PictureBox()
        Me.Label18 = New Label()
        Me.TextBoxInvoiceAmount = New TextBox()
        Me.Label16 = New Label()
        Me.GroupBox1 = New GroupBox()
        Me.Label30 = New Label()
        Me.TextBoxBed = New TextBox()
        Me.Label29 = New Label()
        Me.TextBoxWard = New TextBox()
        Me.ComboBoxSex = New ComboBox()
        Me.ComboBoxPatientAgeDay = New ComboBox()
        Me.ComboBoxPatientAgeMonth = New ComboBox()
        Me.Label14 = New Label()
        Me.ComboBoxPatientAgeYear = New ComboBox()
        Me.Label26 = New Label()
        Me.PictureBoxPatient = New PictureBox()
        Me.DateTimePickerTrackDate = New DateTimePicker()
        Me.Label8 = New Label()
        Me.Label21 = New Label()
        Me.TextBoxMobile = New TextBox()
        Me.TextBoxPatientCity = New TextBox()
        Me.Label5 = New Label()
        Me.Label1 = New Label()
        Me.TextBoxPatientId = New TextBox()
        Me.TextBoxPatientAddress = New TextBox()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.TextBoxPatientName = New TextBox()
        Me.TextBoxAmountPaid = New TextBox()
        Me.Label2 = New Label()
        Me.TextBoxTrackNumber = New TextBox()
        Me.Label15 = New Label()
        Me.TextBoxDiscountAmount = New TextBox()
        Me.Label11 = New Label()
        Me.ButtonPrint = New Button()
        Me.Label17 = New Label()
        Me.GroupBoxSearch = New GroupBox()
        Me.Label13 = New Label()
        Me.Description = New DataGridViewTextBoxColumn()
        Me.TextBoxClaimAmount = New TextBox()
        Me.Label10 = New Label()
        Me.TextBoxAmountDue = New TextBox()
        Me.Label9 = New Label()
        Me.DataGridView1 = New DataGridView()
        Me.JobType = New DataGridViewTextBoxColumn()
        Me.ButtonSave = New Button()
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.TextBoxServiceTypeAmount = New TextBox()
        Me.CheckBoxDoubleReceipt = New CheckBox()
        Me.Label7 = New Label()
        Me.TextBoxMaxDiscountLimit = New TextBox()
        Me.Label19 = New Label()
        Me.TextBoxDiscountPercent = New TextBox()
        Me.DataGridView2 = New DataGridView()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.LabelDue = New Label()
        Me.PaymentOn = New CalendarColumn()
        Me.PaymentTime = New DataGridViewTextBoxColumn()
        Me.PaymentAmount = New DataGridViewTextBoxColumn()
        Me.EntryBy = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.CheckBoxHideReferby = New CheckBox()
        Me.CheckBoxPad = New CheckBox()
        Me.CheckBoxPOSPrint = New CheckBox()
        Me.CheckBoxGovtFormat = New CheckBox()
        Me.LabelHealthCard = New Label()
        Me.LabelCareOf = New Label()
        Me.TextBoxCareOf = New TextBox()
        Me.TextBoxNote = New TextBox()
        Me.Label23 = New Label()
        Me.DataGridViewRegistrationPayment = New DataGridView()
        Me.Label22 = New Label()
        Me.Label24 = New Label()
        Me.CheckBoxReportDelivery = New CheckBox()
        Me.DateTimePickerReportDeliveryTime = New DateTimePicker()
        Me.DateTimePickerReportDeliveryDate = New DateTimePicker()
        Me.TextBoxRoomNumber = New TextBox()
        Me.Label28 = New Label()
        Me.DataGridViewClaims = New DataGridView()
        Me.ClaimDate = New CalendarColumn()
        Me.ClaimServiceType = New DataGridViewTextBoxColumn()
        Me.ClaimAmount = New DataGridViewTextBoxColumn()
        Me.ClaimNote = New DataGridViewTextBoxColumn()
        Me.ServiceType = New DataGridViewTextBoxColumn()
        Me.ServiceQuantity = New DataGridViewTextBoxColumn()
        Me.Bill = New DataGridViewTextBoxColumn()
        Me.PreviousDiscount = New DataGridViewTextBoxColumn()
        Me.Discount = New DataGridViewTextBoxColumn()
        Me.Paid = New DataGridViewTextBoxColumn()
        Me.DuePayment = New DataGridViewTextBoxColumn()
        Me.Claim = New DataGridViewTextBoxColumn()
        Me.DiscountPercentLimit = New DataGridViewTextBoxColumn()
        Me.GivenDiscountPercent = New DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ButtonDeleteClaim.Name = "ButtonDeleteClaim"
        Me.ButtonDeleteClaim.Text = "Delete Claim"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteClaim)
        Me.TextBoxRefundAmount.Name = "TextBoxRefundAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRefundAmount)
        Me.DateTimePickerRefundDate.Name = "DateTimePickerRefundDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRefundDate)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.DataGridViewRegistrationRefund.Name = "DataGridViewRegistrationRefund"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewRegistrationRefund)
        Me.RefundDate.Name = "RefundDate"
        Me.RefundDate.HeaderText = "Refund Date"
        Me.DataGridViewRegistrationRefund.Columns.Add(Me.RefundDate)
        Me.RefundServiceType.Name = "RefundServiceType"
        Me.RefundServiceType.HeaderText = "Refund Service Type"
        Me.DataGridViewRegistrationRefund.Columns.Add(Me.RefundServiceType)
        Me.RefundAmount.Name = "RefundAmount"
        Me.RefundAmount.HeaderText = "Refund Amount"
        Me.DataGridViewRegistrationRefund.Columns.Add(Me.RefundAmount)
        Me.RefundBy.Name = "RefundBy"
        Me.RefundBy.HeaderText = "Refund By"
        Me.DataGridViewRegistrationRefund.Columns.Add(Me.RefundBy)
        Me.RefundNote.Name = "RefundNote"
        Me.RefundNote.HeaderText = "Refund Note"
        Me.DataGridViewRegistrationRefund.Columns.Add(Me.RefundNote)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridView1.Columns.Add(Me.Amount)
        Me.AppointmentTime.Name = "AppointmentTime"
        Me.AppointmentTime.HeaderText = "Appointment Time"
        Me.DataGridView1.Columns.Add(Me.AppointmentTime)
        Me.AppointmentDate.Name = "AppointmentDate"
        Me.AppointmentDate.HeaderText = "Appointment Date"
        Me.DataGridView1.Columns.Add(Me.AppointmentDate)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.CheckBoxAutometicPrint.Name = "CheckBoxAutometicPrint"
        Me.CheckBoxAutometicPrint.Text = "Autometic Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutometicPrint)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxInvoiceAmount.Name = "TextBoxInvoiceAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxInvoiceAmount)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBed)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.PictureBoxPatient.Name = "PictureBoxPatient"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPatient)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.TextBoxPatientCity.Name = "TextBoxPatientCity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientCity)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.TextBoxAmountPaid.Name = "TextBoxAmountPaid"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmountPaid)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountAmount)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Text = "Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrint)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Description.Name = "Description"
        Me.Description.HeaderText = "Description"
        Me.DataGridView1.Columns.Add(Me.Description)
        Me.TextBoxClaimAmount.Name = "TextBoxClaimAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxClaimAmount)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.TextBoxAmountDue.Name = "TextBoxAmountDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmountDue)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.JobType.Name = "JobType"
        Me.JobType.HeaderText = "Job Type"
        Me.DataGridView1.Columns.Add(Me.JobType)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.TextBoxServiceTypeAmount.Name = "TextBoxServiceTypeAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceTypeAmount)
        Me.CheckBoxDoubleReceipt.Name = "CheckBoxDoubleReceipt"
        Me.CheckBoxDoubleReceipt.Text = "Double Receipt"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleReceipt)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxMaxDiscountLimit.Name = "TextBoxMaxDiscountLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMaxDiscountLimit)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxDiscountPercent.Name = "TextBoxDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPercent)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.LabelDue.Name = "LabelDue"
        Me.LabelDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDue)
        Me.PaymentOn.Name = "PaymentOn"
        Me.PaymentOn.HeaderText = "Payment On"
        Me.DataGridViewRegistrationPayment.Columns.Add(Me.PaymentOn)
        Me.PaymentTime.Name = "PaymentTime"
        Me.PaymentTime.HeaderText = "Payment Time"
        Me.DataGridViewRegistrationPayment.Columns.Add(Me.PaymentTime)
        Me.PaymentAmount.Name = "PaymentAmount"
        Me.PaymentAmount.HeaderText = "Payment Amount"
        Me.DataGridViewRegistrationPayment.Columns.Add(Me.PaymentAmount)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridViewRegistrationPayment.Columns.Add(Me.EntryBy)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"

        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.CheckBoxHideReferby.Name = "CheckBoxHideReferby"
        Me.CheckBoxHideReferby.Text = "Hide Referby"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHideReferby)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.Text = "POSPrint"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPOSPrint)
        Me.CheckBoxGovtFormat.Name = "CheckBoxGovtFormat"
        Me.CheckBoxGovtFormat.Text = "Govt Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxGovtFormat)
        Me.LabelHealthCard.Name = "LabelHealthCard"
        Me.LabelHealthCard.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelHealthCard)
        Me.LabelCareOf.Name = "LabelCareOf"
        Me.LabelCareOf.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCareOf)
        Me.TextBoxCareOf.Name = "TextBoxCareOf"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCareOf)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNote)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.DataGridViewRegistrationPayment.Name = "DataGridViewRegistrationPayment"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewRegistrationPayment)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.CheckBoxReportDelivery.Name = "CheckBoxReportDelivery"
        Me.CheckBoxReportDelivery.Text = "Report Delivery"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportDelivery)
        Me.DateTimePickerReportDeliveryTime.Name = "DateTimePickerReportDeliveryTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryTime)
        Me.DateTimePickerReportDeliveryDate.Name = "DateTimePickerReportDeliveryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDeliveryDate)
        Me.TextBoxRoomNumber.Name = "TextBoxRoomNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRoomNumber)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.DataGridViewClaims.Name = "DataGridViewClaims"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewClaims)
        Me.ClaimDate.Name = "ClaimDate"
        Me.ClaimDate.HeaderText = "Claim Date"
        Me.DataGridViewClaims.Columns.Add(Me.ClaimDate)
        Me.ClaimServiceType.Name = "ClaimServiceType"
        Me.ClaimServiceType.HeaderText = "Claim Service Type"
        Me.DataGridViewClaims.Columns.Add(Me.ClaimServiceType)
        Me.ClaimAmount.Name = "ClaimAmount"
        Me.ClaimAmount.HeaderText = "Claim Amount"
        Me.DataGridViewClaims.Columns.Add(Me.ClaimAmount)
        Me.ClaimNote.Name = "ClaimNote"
        Me.ClaimNote.HeaderText = "Claim Note"
        Me.DataGridViewClaims.Columns.Add(Me.ClaimNote)
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.DataGridView2.Columns.Add(Me.ServiceType)
        Me.ServiceQuantity.Name = "ServiceQuantity"
        Me.ServiceQuantity.HeaderText = "Service Quantity"
        Me.DataGridView2.Columns.Add(Me.ServiceQuantity)
        Me.Bill.Name = "Bill"
        Me.Bill.HeaderText = "Bill"
        Me.DataGridView2.Columns.Add(Me.Bill)
        Me.PreviousDiscount.Name = "PreviousDiscount"
        Me.PreviousDiscount.HeaderText = "Previous Discount"
        Me.DataGridView2.Columns.Add(Me.PreviousDiscount)
        Me.Discount.Name = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.DataGridView2.Columns.Add(Me.Discount)
        Me.Paid.Name = "Paid"
        Me.Paid.HeaderText = "Paid"
        Me.DataGridView2.Columns.Add(Me.Paid)
        Me.DuePayment.Name = "DuePayment"
        Me.DuePayment.HeaderText = "Due Payment"
        Me.DataGridView2.Columns.Add(Me.DuePayment)
        Me.Claim.Name = "Claim"
        Me.Claim.HeaderText = "Claim"
        Me.DataGridView2.Columns.Add(Me.Claim)
        Me.DiscountPercentLimit.Name = "DiscountPercentLimit"
        Me.DiscountPercentLimit.HeaderText = "Discount Percent Limit"
        Me.DataGridView2.Columns.Add(Me.DiscountPercentLimit)
        Me.GivenDiscountPercent.Name = "GivenDiscountPercent"
        Me.GivenDiscountPercent.HeaderText = "Given Discount Percent"
        Me.DataGridView2.Columns.Add(Me.GivenDiscountPercent)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_Claims"
        Me.Text = "Claims"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
