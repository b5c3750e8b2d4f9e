Partial Class CommunicationSMSEmail
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SelectMember = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CommunicationStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LoginName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressLine2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zipcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaxNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberImage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnSendSMS = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxMemberName = New System.Windows.Forms.TextBox()
        Me.PictureBoxDefaultImage = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBoxMember = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxZipCode = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxAddress2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxEmail = New System.Windows.Forms.TextBox()
        Me.TextBoxAddress1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFax = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdatePicture = New System.Windows.Forms.Button()
        Me.TextBoxMessage = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxMobileOperator = New System.Windows.Forms.ComboBox()
        Me.cboPortName = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
        Me.ButtonSendMail = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBoxMailFor = New System.Windows.Forms.ComboBox()
        Me.ButtonAttachment = New System.Windows.Forms.Button()
        Me.TextBoxMailSubject = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxMailAttachment = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxMailForSelectionResult = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxStatusReport = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWriteLog = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMoreNumbers = New System.Windows.Forms.TextBox()
        Me.ComboBoxCommunicationWith = New System.Windows.Forms.ComboBox()
        Me.SerialPortSMS = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBoxSMSMonitor = New System.Windows.Forms.TextBox()
        Me.LabelProgress = New System.Windows.Forms.Label()
        Me.LabelTotalMoreRecepient = New System.Windows.Forms.Label()
        Me.TimerSMS = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxAutoSMS = New System.Windows.Forms.CheckBox()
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
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.PictureBoxDefaultImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        'TextBoxID
        Me.TextBoxID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxID.Location = New System.Drawing.Point(109, 14)
        Me.TextBoxID.MaxLength = 100
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.Size = New System.Drawing.Size(275, 22)
        Me.TextBoxID.TabIndex = 0
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.Location = New System.Drawing.Point(7, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "ID/Login Name"
        'DataGridView1
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectMember, Me.CommunicationStatus, Me.LoginName, Me.MemberName, Me.MobileNumber, Me.EmailAddress, Me.AddressLine1, Me.AddressLine2, Me.City, Me.Zipcode, Me.Country, Me.PhoneNumber, Me.FaxNumber, Me.MemberImage})
        Me.DataGridView1.Location = New System.Drawing.Point(524, 70)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(279, 485)
        Me.DataGridView1.TabIndex = 289
        'SelectMember
        Me.SelectMember.Frozen = True
        Me.SelectMember.HeaderText = "Select"
        Me.SelectMember.MinimumWidth = 6
        Me.SelectMember.Name = "SelectMember"
        Me.SelectMember.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectMember.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SelectMember.Width = 125
        'CommunicationStatus
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CommunicationStatus.DefaultCellStyle = DataGridViewCellStyle1
        Me.CommunicationStatus.Frozen = True
        Me.CommunicationStatus.HeaderText = "Status"
        Me.CommunicationStatus.MinimumWidth = 6
        Me.CommunicationStatus.Name = "CommunicationStatus"
        Me.CommunicationStatus.ReadOnly = True
        Me.CommunicationStatus.Width = 125
        'LoginName
        Me.LoginName.Frozen = True
        Me.LoginName.HeaderText = "ID"
        Me.LoginName.MinimumWidth = 6
        Me.LoginName.Name = "LoginName"
        Me.LoginName.ReadOnly = True
        Me.LoginName.Width = 125
        'MemberName
        Me.MemberName.Frozen = True
        Me.MemberName.HeaderText = "Name"
        Me.MemberName.MinimumWidth = 6
        Me.MemberName.Name = "MemberName"
        Me.MemberName.ReadOnly = True
        Me.MemberName.Width = 125
        'MobileNumber
        Me.MobileNumber.HeaderText = "Mobile Number"
        Me.MobileNumber.MinimumWidth = 6
        Me.MobileNumber.Name = "MobileNumber"
        Me.MobileNumber.Width = 125
        'EmailAddress
        Me.EmailAddress.HeaderText = "Email Address"
        Me.EmailAddress.MinimumWidth = 6
        Me.EmailAddress.Name = "EmailAddress"
        Me.EmailAddress.Width = 125
        'AddressLine1
        Me.AddressLine1.HeaderText = "Address 1"
        Me.AddressLine1.MinimumWidth = 6
        Me.AddressLine1.Name = "AddressLine1"
        Me.AddressLine1.ReadOnly = True
        Me.AddressLine1.Width = 125
        'AddressLine2
        Me.AddressLine2.HeaderText = "Address 2"
        Me.AddressLine2.MinimumWidth = 6
        Me.AddressLine2.Name = "AddressLine2"
        Me.AddressLine2.ReadOnly = True
        Me.AddressLine2.Width = 125
        'City
        Me.City.HeaderText = "City"
        Me.City.MinimumWidth = 6
        Me.City.Name = "City"
        Me.City.ReadOnly = True
        Me.City.Width = 125
        'Zipcode
        Me.Zipcode.HeaderText = "Zipcode"
        Me.Zipcode.MinimumWidth = 6
        Me.Zipcode.Name = "Zipcode"
        Me.Zipcode.ReadOnly = True
        Me.Zipcode.Width = 125
        'Country
        Me.Country.HeaderText = "Country"
        Me.Country.MinimumWidth = 6
        Me.Country.Name = "Country"
        Me.Country.ReadOnly = True
        Me.Country.Width = 125
        'PhoneNumber
        Me.PhoneNumber.HeaderText = "Phone Number"
        Me.PhoneNumber.MinimumWidth = 6
        Me.PhoneNumber.Name = "PhoneNumber"
        Me.PhoneNumber.ReadOnly = True
        Me.PhoneNumber.Width = 125
        'FaxNumber
        Me.FaxNumber.HeaderText = "Fax Number"
        Me.FaxNumber.MinimumWidth = 6
        Me.FaxNumber.Name = "FaxNumber"
        Me.FaxNumber.ReadOnly = True
        Me.FaxNumber.Width = 125
        'MemberImage
        Me.MemberImage.HeaderText = "MemberImage"
        Me.MemberImage.MinimumWidth = 6
        Me.MemberImage.Name = "MemberImage"
        Me.MemberImage.ReadOnly = True
        Me.MemberImage.Visible = False
        Me.MemberImage.Width = 125
        'GroupBoxSearch
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(753, 5)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 288
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        'TextBoxSearchValue
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 25
        'Label15
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(511, -1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 558)
        Me.Label15.TabIndex = 286
        'btnSendSMS
        Me.btnSendSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendSMS.Location = New System.Drawing.Point(525, 561)
        Me.btnSendSMS.Name = "btnSendSMS"
        Me.btnSendSMS.Size = New System.Drawing.Size(102, 24)
        Me.btnSendSMS.TabIndex = 24
        Me.btnSendSMS.Text = "&Send SMS"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.Location = New System.Drawing.Point(7, 43)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 16)
        Me.Label28.TabIndex = 323
        Me.Label28.Text = "Name"
        'TextBoxMemberName
        Me.TextBoxMemberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMemberName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxMemberName.Location = New System.Drawing.Point(109, 40)
        Me.TextBoxMemberName.MaxLength = 100
        Me.TextBoxMemberName.Name = "TextBoxMemberName"
        Me.TextBoxMemberName.Size = New System.Drawing.Size(275, 22)
        Me.TextBoxMemberName.TabIndex = 322
        'PictureBoxDefaultImage
        Me.PictureBoxDefaultImage.Image = My.Resources.Resources.DefaultProduct
        Me.PictureBoxDefaultImage.Location = New System.Drawing.Point(351, 63)
        Me.PictureBoxDefaultImage.Name = "PictureBoxDefaultImage"
        Me.PictureBoxDefaultImage.Size = New System.Drawing.Size(28, 29)
        Me.PictureBoxDefaultImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDefaultImage.TabIndex = 332
        Me.PictureBoxDefaultImage.TabStop = False
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label22.Location = New System.Drawing.Point(7, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 16)
        Me.Label22.TabIndex = 331
        Me.Label22.Text = "Image"
        Me.Label22.Visible = False
        'PictureBoxMember
        Me.PictureBoxMember.Location = New System.Drawing.Point(386, 15)
        Me.PictureBoxMember.Name = "PictureBoxMember"
        Me.PictureBoxMember.Size = New System.Drawing.Size(117, 124)
        Me.PictureBoxMember.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMember.TabIndex = 330
        Me.PictureBoxMember.TabStop = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(251, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 333
        Me.Label2.Text = "Email"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(7, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.TabIndex = 334
        Me.Label5.Text = "Address 1"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.Location = New System.Drawing.Point(7, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 16)
        Me.Label6.TabIndex = 335
        Me.Label6.Text = "Address 2"
        'ComboBoxDistrict
        Me.ComboBoxDistrict.AccessibleDescription = ""
        Me.ComboBoxDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDistrict.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBoxDistrict.FormattingEnabled = True
        Me.ComboBoxDistrict.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxDistrict.Location = New System.Drawing.Point(109, 143)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.ComboBoxDistrict.Size = New System.Drawing.Size(214, 24)
        Me.ComboBoxDistrict.Sorted = True
        Me.ComboBoxDistrict.TabIndex = 336
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(322, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 16)
        Me.Label7.TabIndex = 347
        Me.Label7.Text = "Zip Code"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.Location = New System.Drawing.Point(7, 202)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 16)
        Me.Label12.TabIndex = 349
        Me.Label12.Text = "Mobile"
        'TextBoxMobile
        Me.TextBoxMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMobile.Location = New System.Drawing.Point(109, 199)
        Me.TextBoxMobile.MaxLength = 100
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.TextBoxMobile.Size = New System.Drawing.Size(139, 22)
        Me.TextBoxMobile.TabIndex = 338
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.Location = New System.Drawing.Point(7, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 16)
        Me.Label10.TabIndex = 348
        Me.Label10.Text = "Phone"
        'TextBoxPhone
        Me.TextBoxPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPhone.Location = New System.Drawing.Point(109, 225)
        Me.TextBoxPhone.MaxLength = 100
        Me.TextBoxPhone.Name = "TextBoxPhone"
        Me.TextBoxPhone.Size = New System.Drawing.Size(139, 22)
        Me.TextBoxPhone.TabIndex = 341
        'TextBoxZipCode
        Me.TextBoxZipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZipCode.Location = New System.Drawing.Point(386, 144)
        Me.TextBoxZipCode.MaxLength = 100
        Me.TextBoxZipCode.Multiline = True
        Me.TextBoxZipCode.Name = "TextBoxZipCode"
        Me.TextBoxZipCode.Size = New System.Drawing.Size(117, 22)
        Me.TextBoxZipCode.TabIndex = 337
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.Location = New System.Drawing.Point(7, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 16)
        Me.Label9.TabIndex = 346
        Me.Label9.Text = "District/City"
        'TextBoxAddress2
        Me.TextBoxAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(109, 118)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Multiline = True
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(275, 22)
        Me.TextBoxAddress2.TabIndex = 339
        'ComboBoxCountry
        Me.ComboBoxCountry.AccessibleDescription = ""
        Me.ComboBoxCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.ItemHeight = 16
        Me.ComboBoxCountry.Location = New System.Drawing.Point(109, 169)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(214, 24)
        Me.ComboBoxCountry.Sorted = True
        Me.ComboBoxCountry.TabIndex = 343
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.Location = New System.Drawing.Point(7, 173)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 16)
        Me.Label21.TabIndex = 344
        Me.Label21.Text = "Country"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(251, 228)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 16)
        Me.Label14.TabIndex = 352
        Me.Label14.Text = "Fax"
        'TextBoxEmail
        Me.TextBoxEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxEmail.Location = New System.Drawing.Point(294, 199)
        Me.TextBoxEmail.MaxLength = 100
        Me.TextBoxEmail.Name = "TextBoxEmail"
        Me.TextBoxEmail.Size = New System.Drawing.Size(208, 22)
        Me.TextBoxEmail.TabIndex = 356
        'TextBoxAddress1
        Me.TextBoxAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxAddress1.Location = New System.Drawing.Point(109, 93)
        Me.TextBoxAddress1.MaxLength = 100
        Me.TextBoxAddress1.Name = "TextBoxAddress1"
        Me.TextBoxAddress1.Size = New System.Drawing.Size(275, 22)
        Me.TextBoxAddress1.TabIndex = 357
        'TextBoxFax
        Me.TextBoxFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFax.Location = New System.Drawing.Point(294, 225)
        Me.TextBoxFax.MaxLength = 100
        Me.TextBoxFax.Name = "TextBoxFax"
        Me.TextBoxFax.Size = New System.Drawing.Size(208, 22)
        Me.TextBoxFax.TabIndex = 359
        'ButtonDeleteImage
        Me.ButtonDeleteImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteImage.Location = New System.Drawing.Point(200, 65)
        Me.ButtonDeleteImage.Name = "ButtonDeleteImage"
        Me.ButtonDeleteImage.Size = New System.Drawing.Size(56, 25)
        Me.ButtonDeleteImage.TabIndex = 369
        Me.ButtonDeleteImage.Text = "Delete"
        Me.ButtonDeleteImage.UseVisualStyleBackColor = True
        'ButtonAddUpdatePicture
        Me.ButtonAddUpdatePicture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdatePicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdatePicture.Location = New System.Drawing.Point(109, 65)
        Me.ButtonAddUpdatePicture.Name = "ButtonAddUpdatePicture"
        Me.ButtonAddUpdatePicture.Size = New System.Drawing.Size(89, 25)
        Me.ButtonAddUpdatePicture.TabIndex = 368
        Me.ButtonAddUpdatePicture.Text = "Add/Update"
        Me.ButtonAddUpdatePicture.UseVisualStyleBackColor = True
        'TextBoxMessage
        Me.TextBoxMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMessage.Location = New System.Drawing.Point(7, 448)
        Me.TextBoxMessage.Multiline = True
        Me.TextBoxMessage.Name = "TextBoxMessage"
        Me.TextBoxMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxMessage.Size = New System.Drawing.Size(368, 102)
        Me.TextBoxMessage.TabIndex = 370
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 429)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(138, 16)
        Me.Label23.TabIndex = 371
        Me.Label23.Text = "Mail/Mobile Message"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBoxMobileOperator
        Me.ComboBoxMobileOperator.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMobileOperator.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMobileOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBoxMobileOperator.FormattingEnabled = True
        Me.ComboBoxMobileOperator.Items.AddRange(New Object() {"Airtel", "Banglalink", "CityCell", "Grameen", "Robi", "Teletalk", "Warried"})
        Me.ComboBoxMobileOperator.Location = New System.Drawing.Point(109, 15)
        Me.ComboBoxMobileOperator.Name = "ComboBoxMobileOperator"
        Me.ComboBoxMobileOperator.Size = New System.Drawing.Size(139, 24)
        Me.ComboBoxMobileOperator.Sorted = True
        Me.ComboBoxMobileOperator.TabIndex = 378
        'cboPortName
        Me.cboPortName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cboPortName.FormattingEnabled = True
        Me.cboPortName.Location = New System.Drawing.Point(284, 15)
        Me.cboPortName.Name = "cboPortName"
        Me.cboPortName.Size = New System.Drawing.Size(83, 24)
        Me.cboPortName.Sorted = True
        Me.cboPortName.TabIndex = 376
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(4, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 16)
        Me.Label26.TabIndex = 379
        Me.Label26.Text = "Operator"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(251, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 380
        Me.Label27.Text = "Port"
        'ButtonSave
        Me.ButtonSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonSave.Location = New System.Drawing.Point(294, 255)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(210, 25)
        Me.ButtonSave.TabIndex = 382
        Me.ButtonSave.Text = "&Save Contact Information"
        Me.ButtonSave.UseVisualStyleBackColor = False
        'LabelUnselectAll
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUnselectAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnselectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUnselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnselectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUnselectAll.Location = New System.Drawing.Point(595, 48)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.Size = New System.Drawing.Size(81, 18)
        Me.LabelUnselectAll.TabIndex = 386
        Me.LabelUnselectAll.Text = "Unselect All"
        'LabelSelectAl
        Me.LabelSelectAl.AutoSize = True
        Me.LabelSelectAl.BackColor = System.Drawing.SystemColors.Control
        Me.LabelSelectAl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSelectAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSelectAl.Location = New System.Drawing.Point(525, 48)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.Size = New System.Drawing.Size(66, 18)
        Me.LabelSelectAl.TabIndex = 385
        Me.LabelSelectAl.Text = "Select All"
        'ButtonSendMail
        Me.ButtonSendMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendMail.Location = New System.Drawing.Point(920, 561)
        Me.ButtonSendMail.Name = "ButtonSendMail"
        Me.ButtonSendMail.Size = New System.Drawing.Size(102, 24)
        Me.ButtonSendMail.TabIndex = 387
        Me.ButtonSendMail.Text = "&Send Mail"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(4, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 16)
        Me.Label29.TabIndex = 389
        Me.Label29.Text = "Purpose"
        'ComboBoxMailFor
        Me.ComboBoxMailFor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMailFor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMailFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.ComboBoxMailFor.FormattingEnabled = True
        Me.ComboBoxMailFor.Items.AddRange(New Object() {"", "Employee Payslip", "General Purpose"})
        Me.ComboBoxMailFor.Location = New System.Drawing.Point(107, 14)
        Me.ComboBoxMailFor.Name = "ComboBoxMailFor"
        Me.ComboBoxMailFor.Size = New System.Drawing.Size(139, 23)
        Me.ComboBoxMailFor.TabIndex = 388
        'ButtonAttachment
        Me.ButtonAttachment.Location = New System.Drawing.Point(432, 65)
        Me.ButtonAttachment.Name = "ButtonAttachment"
        Me.ButtonAttachment.Size = New System.Drawing.Size(71, 23)
        Me.ButtonAttachment.TabIndex = 391
        Me.ButtonAttachment.Text = "Add"
        Me.ButtonAttachment.UseVisualStyleBackColor = True
        'TextBoxMailSubject
        Me.TextBoxMailSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMailSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMailSubject.Location = New System.Drawing.Point(107, 41)
        Me.TextBoxMailSubject.MaxLength = 100
        Me.TextBoxMailSubject.Name = "TextBoxMailSubject"
        Me.TextBoxMailSubject.Size = New System.Drawing.Size(396, 22)
        Me.TextBoxMailSubject.TabIndex = 392
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 44)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 16)
        Me.Label30.TabIndex = 393
        Me.Label30.Text = "Subject"
        'TextBoxMailAttachment
        Me.TextBoxMailAttachment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMailAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMailAttachment.Location = New System.Drawing.Point(107, 65)
        Me.TextBoxMailAttachment.MaxLength = 100
        Me.TextBoxMailAttachment.Name = "TextBoxMailAttachment"
        Me.TextBoxMailAttachment.Size = New System.Drawing.Size(324, 22)
        Me.TextBoxMailAttachment.TabIndex = 394
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(4, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 16)
        Me.Label31.TabIndex = 395
        Me.Label31.Text = "Attachment (any)"
        'ComboBoxMailForSelectionResult
        Me.ComboBoxMailForSelectionResult.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMailForSelectionResult.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMailForSelectionResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.ComboBoxMailForSelectionResult.Items.AddRange(New Object() {"", "Employee Payslip"})
        Me.ComboBoxMailForSelectionResult.Location = New System.Drawing.Point(249, 14)
        Me.ComboBoxMailForSelectionResult.Name = "ComboBoxMailForSelectionResult"
        Me.ComboBoxMailForSelectionResult.Size = New System.Drawing.Size(254, 23)
        Me.ComboBoxMailForSelectionResult.Sorted = True
        Me.ComboBoxMailForSelectionResult.TabIndex = 396
        'ProgressBar1
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(809, 531)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(221, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 397
        Me.ProgressBar1.Tag = ""
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.ComboBoxMailFor)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMailForSelectionResult)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.TextBoxMailAttachment)
        Me.GroupBox1.Controls.Add(Me.ButtonAttachment)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TextBoxMailSubject)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 330)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 93)
        Me.GroupBox1.TabIndex = 398
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setting for E-Mail"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.CheckBoxStatusReport)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.cboPortName)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMobileOperator)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 282)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(509, 47)
        Me.GroupBox2.TabIndex = 399
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setting for SMS (Boud Rate 115200)"
        'CheckBoxStatusReport
        Me.CheckBoxStatusReport.AutoSize = True
        Me.CheckBoxStatusReport.Location = New System.Drawing.Point(393, 19)
        Me.CheckBoxStatusReport.Name = "CheckBoxStatusReport"
        Me.CheckBoxStatusReport.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxStatusReport.TabIndex = 856
        Me.CheckBoxStatusReport.Text = "Status Report"
        Me.CheckBoxStatusReport.UseVisualStyleBackColor = True
        'CheckBoxWriteLog
        Me.CheckBoxWriteLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxWriteLog.AutoSize = True
        Me.CheckBoxWriteLog.Location = New System.Drawing.Point(702, 565)
        Me.CheckBoxWriteLog.Name = "CheckBoxWriteLog"
        Me.CheckBoxWriteLog.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxWriteLog.TabIndex = 855
        Me.CheckBoxWriteLog.Text = "Write Log File"
        Me.CheckBoxWriteLog.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(375, 426)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 401
        Me.Label1.Text = "More Phone"
        'TextBoxMoreNumbers
        Me.TextBoxMoreNumbers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMoreNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMoreNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMoreNumbers.Location = New System.Drawing.Point(378, 448)
        Me.TextBoxMoreNumbers.MaxLength = 0
        Me.TextBoxMoreNumbers.Multiline = True
        Me.TextBoxMoreNumbers.Name = "TextBoxMoreNumbers"
        Me.TextBoxMoreNumbers.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxMoreNumbers.Size = New System.Drawing.Size(130, 106)
        Me.TextBoxMoreNumbers.TabIndex = 400
        'ComboBoxCommunicationWith
        Me.ComboBoxCommunicationWith.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.ComboBoxCommunicationWith.FormattingEnabled = True
        Me.ComboBoxCommunicationWith.Items.AddRange(New Object() {"Members", "Customers", "Party/Suppliers"})
        Me.ComboBoxCommunicationWith.Location = New System.Drawing.Point(522, 19)
        Me.ComboBoxCommunicationWith.Name = "ComboBoxCommunicationWith"
        Me.ComboBoxCommunicationWith.Size = New System.Drawing.Size(225, 23)
        Me.ComboBoxCommunicationWith.TabIndex = 403
        Me.ComboBoxCommunicationWith.Text = "Members"
        'TextBoxSMSMonitor
        Me.TextBoxSMSMonitor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSMSMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSMSMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSMSMonitor.Location = New System.Drawing.Point(809, 70)
        Me.TextBoxSMSMonitor.MaxLength = 100
        Me.TextBoxSMSMonitor.Multiline = True
        Me.TextBoxSMSMonitor.Name = "TextBoxSMSMonitor"
        Me.TextBoxSMSMonitor.Size = New System.Drawing.Size(221, 437)
        Me.TextBoxSMSMonitor.TabIndex = 810
        'LabelProgress
        Me.LabelProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelProgress.BackColor = System.Drawing.SystemColors.Control
        Me.LabelProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProgress.Location = New System.Drawing.Point(897, 510)
        Me.LabelProgress.Name = "LabelProgress"
        Me.LabelProgress.Size = New System.Drawing.Size(65, 16)
        Me.LabelProgress.TabIndex = 813
        Me.LabelProgress.Text = "0/0"
        Me.LabelProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelTotalMoreRecepient
        Me.LabelTotalMoreRecepient.AutoSize = True
        Me.LabelTotalMoreRecepient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTotalMoreRecepient.Location = New System.Drawing.Point(464, 427)
        Me.LabelTotalMoreRecepient.Name = "LabelTotalMoreRecepient"
        Me.LabelTotalMoreRecepient.Size = New System.Drawing.Size(43, 16)
        Me.LabelTotalMoreRecepient.TabIndex = 814
        Me.LabelTotalMoreRecepient.Text = "00000"
        'TimerSMS
        Me.TimerSMS.Interval = 1000
        'CheckBoxAutoSMS
        Me.CheckBoxAutoSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoSMS.AutoSize = True
        Me.CheckBoxAutoSMS.Location = New System.Drawing.Point(810, 565)
        Me.CheckBoxAutoSMS.Name = "CheckBoxAutoSMS"
        Me.CheckBoxAutoSMS.Size = New System.Drawing.Size(102, 17)
        Me.CheckBoxAutoSMS.TabIndex = 854
        Me.CheckBoxAutoSMS.Text = "Auto Send SMS"
        Me.CheckBoxAutoSMS.UseVisualStyleBackColor = True
        'DataGridViewTextBoxColumn1
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "First Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Middle Name"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Last Name"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Email Address"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Address 1"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.HeaderText = "City"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.HeaderText = "Zipcode"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        'DataGridViewTextBoxColumn12
        Me.DataGridViewTextBoxColumn12.HeaderText = "Joining Date"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.HeaderText = "Birth Date"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 125
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.HeaderText = "Phone Number"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 125
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.HeaderText = "Fax Number"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 125
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.HeaderText = "Mobile Number"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 125
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.HeaderText = "Marital Status"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 125
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.HeaderText = "Education"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 125
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.HeaderText = "User Type"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 125
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.HeaderText = "MemberImage"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 125
        'DataGridViewTextBoxColumn21
        Me.DataGridViewTextBoxColumn21.HeaderText = "Bio-Data"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 125
        'DataGridViewTextBoxColumn22
        Me.DataGridViewTextBoxColumn22.HeaderText = "Bio-Data"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 125
        'CommunicationSMSEmail
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1034, 590)
        Me.Controls.Add(Me.CheckBoxWriteLog)
        Me.Controls.Add(Me.CheckBoxAutoSMS)
        Me.Controls.Add(Me.LabelTotalMoreRecepient)
        Me.Controls.Add(Me.LabelProgress)
        Me.Controls.Add(Me.TextBoxSMSMonitor)
        Me.Controls.Add(Me.ComboBoxCommunicationWith)
        Me.Controls.Add(Me.TextBoxMoreNumbers)
        Me.Controls.Add(Me.ButtonSendMail)
        Me.Controls.Add(Me.LabelUnselectAll)
        Me.Controls.Add(Me.LabelSelectAl)
        Me.Controls.Add(Me.TextBoxID)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBoxMessage)
        Me.Controls.Add(Me.ButtonDeleteImage)
        Me.Controls.Add(Me.ButtonAddUpdatePicture)
        Me.Controls.Add(Me.TextBoxFax)
        Me.Controls.Add(Me.TextBoxAddress1)
        Me.Controls.Add(Me.TextBoxEmail)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ComboBoxDistrict)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxMobile)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxPhone)
        Me.Controls.Add(Me.TextBoxZipCode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxAddress2)
        Me.Controls.Add(Me.ComboBoxCountry)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBoxDefaultImage)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PictureBoxMember)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBoxMemberName)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnSendSMS)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CommunicationSMSEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communication"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.PictureBoxDefaultImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
