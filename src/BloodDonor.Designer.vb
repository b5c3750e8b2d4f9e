Partial Class BloodDonor
    Inherits System.Windows.Forms.Form

    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCompany As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDOB As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSex As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPhone As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAddress As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxImage As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxHealthCardType As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxDonorBloodGroup As System.Windows.Forms.ComboBox
    Friend WithEvents CalendarColumn2 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDonorCareOf As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSpouse As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFather As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPoliceStation As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchByHealthCardNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSearchByDonorPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSearchByDonorName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSearchByDonorID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonDonorIDCard As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxDonorOccupation As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDonorEducation As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDonorReligion As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxDonorOtherAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelSelectImage As System.Windows.Forms.Label
    Friend WithEvents TextBoxDonorAddressLine1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDonorPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDonorPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDonorZipCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHealthCard As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CheckBoxCompany = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDOB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSex = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPhone = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAddress = New System.Windows.Forms.CheckBox()
        Me.CheckBoxImage = New System.Windows.Forms.CheckBox()
        Me.ComboBoxHealthCardType = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDonorBloodGroup = New System.Windows.Forms.ComboBox()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBoxDonorCareOf = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxSpouse = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxFather = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchByHealthCardNo = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByDonorPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByDonorName = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByDonorID = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonDonorIDCard = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDonorOccupation = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBoxDonorEducation = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxDonorReligion = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxDonorOtherAddress = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelSelectImage = New System.Windows.Forms.Label()
        Me.TextBoxDonorAddressLine1 = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxDonorPhone2 = New System.Windows.Forms.TextBox()
        Me.TextBoxDonorPhone1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDonorZipCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxDonorIDBarcode = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxDonorId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxDonorName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBoxCardValidity = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBloodGroup = New System.Windows.Forms.CheckBox()
        Me.ButtonDonorDonationRecords = New System.Windows.Forms.Button()
        Me.ComboBoxDonorAgeDay = New System.Windows.Forms.ComboBox()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.DateTimePickerHealthCardExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePickerHealtechCardIssueDate = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBoxHealthCardAllowed = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxDonorAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDonorAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.PictureBoxDefaultImage = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDonor = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoCode = New System.Windows.Forms.CheckBox()
        Me.DonorID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorAddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorZipCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorSubDistrict = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorPhone1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorPhone2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorReligion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorOtherAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorEducation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorOccupation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonorAddressLine2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HealthCardIssueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HealthCardExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CollectionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonateTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.CheckBoxCompany.Name = "CheckBoxCompany"
        Me.CheckBoxCompany.Text = "Company"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompany)
        Me.CheckBoxDOB.Name = "CheckBoxDOB"
        Me.CheckBoxDOB.Text = "DOB"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDOB)
        Me.CheckBoxSex.Name = "CheckBoxSex"
        Me.CheckBoxSex.Text = "Sex"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSex)
        Me.CheckBoxPhone.Name = "CheckBoxPhone"
        Me.CheckBoxPhone.Text = "Phone"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPhone)
        Me.CheckBoxAddress.Name = "CheckBoxAddress"
        Me.CheckBoxAddress.Text = "Address"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAddress)
        Me.CheckBoxImage.Name = "CheckBoxImage"
        Me.CheckBoxImage.Text = "Image"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxImage)
        Me.ComboBoxHealthCardType.Name = "ComboBoxHealthCardType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHealthCardType)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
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
        Me.ComboBoxDonorBloodGroup.Name = "ComboBoxDonorBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorBloodGroup)
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.ComboBoxDonorCareOf.Name = "ComboBoxDonorCareOf"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorCareOf)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxSpouse.Name = "TextBoxSpouse"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSpouse)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxFather.Name = "TextBoxFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFather)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.TextBoxSearchByHealthCardNo.Name = "TextBoxSearchByHealthCardNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByHealthCardNo)
        Me.TextBoxSearchByDonorPhone.Name = "TextBoxSearchByDonorPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByDonorPhone)
        Me.TextBoxSearchByDonorName.Name = "TextBoxSearchByDonorName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByDonorName)
        Me.TextBoxSearchByDonorID.Name = "TextBoxSearchByDonorID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByDonorID)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.ButtonDonorIDCard.Name = "ButtonDonorIDCard"
        Me.ButtonDonorIDCard.Text = "Donor IDCard"
        Me.LayoutPanel.Controls.Add(Me.ButtonDonorIDCard)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.ComboBoxDonorOccupation.Name = "ComboBoxDonorOccupation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorOccupation)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.ComboBoxDonorEducation.Name = "ComboBoxDonorEducation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorEducation)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.ComboBoxDonorReligion.Name = "ComboBoxDonorReligion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorReligion)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.TextBoxDonorOtherAddress.Name = "TextBoxDonorOtherAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorOtherAddress)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.LabelSelectImage.Name = "LabelSelectImage"
        Me.LabelSelectImage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectImage)
        Me.TextBoxDonorAddressLine1.Name = "TextBoxDonorAddressLine1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorAddressLine1)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Items.AddRange(New Object() {"", "Male", "Female", "Other"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxDonorPhone2.Name = "TextBoxDonorPhone2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorPhone2)
        Me.TextBoxDonorPhone1.Name = "TextBoxDonorPhone1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorPhone1)
        Me.TextBoxDonorZipCode.Name = "TextBoxDonorZipCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorZipCode)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHealthCard)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.PictureBoxDonorIDBarcode.Name = "PictureBoxDonorIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxDonorIDBarcode)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCountry)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxDonorId.Name = "TextBoxDonorId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorId)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxDonorName.Name = "TextBoxDonorName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDonorName)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Text = "Active"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxActive)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.CheckBoxCardValidity.Name = "CheckBoxCardValidity"
        Me.CheckBoxCardValidity.Text = "Card Validity"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCardValidity)
        Me.CheckBoxBloodGroup.Name = "CheckBoxBloodGroup"
        Me.CheckBoxBloodGroup.Text = "Blood Group"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBloodGroup)
        Me.ButtonDonorDonationRecords.Name = "ButtonDonorDonationRecords"
        Me.ButtonDonorDonationRecords.Text = "Donor Donation Records"
        Me.LayoutPanel.Controls.Add(Me.ButtonDonorDonationRecords)
        Me.ComboBoxDonorAgeDay.Name = "ComboBoxDonorAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorAgeDay)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelClear)
        Me.DateTimePickerHealthCardExpireDate.Name = "DateTimePickerHealthCardExpireDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerHealthCardExpireDate)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.DateTimePickerHealtechCardIssueDate.Name = "DateTimePickerHealtechCardIssueDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerHealtechCardIssueDate)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.ComboBoxHealthCardAllowed.Name = "ComboBoxHealthCardAllowed"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHealthCardAllowed)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.ComboBoxDonorAgeMonth.Name = "ComboBoxDonorAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorAgeMonth)
        Me.ComboBoxDonorAgeYear.Name = "ComboBoxDonorAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDonorAgeYear)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.PictureBoxDefaultImage.Name = "PictureBoxDefaultImage"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxDefaultImage)
        Me.PictureBoxDonor.Name = "PictureBoxDonor"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxDonor)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.CheckBoxAutoCode.Name = "CheckBoxAutoCode"
        Me.CheckBoxAutoCode.Text = "Auto Code"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoCode)
        Me.DonorID.Name = "DonorID"
        Me.DonorID.HeaderText = "Donor ID"
        Me.DataGridView1.Columns.Add(Me.DonorID)
        Me.DonorName.Name = "DonorName"
        Me.DonorName.HeaderText = "Donor Name"
        Me.DataGridView1.Columns.Add(Me.DonorName)
        Me.DonorAddressLine1.Name = "DonorAddressLine1"
        Me.DonorAddressLine1.HeaderText = "Donor Address Line1"
        Me.DonorCity.Name = "DonorCity"
        Me.DonorCity.HeaderText = "Donor City"
        Me.DonorZipCode.Name = "DonorZipCode"
        Me.DonorZipCode.HeaderText = "Donor Zip Code"
        Me.DonorSubDistrict.Name = "DonorSubDistrict"
        Me.DonorSubDistrict.HeaderText = "Donor Sub District"
        Me.DonorCountry.Name = "DonorCountry"
        Me.DonorCountry.HeaderText = "Donor Country"
        Me.DonorAge.Name = "DonorAge"
        Me.DonorAge.HeaderText = "Donor Age"
        Me.DonorSex.Name = "DonorSex"
        Me.DonorSex.HeaderText = "Donor Sex"
        Me.DonorPhone1.Name = "DonorPhone1"
        Me.DonorPhone1.HeaderText = "Donor Phone1"
        Me.DonorPhone2.Name = "DonorPhone2"
        Me.DonorPhone2.HeaderText = "Donor Phone2"
        Me.DataGridView1.Columns.Add(Me.DonorPhone2)
        Me.DonorReligion.Name = "DonorReligion"
        Me.DonorReligion.HeaderText = "Donor Religion"
        Me.DonorOtherAddress.Name = "DonorOtherAddress"
        Me.DonorOtherAddress.HeaderText = "Donor Other Address"
        Me.DonorEducation.Name = "DonorEducation"
        Me.DonorEducation.HeaderText = "Donor Education"
        Me.DonorOccupation.Name = "DonorOccupation"
        Me.DonorOccupation.HeaderText = "Donor Occupation"
        Me.DonorStatus.Name = "DonorStatus"
        Me.DonorStatus.HeaderText = "Donor Status"
        Me.DonorAddressLine2.Name = "DonorAddressLine2"
        Me.DonorAddressLine2.HeaderText = "Donor Address Line2"
        Me.DataGridView1.Columns.Add(Me.DonorAddressLine2)
        Me.HealthCardIssueDate.Name = "HealthCardIssueDate"
        Me.HealthCardIssueDate.HeaderText = "Health Card Issue Date"
        Me.HealthCardExpireDate.Name = "HealthCardExpireDate"
        Me.HealthCardExpireDate.HeaderText = "Health Card Expire Date"
        Me.ComboBoxMaritalStatus.Name = "ComboBoxMaritalStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMaritalStatus)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerFrom)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTo)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.CollectionDate.Name = "CollectionDate"
        Me.CollectionDate.HeaderText = "Collection Date"
        Me.DataGridView2.Columns.Add(Me.CollectionDate)
        Me.DonateTo.Name = "DonateTo"
        Me.DonateTo.HeaderText = "Donate To"
        Me.DataGridView2.Columns.Add(Me.DonateTo)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "BloodDonor"
        Me.Text = "Blood Donor"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
