Partial Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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


    Private AccommodationTotalCost As Double = 0
    Private col As Integer = 0
    Private previousAdmission As Double = 0
    Private previousOPD As Double = 0
    Private trackDate As Date = Now
    Private formStatus As Integer = 0
    Public oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptDBL As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptAdvanceReceipt As New CrystalDecisions.CrystalReports.Engine.ReportDocument



    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPayment = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxCurrentDue = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelCurrentDue = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxPatientCity = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxDue = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPaid = New System.Windows.Forms.TextBox()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TextBoxCharge = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxAccommodationFrom = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxAccommodationNumber = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxSex = New ComboBox()
        Me.ComboBoxPatientAgeDay = New ComboBox()
        Me.ComboBoxPatientAgeMonth = New ComboBox()
        Me.ComboBoxPatientAgeYear = New ComboBox()
        Me.ButtonUpdatePatientInfo = New Button()
        Me.Label28 = New Label()
        Me.TextBoxCabin = New TextBox()
        Me.Label30 = New Label()
        Me.TextBoxBed = New TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonDiagnosticBillPay = New System.Windows.Forms.Button()
        Me.ButtonDiagnosticServiceAdd = New System.Windows.Forms.Button()
        Me.LabelDiagnosticDue = New System.Windows.Forms.Label()
        Me.LabelDiagnosticBill = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CheckBoxDoubleReceipt = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxBill = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxTotalDiscount = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxTotalCharge = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxTotalPaid = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPaymentReturnRecord = New System.Windows.Forms.Button()
        Me.ButtonReturnPayment = New System.Windows.Forms.Button()
        Me.TextBoxReturnFor = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ButtonAdvanceReceive = New System.Windows.Forms.Button()
        Me.TextBoxAdvance = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelAdvance = New System.Windows.Forms.Label()
        Me.ButtonAdvanceReceivePrint = New System.Windows.Forms.Button()
        Me.CheckBoxAutoPrintIPDPayment = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxShowBill = New System.Windows.Forms.CheckBox()
        Me.ButtonAdvanceReceipt = New System.Windows.Forms.Button()
        Me.TextBoxCurrentTotalReturn = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxReturn = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxTotalReturn = New TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ButtonReturnReceipt = New System.Windows.Forms.Button()
        Me.TextBoxTotalServiceCharge = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TrackNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAccommodationFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Room = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RoomNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillDiscount = New DataGridViewTextBoxColumn()
        Me.BillServiceCharge = New DataGridViewTextBoxColumn()
        Me.Bill = New DataGridViewTextBoxColumn()
        Me.BillReturn = New DataGridViewTextBoxColumn()
        Me.BillPaid = New DataGridViewTextBoxColumn()
        Me.BillDue = New DataGridViewTextBoxColumn()
        Me.BillPayment = New DataGridViewTextBoxColumn()
        Me.TextBoxServiceCharge = New TextBox()
        Me.Label44 = New Label()
        Me.ComboBoxPaymentType = New ComboBox()
        Me.TextBoxPaymentDetails = New TextBox()
        Me.Label45 = New Label()
        Me.ComboBoxReturnPaymentType = New ComboBox()
        Me.TextBoxReturnPaymentDetails = New TextBox()
        Me.Label46 = New Label()
        Me.TextBoxTransactionID = New TextBox()
        Me.Label47 = New Label()
        Me.Label48 = New Label()
        Me.Label49 = New Label()
        Me.TextBoxReturnTransactionID = New TextBox()
        Me.ButtonPaymentRecords = New Button()
        Me.DataGridView3 = New DataGridView()
        Me.DTPPaymentDateTo = New DateTimePicker()
        Me.Label51 = New Label()
        Me.DTPPaymentDateFrom = New DateTimePicker()
        Me.Label52 = New Label()
        Me.DataGridViewTextBoxColumn28 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New DataGridViewTextBoxColumn()
        Me.ChargeItem = New DataGridViewTextBoxColumn()
        Me.ChargeDiscount = New DataGridViewTextBoxColumn()
        Me.ItemServiceCharge = New DataGridViewTextBoxColumn()
        Me.ItemBill = New DataGridViewTextBoxColumn()
        Me.PaidAmount = New DataGridViewTextBoxColumn()
        Me.Returned = New DataGridViewTextBoxColumn()
        Me.NetPay = New DataGridViewTextBoxColumn()
        Me.CurrentReturn = New DataGridViewTextBoxColumn()
        Me.GroupBoxSearch = New GroupBox()
        Me.TextBoxSearchValue = New TextBox()
        Me.dgvTrackNumber = New DataGridViewTextBoxColumn()
        Me.PatientName = New DataGridViewTextBoxColumn()
        Me.dgvEntryOn = New DataGridViewTextBoxColumn()
        Me.dgvEntryBy = New DataGridViewTextBoxColumn()
        Me.dgvTotalPayment = New DataGridViewTextBoxColumn()
        Me.dgvNote = New DataGridViewTextBoxColumn()
        Me.dgvPaymentType = New DataGridViewTextBoxColumn()
        Me.dgvPaymentDetails = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxPayment.Name = "TextBoxPayment"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPayment)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.TextBoxCurrentDue.Name = "TextBoxCurrentDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCurrentDue)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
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
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.LabelCurrentDue.Name = "LabelCurrentDue"
        Me.LabelCurrentDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCurrentDue)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxPatientCity.Name = "TextBoxPatientCity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientCity)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.TextBoxDue.Name = "TextBoxDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDue)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxPaid.Name = "TextBoxPaid"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaid)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Text = "Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrint)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.TextBoxCharge.Name = "TextBoxCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCharge)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscount)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ComboBoxAccommodationFrom.Name = "ComboBoxAccommodationFrom"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAccommodationFrom)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxAccommodationNumber.Name = "TextBoxAccommodationNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccommodationNumber)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNote)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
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
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.ButtonDiagnosticBillPay.Name = "ButtonDiagnosticBillPay"
        Me.ButtonDiagnosticBillPay.Text = "Diagnostic Bill Pay"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosticBillPay)
        Me.ButtonDiagnosticServiceAdd.Name = "ButtonDiagnosticServiceAdd"
        Me.ButtonDiagnosticServiceAdd.Text = "Diagnostic Service Add"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosticServiceAdd)
        Me.LabelDiagnosticDue.Name = "LabelDiagnosticDue"
        Me.LabelDiagnosticDue.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDiagnosticDue)
        Me.LabelDiagnosticBill.Name = "LabelDiagnosticBill"
        Me.LabelDiagnosticBill.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDiagnosticBill)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.CheckBoxDoubleReceipt.Name = "CheckBoxDoubleReceipt"
        Me.CheckBoxDoubleReceipt.Text = "Double Receipt"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleReceipt)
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
        Me.TextBoxBill.Name = "TextBoxBill"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBill)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.TextBoxTotalBill.Name = "TextBoxTotalBill"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalBill)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxTotalDiscount.Name = "TextBoxTotalDiscount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDiscount)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxTotalCharge.Name = "TextBoxTotalCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalCharge)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxTotalPaid.Name = "TextBoxTotalPaid"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalPaid)
        Me.TextBoxTotalDue.Name = "TextBoxTotalDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDue)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.ButtonPaymentReturnRecord.Name = "ButtonPaymentReturnRecord"
        Me.ButtonPaymentReturnRecord.Text = "Payment Return Record"
        Me.LayoutPanel.Controls.Add(Me.ButtonPaymentReturnRecord)
        Me.ButtonReturnPayment.Name = "ButtonReturnPayment"
        Me.ButtonReturnPayment.Text = "Return Payment"
        Me.LayoutPanel.Controls.Add(Me.ButtonReturnPayment)
        Me.TextBoxReturnFor.Name = "TextBoxReturnFor"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnFor)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.ButtonAdvanceReceive.Name = "ButtonAdvanceReceive"
        Me.ButtonAdvanceReceive.Text = "Advance Receive"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdvanceReceive)
        Me.TextBoxAdvance.Name = "TextBoxAdvance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdvance)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.LabelAdvance.Name = "LabelAdvance"
        Me.LabelAdvance.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAdvance)
        Me.ButtonAdvanceReceivePrint.Name = "ButtonAdvanceReceivePrint"
        Me.ButtonAdvanceReceivePrint.Text = "Advance Receive Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdvanceReceivePrint)
        Me.CheckBoxAutoPrintIPDPayment.Name = "CheckBoxAutoPrintIPDPayment"
        Me.CheckBoxAutoPrintIPDPayment.Text = "Auto Print IPDPayment"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoPrintIPDPayment)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.CheckBoxShowBill.Name = "CheckBoxShowBill"
        Me.CheckBoxShowBill.Text = "Show Bill"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowBill)
        Me.ButtonAdvanceReceipt.Name = "ButtonAdvanceReceipt"
        Me.ButtonAdvanceReceipt.Text = "Advance Receipt"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdvanceReceipt)
        Me.TextBoxCurrentTotalReturn.Name = "TextBoxCurrentTotalReturn"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCurrentTotalReturn)
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.TextBoxReturn.Name = "TextBoxReturn"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturn)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.TextBoxTotalReturn.Name = "TextBoxTotalReturn"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalReturn)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.ButtonReturnReceipt.Name = "ButtonReturnReceipt"
        Me.ButtonReturnReceipt.Text = "Return Receipt"
        Me.LayoutPanel.Controls.Add(Me.ButtonReturnReceipt)
        Me.TextBoxTotalServiceCharge.Name = "TextBoxTotalServiceCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalServiceCharge)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.TrackNo.Name = "TrackNo"
        Me.TrackNo.HeaderText = "Track No"
        Me.DataGridView2.Columns.Add(Me.TrackNo)
        Me.PatientAccommodationFrom.Name = "PatientAccommodationFrom"
        Me.PatientAccommodationFrom.HeaderText = "Patient Accommodation From"
        Me.DataGridView2.Columns.Add(Me.PatientAccommodationFrom)
        Me.Room.Name = "Room"
        Me.Room.HeaderText = "Room"
        Me.DataGridView2.Columns.Add(Me.Room)
        Me.RoomNumber.Name = "RoomNumber"
        Me.RoomNumber.HeaderText = "Room Number"
        Me.DataGridView2.Columns.Add(Me.RoomNumber)
        Me.OtherItems.Name = "OtherItems"
        Me.OtherItems.HeaderText = "Other Items"
        Me.DataGridView2.Columns.Add(Me.OtherItems)
        Me.ChargeType.Name = "ChargeType"
        Me.ChargeType.HeaderText = "Charge Type"
        Me.DataGridView2.Columns.Add(Me.ChargeType)
        Me.ChargeNote.Name = "ChargeNote"
        Me.ChargeNote.HeaderText = "Charge Note"
        Me.DataGridView2.Columns.Add(Me.ChargeNote)
        Me.BillDiscount.Name = "BillDiscount"
        Me.BillDiscount.HeaderText = "Bill Discount"
        Me.DataGridView2.Columns.Add(Me.BillDiscount)
        Me.BillServiceCharge.Name = "BillServiceCharge"
        Me.BillServiceCharge.HeaderText = "Bill Service Charge"
        Me.DataGridView2.Columns.Add(Me.BillServiceCharge)
        Me.Bill.Name = "Bill"
        Me.Bill.HeaderText = "Bill"
        Me.DataGridView2.Columns.Add(Me.Bill)
        Me.BillReturn.Name = "BillReturn"
        Me.BillReturn.HeaderText = "Bill Return"
        Me.DataGridView2.Columns.Add(Me.BillReturn)
        Me.BillPaid.Name = "BillPaid"
        Me.BillPaid.HeaderText = "Bill Paid"
        Me.DataGridView2.Columns.Add(Me.BillPaid)
        Me.BillDue.Name = "BillDue"
        Me.BillDue.HeaderText = "Bill Due"
        Me.DataGridView2.Columns.Add(Me.BillDue)
        Me.BillPayment.Name = "BillPayment"
        Me.BillPayment.HeaderText = "Bill Payment"
        Me.DataGridView2.Columns.Add(Me.BillPayment)
        Me.TextBoxServiceCharge.Name = "TextBoxServiceCharge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceCharge)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPaymentType)
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPaymentDetails)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.ComboBoxReturnPaymentType.Name = "ComboBoxReturnPaymentType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReturnPaymentType)
        Me.TextBoxReturnPaymentDetails.Name = "TextBoxReturnPaymentDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnPaymentDetails)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.TextBoxTransactionID.Name = "TextBoxTransactionID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransactionID)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.TextBoxReturnTransactionID.Name = "TextBoxReturnTransactionID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReturnTransactionID)
        Me.ButtonPaymentRecords.Name = "ButtonPaymentRecords"
        Me.ButtonPaymentRecords.Text = "Payment Records"
        Me.LayoutPanel.Controls.Add(Me.ButtonPaymentRecords)
        Me.DataGridView3.Name = "DataGridView3"
        Me.LayoutPanel.Controls.Add(Me.DataGridView3)
        Me.DTPPaymentDateTo.Name = "DTPPaymentDateTo"
        Me.LayoutPanel.Controls.Add(Me.DTPPaymentDateTo)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.DTPPaymentDateFrom.Name = "DTPPaymentDateFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPPaymentDateFrom)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label52)
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Data Grid View Text Box Column29"
        Me.ChargeItem.Name = "ChargeItem"
        Me.ChargeItem.HeaderText = "Charge Item"
        Me.DataGridView1.Columns.Add(Me.ChargeItem)
        Me.ChargeDiscount.Name = "ChargeDiscount"
        Me.ChargeDiscount.HeaderText = "Charge Discount"
        Me.DataGridView1.Columns.Add(Me.ChargeDiscount)
        Me.ItemServiceCharge.Name = "ItemServiceCharge"
        Me.ItemServiceCharge.HeaderText = "Item Service Charge"
        Me.DataGridView1.Columns.Add(Me.ItemServiceCharge)
        Me.ItemBill.Name = "ItemBill"
        Me.ItemBill.HeaderText = "Item Bill"
        Me.DataGridView1.Columns.Add(Me.ItemBill)
        Me.PaidAmount.Name = "PaidAmount"
        Me.PaidAmount.HeaderText = "Paid Amount"
        Me.DataGridView1.Columns.Add(Me.PaidAmount)
        Me.Returned.Name = "Returned"
        Me.Returned.HeaderText = "Returned"
        Me.DataGridView1.Columns.Add(Me.Returned)
        Me.NetPay.Name = "NetPay"
        Me.NetPay.HeaderText = "Net Pay"
        Me.DataGridView1.Columns.Add(Me.NetPay)
        Me.CurrentReturn.Name = "CurrentReturn"
        Me.CurrentReturn.HeaderText = "Current Return"
        Me.DataGridView1.Columns.Add(Me.CurrentReturn)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.dgvTrackNumber.Name = "dgvTrackNumber"
        Me.dgvTrackNumber.HeaderText = "dgv Track Number"
        Me.DataGridView3.Columns.Add(Me.dgvTrackNumber)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridView3.Columns.Add(Me.PatientName)
        Me.dgvEntryOn.Name = "dgvEntryOn"
        Me.dgvEntryOn.HeaderText = "dgv Entry On"
        Me.DataGridView3.Columns.Add(Me.dgvEntryOn)
        Me.dgvEntryBy.Name = "dgvEntryBy"
        Me.dgvEntryBy.HeaderText = "dgv Entry By"
        Me.DataGridView3.Columns.Add(Me.dgvEntryBy)
        Me.dgvTotalPayment.Name = "dgvTotalPayment"
        Me.dgvTotalPayment.HeaderText = "dgv Total Payment"
        Me.DataGridView3.Columns.Add(Me.dgvTotalPayment)
        Me.dgvNote.Name = "dgvNote"
        Me.dgvNote.HeaderText = "dgv Note"
        Me.DataGridView3.Columns.Add(Me.dgvNote)
        Me.dgvPaymentType.Name = "dgvPaymentType"
        Me.dgvPaymentType.HeaderText = "dgv Payment Type"
        Me.DataGridView3.Columns.Add(Me.dgvPaymentType)
        Me.dgvPaymentDetails.Name = "dgvPaymentDetails"
        Me.dgvPaymentDetails.HeaderText = "dgv Payment Details"
        Me.DataGridView3.Columns.Add(Me.dgvPaymentDetails)
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_AccommodationPayment"
        Me.Text = "Accommodation Payment"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
