Partial Class PMS_EditAppointment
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

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxPatientCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalRegistrationCharge = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxJobType = New System.Windows.Forms.ComboBox()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.DateTimePickerTrackDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxDescription = New System.Windows.Forms.ComboBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.TextBoxSex = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.DateTimePickerAppointment = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonNewRefferedBy = New System.Windows.Forms.Button()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonNewPatient = New System.Windows.Forms.Button()
        Me.DateTimePickerAppointTime = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxAmount = New System.Windows.Forms.TextBox()
        Me.LabelTestDays = New System.Windows.Forms.Label()
        Me.LabelMaxTestPerDay = New System.Windows.Forms.Label()
        Me.ListBoxTestDescription = New System.Windows.Forms.ListBox()
        Me.ButtonAddNew = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxLastTrackNumber = New System.Windows.Forms.TextBox()
        Me.PictureBoxLastEntryTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.ComboBoxDoctorStatus = New System.Windows.Forms.ComboBox()
        Me.CheckBoxShowRegistration = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.CheckBoxHealhCardValid = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCareOf = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.TextBoxDetailRemarks = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheckBoxReportDelivery = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerReportDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReportDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxRoomNumber = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxChangeAmount = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxReceivedAmount = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelCompany = New System.Windows.Forms.Label()
        Me.PictureBoxCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.CheckBoxMoneyReceiptPrint = New System.Windows.Forms.CheckBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxAdvance = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientAge = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxCareOfCode = New System.Windows.Forms.TextBox()
        Me.CheckBoxRFBoth = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerPaymentTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBoxHideReferby = New System.Windows.Forms.CheckBox()
        Me.ButtonChangeCareOf = New System.Windows.Forms.Button()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoIncludeSupportingItem = New System.Windows.Forms.CheckBox()
        Me.ServiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Payment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxMarketingByCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxMarketingBy = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ButtonChangeMarketing = New System.Windows.Forms.Button()
        Me.ButtonChangeReportDeliveryTime = New System.Windows.Forms.Button()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBoxB2BOrganization = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.ButtonChangeDepartment = New System.Windows.Forms.Button()
        Me.ComboBoxPatientType = New ComboBox()
        Me.ButtonUpdatePatientType = New Button()
        Me.Label39 = New Label()
        Me.Label40 = New Label()
        Me.Label45 = New Label()
        Me.ComboBoxPaymentType = New ComboBox()
        Me.Label47 = New Label()
        Me.Label41 = New Label()
        Me.TextBoxPaymentDetails = New TextBox()
        Me.TextBoxTransactionID = New TextBox()
        Me.Jobtype = New DataGridViewTextBoxColumn()
        Me.Description = New DataGridViewTextBoxColumn()
        Me.ServiceType1 = New DataGridViewTextBoxColumn()
        Me.Amount = New DataGridViewTextBoxColumn()
        Me.ItemDiscountAmount = New DataGridViewTextBoxColumn()
        Me.AppointmentDate = New CalendarColumn()
        Me.AppointmentTime = New DataGridViewTextBoxColumn()
        Me.ServiceCode = New DataGridViewTextBoxColumn()
        Me.SupportingItemParent = New DataGridViewTextBoxColumn()
        Me.ButtonVoid = New Button()
        Me.ButtonShowReceipt = New Button()
        Me.Label42 = New Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxPatientCity.Name = "TextBoxPatientCity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientCity)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.TextBoxTotalRegistrationCharge.Name = "TextBoxTotalRegistrationCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalRegistrationCharge)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.ComboBoxJobType.Name = "ComboBoxJobType"
        Me.ComboBoxJobType.Items.AddRange(New Object() {"Test", "Consultency"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxJobType)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Text = "Add"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdd)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.ComboBoxDescription.Name = "ComboBoxDescription"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDescription)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.TextBoxSex.Name = "TextBoxSex"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSex)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.DateTimePickerAppointment.Name = "DateTimePickerAppointment"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointment)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.ButtonNewRefferedBy.Name = "ButtonNewRefferedBy"
        Me.ButtonNewRefferedBy.Text = "New Reffered By"
        Me.LayoutPanel.Controls.Add(Me.ButtonNewRefferedBy)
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
        Me.TextBoxAmount.Name = "TextBoxAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAmount)
        Me.LabelTestDays.Name = "LabelTestDays"
        Me.LabelTestDays.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTestDays)
        Me.LabelMaxTestPerDay.Name = "LabelMaxTestPerDay"
        Me.LabelMaxTestPerDay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMaxTestPerDay)
        Me.ListBoxTestDescription.Name = "ListBoxTestDescription"
        Me.LayoutPanel.Controls.Add(Me.ListBoxTestDescription)
        Me.ButtonAddNew.Name = "ButtonAddNew"
        Me.ButtonAddNew.Text = "Add New"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNew)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRefferedBy)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxLastTrackNumber.Name = "TextBoxLastTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLastTrackNumber)
        Me.PictureBoxLastEntryTrackNumberBarcode.Name = "PictureBoxLastEntryTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxLastEntryTrackNumberBarcode)
        Me.ComboBoxDoctorStatus.Name = "ComboBoxDoctorStatus"
        Me.ComboBoxDoctorStatus.Items.AddRange(New Object() {"Internal", "External"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDoctorStatus)
        Me.CheckBoxShowRegistration.Name = "CheckBoxShowRegistration"
        Me.CheckBoxShowRegistration.Text = "Show Registration"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowRegistration)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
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
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHealthCard)
        Me.CheckBoxHealhCardValid.Name = "CheckBoxHealhCardValid"
        Me.CheckBoxHealhCardValid.Text = "Healh Card Valid"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHealhCardValid)
        Me.ComboBoxCareOf.Name = "ComboBoxCareOf"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCareOf)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.TextBoxDetailRemarks.Name = "TextBoxDetailRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDetailRemarks)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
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
        Me.PictureBox1.Name = "PictureBox1"
        Me.LayoutPanel.Controls.Add(Me.PictureBox1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.LayoutPanel.Controls.Add(Me.PictureBox2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.LayoutPanel.Controls.Add(Me.PictureBox3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.LayoutPanel.Controls.Add(Me.PictureBox4)
        Me.LabelCompany.Name = "LabelCompany"
        Me.LabelCompany.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCompany)
        Me.PictureBoxCompanyLogo.Name = "PictureBoxCompanyLogo"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxCompanyLogo)
        Me.CheckBoxMoneyReceiptPrint.Name = "CheckBoxMoneyReceiptPrint"
        Me.CheckBoxMoneyReceiptPrint.Text = "Money Receipt Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMoneyReceiptPrint)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxAdvance.Name = "TextBoxAdvance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdvance)
        Me.TextBoxPatientAge.Name = "TextBoxPatientAge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAge)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxCareOfCode.Name = "TextBoxCareOfCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCareOfCode)
        Me.CheckBoxRFBoth.Name = "CheckBoxRFBoth"
        Me.CheckBoxRFBoth.Text = "RFBoth"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRFBoth)
        Me.DateTimePickerPaymentTime.Name = "DateTimePickerPaymentTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPaymentTime)
        Me.DateTimePickerPaymentDate.Name = "DateTimePickerPaymentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPaymentDate)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.CheckBoxHideReferby.Name = "CheckBoxHideReferby"
        Me.CheckBoxHideReferby.Text = "Hide Referby"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHideReferby)
        Me.ButtonChangeCareOf.Name = "ButtonChangeCareOf"
        Me.ButtonChangeCareOf.Text = "Change Care Of"
        Me.LayoutPanel.Controls.Add(Me.ButtonChangeCareOf)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Items.AddRange(New Object() {"M", "F", "O"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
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
        Me.CheckBoxAutoIncludeSupportingItem.Name = "CheckBoxAutoIncludeSupportingItem"
        Me.CheckBoxAutoIncludeSupportingItem.Text = "Auto Include Supporting Item"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoIncludeSupportingItem)
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.DataGridView1.Columns.Add(Me.ServiceType)
        Me.ServiceQuantity.Name = "ServiceQuantity"
        Me.ServiceQuantity.HeaderText = "Service Quantity"
        Me.DataGridView1.Columns.Add(Me.ServiceQuantity)
        Me.Bill.Name = "Bill"
        Me.Bill.HeaderText = "Bill"
        Me.DataGridView1.Columns.Add(Me.Bill)
        Me.Discount.Name = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.DataGridView1.Columns.Add(Me.Discount)
        Me.Payment.Name = "Payment"
        Me.Payment.HeaderText = "Payment"
        Me.DataGridView1.Columns.Add(Me.Payment)
        Me.TextBoxMarketingByCode.Name = "TextBoxMarketingByCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMarketingByCode)
        Me.ComboBoxMarketingBy.Name = "ComboBoxMarketingBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMarketingBy)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.ButtonChangeMarketing.Name = "ButtonChangeMarketing"
        Me.ButtonChangeMarketing.Text = "Change Marketing"
        Me.LayoutPanel.Controls.Add(Me.ButtonChangeMarketing)
        Me.ButtonChangeReportDeliveryTime.Name = "ButtonChangeReportDeliveryTime"
        Me.ButtonChangeReportDeliveryTime.Text = "Change Report Delivery Time"
        Me.LayoutPanel.Controls.Add(Me.ButtonChangeReportDeliveryTime)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.ComboBoxB2BOrganization.Name = "ComboBoxB2BOrganization"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxB2BOrganization)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.ButtonChangeDepartment.Name = "ButtonChangeDepartment"
        Me.ButtonChangeDepartment.Text = "Change Department"
        Me.LayoutPanel.Controls.Add(Me.ButtonChangeDepartment)
        Me.ComboBoxPatientType.Name = "ComboBoxPatientType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientType)
        Me.ButtonUpdatePatientType.Name = "ButtonUpdatePatientType"
        Me.ButtonUpdatePatientType.Text = "Update Patient Type"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientType)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPaymentType)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentDetails)
        Me.TextBoxTransactionID.Name = "TextBoxTransactionID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransactionID)
        Me.Jobtype.Name = "Jobtype"
        Me.Jobtype.HeaderText = "Jobtype"
        Me.DataGridView2.Columns.Add(Me.Jobtype)
        Me.Description.Name = "Description"
        Me.Description.HeaderText = "Description"
        Me.DataGridView2.Columns.Add(Me.Description)
        Me.ServiceType1.Name = "ServiceType1"
        Me.ServiceType1.HeaderText = "Service Type1"
        Me.DataGridView2.Columns.Add(Me.ServiceType1)
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.DataGridView2.Columns.Add(Me.Amount)
        Me.ItemDiscountAmount.Name = "ItemDiscountAmount"
        Me.ItemDiscountAmount.HeaderText = "Item Discount Amount"
        Me.DataGridView2.Columns.Add(Me.ItemDiscountAmount)
        Me.AppointmentDate.Name = "AppointmentDate"
        Me.AppointmentDate.HeaderText = "Appointment Date"
        Me.DataGridView2.Columns.Add(Me.AppointmentDate)
        Me.AppointmentTime.Name = "AppointmentTime"
        Me.AppointmentTime.HeaderText = "Appointment Time"
        Me.DataGridView2.Columns.Add(Me.AppointmentTime)
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.DataGridView2.Columns.Add(Me.ServiceCode)
        Me.SupportingItemParent.Name = "SupportingItemParent"
        Me.SupportingItemParent.HeaderText = "Supporting Item Parent"
        Me.DataGridView2.Columns.Add(Me.SupportingItemParent)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Text = "Void"
        Me.LayoutPanel.Controls.Add(Me.ButtonVoid)
        Me.ButtonShowReceipt.Name = "ButtonShowReceipt"
        Me.ButtonShowReceipt.Text = "Show Receipt"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowReceipt)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_EditAppointment"
        Me.Text = "Edit Appointment"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
