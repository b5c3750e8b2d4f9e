Partial Class Members
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMemberName = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LoginName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubDistrict = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressLine2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zipcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JoiningDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateofBirth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaxNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaritalStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Education = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberImage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberDocuments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoliceVerification = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MemberSignature = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zipcode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Country1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubDistrict1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thana1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsAuthorized = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuthorizationBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuthorizationByDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsApproved = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApprovedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApprovedByDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBoxMember = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxEmail = New System.Windows.Forms.TextBox()
        Me.TextBoxAddress1 = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDateofBirth = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxFax = New System.Windows.Forms.TextBox()
        Me.DateTimePickerJoiningDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxStatus = New System.Windows.Forms.ComboBox()
        Me.ComboBoxEducation = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMemberType = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ButtonDeleteImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdatePicture = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxMemberID = New System.Windows.Forms.ComboBox()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.ButtonFileUpload = New System.Windows.Forms.Button()
        Me.ButtonShowDocument = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxDocuments = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelTotalMember = New System.Windows.Forms.Label()
        Me.CheckBoxPoliceVarification = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxThana4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxThana = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBoxCountry4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubDistrict4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubDistrict = New System.Windows.Forms.ComboBox()
        Me.TextBoxZipCode4 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxAddress4 = New System.Windows.Forms.TextBox()
        Me.ComboBoxDistrict4 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxMarritalStatus = New System.Windows.Forms.ComboBox()
        Me.ButtonShowMemberDetials = New System.Windows.Forms.Button()
        Me.CheckBoxChildrenPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEducationPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTrainingPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxExperiencePrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReferencePrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPoliceCasePrint = New System.Windows.Forms.CheckBox()
        Me.ButtonPrintPreviewMemberDetails = New System.Windows.Forms.Button()
        Me.ButtonDeleteSignature = New System.Windows.Forms.Button()
        Me.ButtonAddUpdateSignature = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBoxSignature = New System.Windows.Forms.PictureBox()
        Me.TextBoxSearchByDepartment = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByName = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByID = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxSearchByMobile = New System.Windows.Forms.TextBox()
        Me.CheckBoxDiseasesAndTreatment = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBoxThana3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxThana1 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBoxCountry3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubDistrict3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubDistrict1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxZipCode3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBoxCountry1 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxZipCode1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBoxDistrict3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDistrict1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxAddress3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.ButtonChangeMemberPassword = New System.Windows.Forms.Button()
        Me.ButtonMemberCard1 = New System.Windows.Forms.Button()
        Me.PictureBoxMemberIDBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonDeleteFile = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridViewDepartment = New System.Windows.Forms.DataGridView()
        Me.DepartmentSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DepartmentCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonShowAllMembers = New System.Windows.Forms.Button()
        Me.ButtonCard2 = New System.Windows.Forms.Button()
        Me.ComboBoxStatusFor = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePickerStatusDate = New System.Windows.Forms.DateTimePicker()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxMemberName1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxEducation1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMarritalStatus1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMemberType1 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxAccountDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxAccountNo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.CheckBoxAutoCode = New System.Windows.Forms.CheckBox()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ComboBoxPaymentType = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxGrossSalary = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBoxEmployeePosition = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBoxHRStatus = New System.Windows.Forms.ComboBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxMemberIDBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "ID/Login Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Name"
        '
        'TextBoxMemberName
        '
        Me.TextBoxMemberName.Location = New System.Drawing.Point(105, 28)
        Me.TextBoxMemberName.MaxLength = 100
        Me.TextBoxMemberName.Name = "TextBoxMemberName"
        Me.TextBoxMemberName.Size = New System.Drawing.Size(214, 20)
        Me.TextBoxMemberName.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LoginName, Me.MemberName, Me.MemberDepartment, Me.MobileNumber, Me.PhoneNumber, Me.City, Me.SubDistrict, Me.Thana, Me.Status, Me.StatusFor, Me.StatusDate, Me.Remarks, Me.EmailAddress, Me.AddressLine1, Me.AddressLine2, Me.Zipcode, Me.Country, Me.JoiningDate, Me.DateofBirth, Me.FaxNumber, Me.MaritalStatus, Me.Education, Me.UserType, Me.MemberImage, Me.MemberDocuments, Me.PoliceVerification, Me.MemberSignature, Me.City1, Me.Zipcode1, Me.Country1, Me.SubDistrict1, Me.Thana1, Me.IsAuthorized, Me.AuthorizationBy, Me.AuthorizationByDetails, Me.IsApproved, Me.ApprovedBy, Me.ApprovedByDetails, Me.AccountNo, Me.AccountDetails, Me.PaymentType})
        Me.DataGridView1.Location = New System.Drawing.Point(627, 87)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(763, 213)
        Me.DataGridView1.TabIndex = 289
        '
        'LoginName
        '
        Me.LoginName.HeaderText = "ID"
        Me.LoginName.Name = "LoginName"
        Me.LoginName.ReadOnly = True
        '
        'MemberName
        '
        Me.MemberName.HeaderText = "Name"
        Me.MemberName.Name = "MemberName"
        Me.MemberName.ReadOnly = True
        '
        'MemberDepartment
        '
        Me.MemberDepartment.HeaderText = "Department"
        Me.MemberDepartment.Name = "MemberDepartment"
        Me.MemberDepartment.ReadOnly = True
        '
        'MobileNumber
        '
        Me.MobileNumber.HeaderText = "Mobile Number"
        Me.MobileNumber.Name = "MobileNumber"
        Me.MobileNumber.ReadOnly = True
        '
        'PhoneNumber
        '
        Me.PhoneNumber.HeaderText = "Phone Number"
        Me.PhoneNumber.Name = "PhoneNumber"
        Me.PhoneNumber.ReadOnly = True
        '
        'City
        '
        Me.City.HeaderText = "District"
        Me.City.Name = "City"
        Me.City.ReadOnly = True
        '
        'SubDistrict
        '
        Me.SubDistrict.HeaderText = "Sub District"
        Me.SubDistrict.Name = "SubDistrict"
        Me.SubDistrict.ReadOnly = True
        '
        'Thana
        '
        Me.Thana.HeaderText = "Thana"
        Me.Thana.Name = "Thana"
        Me.Thana.ReadOnly = True
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'StatusFor
        '
        Me.StatusFor.HeaderText = "Status For"
        Me.StatusFor.Name = "StatusFor"
        Me.StatusFor.ReadOnly = True
        '
        'StatusDate
        '
        Me.StatusDate.HeaderText = "StatusDate"
        Me.StatusDate.Name = "StatusDate"
        Me.StatusDate.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'EmailAddress
        '
        Me.EmailAddress.HeaderText = "Email Address"
        Me.EmailAddress.Name = "EmailAddress"
        Me.EmailAddress.ReadOnly = True
        '
        'AddressLine1
        '
        Me.AddressLine1.HeaderText = "Address 1"
        Me.AddressLine1.Name = "AddressLine1"
        Me.AddressLine1.ReadOnly = True
        '
        'AddressLine2
        '
        Me.AddressLine2.HeaderText = "Address 2"
        Me.AddressLine2.Name = "AddressLine2"
        Me.AddressLine2.ReadOnly = True
        '
        'Zipcode
        '
        Me.Zipcode.HeaderText = "Zipcode"
        Me.Zipcode.Name = "Zipcode"
        Me.Zipcode.ReadOnly = True
        '
        'Country
        '
        Me.Country.HeaderText = "Country"
        Me.Country.Name = "Country"
        Me.Country.ReadOnly = True
        '
        'JoiningDate
        '
        Me.JoiningDate.HeaderText = "Joining Date"
        Me.JoiningDate.Name = "JoiningDate"
        Me.JoiningDate.ReadOnly = True
        '
        'DateofBirth
        '
        Me.DateofBirth.HeaderText = "Birth Date"
        Me.DateofBirth.Name = "DateofBirth"
        Me.DateofBirth.ReadOnly = True
        '
        'FaxNumber
        '
        Me.FaxNumber.HeaderText = "Fax Number"
        Me.FaxNumber.Name = "FaxNumber"
        Me.FaxNumber.ReadOnly = True
        '
        'MaritalStatus
        '
        Me.MaritalStatus.HeaderText = "Marital Status"
        Me.MaritalStatus.Name = "MaritalStatus"
        Me.MaritalStatus.ReadOnly = True
        '
        'Education
        '
        Me.Education.HeaderText = "Education"
        Me.Education.Name = "Education"
        Me.Education.ReadOnly = True
        '
        'UserType
        '
        Me.UserType.HeaderText = "User Type"
        Me.UserType.Name = "UserType"
        Me.UserType.ReadOnly = True
        '
        'MemberImage
        '
        Me.MemberImage.HeaderText = "MemberImage"
        Me.MemberImage.Name = "MemberImage"
        Me.MemberImage.ReadOnly = True
        Me.MemberImage.Visible = False
        '
        'MemberDocuments
        '
        Me.MemberDocuments.HeaderText = "Documents"
        Me.MemberDocuments.Name = "MemberDocuments"
        Me.MemberDocuments.ReadOnly = True
        '
        'PoliceVerification
        '
        Me.PoliceVerification.HeaderText = "PoliceVerification"
        Me.PoliceVerification.Name = "PoliceVerification"
        Me.PoliceVerification.ReadOnly = True
        Me.PoliceVerification.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PoliceVerification.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MemberSignature
        '
        Me.MemberSignature.HeaderText = "Signature"
        Me.MemberSignature.Name = "MemberSignature"
        Me.MemberSignature.ReadOnly = True
        Me.MemberSignature.Visible = False
        Me.MemberSignature.Width = 200
        '
        'City1
        '
        Me.City1.HeaderText = "Current District"
        Me.City1.Name = "City1"
        Me.City1.ReadOnly = True
        '
        'Zipcode1
        '
        Me.Zipcode1.HeaderText = "Current Zipcode"
        Me.Zipcode1.Name = "Zipcode1"
        Me.Zipcode1.ReadOnly = True
        '
        'Country1
        '
        Me.Country1.HeaderText = "Current Country"
        Me.Country1.Name = "Country1"
        Me.Country1.ReadOnly = True
        '
        'SubDistrict1
        '
        Me.SubDistrict1.HeaderText = "Current SubDistrict"
        Me.SubDistrict1.Name = "SubDistrict1"
        Me.SubDistrict1.ReadOnly = True
        '
        'Thana1
        '
        Me.Thana1.HeaderText = "Current Thana"
        Me.Thana1.Name = "Thana1"
        Me.Thana1.ReadOnly = True
        '
        'IsAuthorized
        '
        Me.IsAuthorized.HeaderText = "Is Authorized"
        Me.IsAuthorized.Name = "IsAuthorized"
        Me.IsAuthorized.ReadOnly = True
        '
        'AuthorizationBy
        '
        Me.AuthorizationBy.HeaderText = "Authorization By"
        Me.AuthorizationBy.Name = "AuthorizationBy"
        Me.AuthorizationBy.ReadOnly = True
        '
        'AuthorizationByDetails
        '
        Me.AuthorizationByDetails.HeaderText = "Authorization Details"
        Me.AuthorizationByDetails.Name = "AuthorizationByDetails"
        Me.AuthorizationByDetails.ReadOnly = True
        '
        'IsApproved
        '
        Me.IsApproved.HeaderText = "Is Approved"
        Me.IsApproved.Name = "IsApproved"
        Me.IsApproved.ReadOnly = True
        '
        'ApprovedBy
        '
        Me.ApprovedBy.HeaderText = "Approved By"
        Me.ApprovedBy.Name = "ApprovedBy"
        Me.ApprovedBy.ReadOnly = True
        '
        'ApprovedByDetails
        '
        Me.ApprovedByDetails.HeaderText = "Approval Details"
        Me.ApprovedByDetails.Name = "ApprovedByDetails"
        Me.ApprovedByDetails.ReadOnly = True
        '
        'AccountNo
        '
        Me.AccountNo.HeaderText = "AccountNo"
        Me.AccountNo.Name = "AccountNo"
        Me.AccountNo.ReadOnly = True
        '
        'AccountDetails
        '
        Me.AccountDetails.HeaderText = "Account Details"
        Me.AccountDetails.Name = "AccountDetails"
        Me.AccountDetails.ReadOnly = True
        '
        'PaymentType
        '
        Me.PaymentType.HeaderText = "PaymentType"
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(1110, 5)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 288
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label3.Location = New System.Drawing.Point(-1, 577)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(624, 2)
        Me.Label3.TabIndex = 285
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(479, 580)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(139, 39)
        Me.ButtonSave.TabIndex = 20
        Me.ButtonSave.Text = "&Save New Member"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(285, 54)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 16)
        Me.Label22.TabIndex = 331
        Me.Label22.Text = "Photograph"
        '
        'PictureBoxMember
        '
        Me.PictureBoxMember.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxMember.Location = New System.Drawing.Point(565, 50)
        Me.PictureBoxMember.Name = "PictureBoxMember"
        Me.PictureBoxMember.Size = New System.Drawing.Size(58, 48)
        Me.PictureBoxMember.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMember.TabIndex = 330
        Me.PictureBoxMember.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 467)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 333
        Me.Label2.Text = "Email"
        '
        'ComboBoxDistrict
        '
        Me.ComboBoxDistrict.AccessibleDescription = ""
        Me.ComboBoxDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDistrict.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDistrict.FormattingEnabled = True
        Me.ComboBoxDistrict.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxDistrict.Location = New System.Drawing.Point(106, 52)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.ComboBoxDistrict.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxDistrict.Sorted = True
        Me.ComboBoxDistrict.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 16)
        Me.Label7.TabIndex = 347
        Me.Label7.Text = "Zip Code"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(430, 528)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 349
        Me.Label12.Text = "Mobile"
        '
        'TextBoxMobile
        '
        Me.TextBoxMobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMobile.Location = New System.Drawing.Point(481, 525)
        Me.TextBoxMobile.MaxLength = 100
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.TextBoxMobile.Size = New System.Drawing.Size(134, 22)
        Me.TextBoxMobile.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(430, 504)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 16)
        Me.Label10.TabIndex = 348
        Me.Label10.Text = "Phone"
        '
        'TextBoxPhone
        '
        Me.TextBoxPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPhone.Location = New System.Drawing.Point(481, 501)
        Me.TextBoxPhone.MaxLength = 100
        Me.TextBoxPhone.Name = "TextBoxPhone"
        Me.TextBoxPhone.Size = New System.Drawing.Size(134, 22)
        Me.TextBoxPhone.TabIndex = 11
        '
        'TextBoxZipCode
        '
        Me.TextBoxZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZipCode.Location = New System.Drawing.Point(105, 124)
        Me.TextBoxZipCode.MaxLength = 100
        Me.TextBoxZipCode.Multiline = True
        Me.TextBoxZipCode.Name = "TextBoxZipCode"
        Me.TextBoxZipCode.Size = New System.Drawing.Size(73, 20)
        Me.TextBoxZipCode.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 16)
        Me.Label9.TabIndex = 346
        Me.Label9.Text = "District"
        '
        'TextBoxAddress2
        '
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(106, 15)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Multiline = True
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(257, 33)
        Me.TextBoxAddress2.TabIndex = 5
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.AccessibleDescription = ""
        Me.ComboBoxCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.ItemHeight = 13
        Me.ComboBoxCountry.Location = New System.Drawing.Point(320, 124)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(145, 21)
        Me.ComboBoxCountry.Sorted = True
        Me.ComboBoxCountry.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(263, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 16)
        Me.Label21.TabIndex = 344
        Me.Label21.Text = "Country"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 404)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 350
        Me.Label11.Text = "Joining Date"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 16)
        Me.Label13.TabIndex = 351
        Me.Label13.Text = "Birth Date"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 554)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 16)
        Me.Label16.TabIndex = 355
        Me.Label16.Text = "Member Status"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(1, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 16)
        Me.Label18.TabIndex = 354
        Me.Label18.Text = "Education"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 500)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 16)
        Me.Label19.TabIndex = 353
        Me.Label19.Text = "Marital Status"
        '
        'TextBoxEmail
        '
        Me.TextBoxEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmail.Location = New System.Drawing.Point(101, 465)
        Me.TextBoxEmail.MaxLength = 100
        Me.TextBoxEmail.Name = "TextBoxEmail"
        Me.TextBoxEmail.Size = New System.Drawing.Size(328, 20)
        Me.TextBoxEmail.TabIndex = 14
        '
        'TextBoxAddress1
        '
        Me.TextBoxAddress1.Location = New System.Drawing.Point(107, 17)
        Me.TextBoxAddress1.MaxLength = 100
        Me.TextBoxAddress1.Multiline = True
        Me.TextBoxAddress1.Name = "TextBoxAddress1"
        Me.TextBoxAddress1.Size = New System.Drawing.Size(257, 32)
        Me.TextBoxAddress1.TabIndex = 4
        '
        'DateTimePickerDateofBirth
        '
        Me.DateTimePickerDateofBirth.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateofBirth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDateofBirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateofBirth.Location = New System.Drawing.Point(105, 50)
        Me.DateTimePickerDateofBirth.Name = "DateTimePickerDateofBirth"
        Me.DateTimePickerDateofBirth.Size = New System.Drawing.Size(159, 22)
        Me.DateTimePickerDateofBirth.TabIndex = 2
        '
        'TextBoxFax
        '
        Me.TextBoxFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFax.Location = New System.Drawing.Point(481, 463)
        Me.TextBoxFax.MaxLength = 100
        Me.TextBoxFax.Name = "TextBoxFax"
        Me.TextBoxFax.Size = New System.Drawing.Size(134, 22)
        Me.TextBoxFax.TabIndex = 12
        '
        'DateTimePickerJoiningDate
        '
        Me.DateTimePickerJoiningDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerJoiningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerJoiningDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerJoiningDate.Location = New System.Drawing.Point(103, 401)
        Me.DateTimePickerJoiningDate.Name = "DateTimePickerJoiningDate"
        Me.DateTimePickerJoiningDate.Size = New System.Drawing.Size(84, 22)
        Me.DateTimePickerJoiningDate.TabIndex = 9
        '
        'ComboBoxStatus
        '
        Me.ComboBoxStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatus.FormattingEnabled = True
        Me.ComboBoxStatus.Location = New System.Drawing.Point(101, 552)
        Me.ComboBoxStatus.Name = "ComboBoxStatus"
        Me.ComboBoxStatus.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxStatus.TabIndex = 17
        '
        'ComboBoxEducation
        '
        Me.ComboBoxEducation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxEducation.FormattingEnabled = True
        Me.ComboBoxEducation.Items.AddRange(New Object() {"Class 1", "Class 2", "Class 3", "Class 4", "Class 5", "Class 6", "Class 7", "Class 8", "Class 9", "Class 10", "SSC", "HSC", "Honors", "Masters", "MPhil", "Doctorate"})
        Me.ComboBoxEducation.Location = New System.Drawing.Point(106, 76)
        Me.ComboBoxEducation.Name = "ComboBoxEducation"
        Me.ComboBoxEducation.Size = New System.Drawing.Size(159, 21)
        Me.ComboBoxEducation.TabIndex = 3
        '
        'ComboBoxMemberType
        '
        Me.ComboBoxMemberType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMemberType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxMemberType.FormattingEnabled = True
        Me.ComboBoxMemberType.Items.AddRange(New Object() {"User", "Employee", "Teacher", "Member", "Doctor", "Patient", "Family", "Health Care Professionals", "Guardian", "Other"})
        Me.ComboBoxMemberType.Location = New System.Drawing.Point(101, 525)
        Me.ComboBoxMemberType.Name = "ComboBoxMemberType"
        Me.ComboBoxMemberType.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxMemberType.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 527)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 16)
        Me.Label20.TabIndex = 366
        Me.Label20.Text = "Member Type"
        '
        'ButtonDeleteImage
        '
        Me.ButtonDeleteImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteImage.Location = New System.Drawing.Point(452, 50)
        Me.ButtonDeleteImage.Name = "ButtonDeleteImage"
        Me.ButtonDeleteImage.Size = New System.Drawing.Size(56, 23)
        Me.ButtonDeleteImage.TabIndex = 369
        Me.ButtonDeleteImage.Text = "Delete"
        Me.ButtonDeleteImage.UseVisualStyleBackColor = True
        '
        'ButtonAddUpdatePicture
        '
        Me.ButtonAddUpdatePicture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdatePicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdatePicture.Location = New System.Drawing.Point(370, 50)
        Me.ButtonAddUpdatePicture.Name = "ButtonAddUpdatePicture"
        Me.ButtonAddUpdatePicture.Size = New System.Drawing.Size(81, 23)
        Me.ButtonAddUpdatePicture.TabIndex = 368
        Me.ButtonAddUpdatePicture.Text = "Add/Update"
        Me.ButtonAddUpdatePicture.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(216, 404)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 370
        Me.Label4.Text = "Department"
        '
        'ComboBoxMemberID
        '
        Me.ComboBoxMemberID.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMemberID.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMemberID.Enabled = False
        Me.ComboBoxMemberID.FormattingEnabled = True
        Me.ComboBoxMemberID.Location = New System.Drawing.Point(105, 4)
        Me.ComboBoxMemberID.Name = "ComboBoxMemberID"
        Me.ComboBoxMemberID.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxMemberID.TabIndex = 0
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBrowse.Location = New System.Drawing.Point(504, 15)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(58, 24)
        Me.ButtonBrowse.TabIndex = 379
        Me.ButtonBrowse.Text = "Browse"
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName.Location = New System.Drawing.Point(38, 17)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(463, 20)
        Me.TextBoxFileName.TabIndex = 374
        '
        'ButtonFileUpload
        '
        Me.ButtonFileUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFileUpload.Location = New System.Drawing.Point(562, 15)
        Me.ButtonFileUpload.Name = "ButtonFileUpload"
        Me.ButtonFileUpload.Size = New System.Drawing.Size(50, 24)
        Me.ButtonFileUpload.TabIndex = 378
        Me.ButtonFileUpload.Text = "Upload"
        '
        'ButtonShowDocument
        '
        Me.ButtonShowDocument.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowDocument.Location = New System.Drawing.Point(1272, 514)
        Me.ButtonShowDocument.Name = "ButtonShowDocument"
        Me.ButtonShowDocument.Size = New System.Drawing.Size(56, 24)
        Me.ButtonShowDocument.TabIndex = 377
        Me.ButtonShowDocument.Text = "Open"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(629, 518)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 17)
        Me.Label24.TabIndex = 376
        Me.Label24.Text = "Documents"
        '
        'ComboBoxDocuments
        '
        Me.ComboBoxDocuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDocuments.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDocuments.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDocuments.FormattingEnabled = True
        Me.ComboBoxDocuments.Location = New System.Drawing.Point(730, 516)
        Me.ComboBoxDocuments.Name = "ComboBoxDocuments"
        Me.ComboBoxDocuments.Size = New System.Drawing.Size(541, 21)
        Me.ComboBoxDocuments.TabIndex = 19
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1158, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 16)
        Me.Label25.TabIndex = 383
        Me.Label25.Text = "Total Member:"
        '
        'LabelTotalMember
        '
        Me.LabelTotalMember.AutoSize = True
        Me.LabelTotalMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalMember.Location = New System.Drawing.Point(1256, 64)
        Me.LabelTotalMember.Name = "LabelTotalMember"
        Me.LabelTotalMember.Size = New System.Drawing.Size(15, 16)
        Me.LabelTotalMember.TabIndex = 384
        Me.LabelTotalMember.Text = "0"
        '
        'CheckBoxPoliceVarification
        '
        Me.CheckBoxPoliceVarification.AutoSize = True
        Me.CheckBoxPoliceVarification.Location = New System.Drawing.Point(446, 83)
        Me.CheckBoxPoliceVarification.Name = "CheckBoxPoliceVarification"
        Me.CheckBoxPoliceVarification.Size = New System.Drawing.Size(93, 17)
        Me.CheckBoxPoliceVarification.TabIndex = 18
        Me.CheckBoxPoliceVarification.Text = "Police Varified"
        Me.CheckBoxPoliceVarification.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.ComboBoxThana4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxThana)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubDistrict4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubDistrict)
        Me.GroupBox1.Controls.Add(Me.TextBoxZipCode4)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.TextBoxAddress4)
        Me.GroupBox1.Controls.Add(Me.TextBoxAddress2)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDistrict4)
        Me.GroupBox1.Controls.Add(Me.TextBoxZipCode)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDistrict)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(-4, 249)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(623, 148)
        Me.GroupBox1.TabIndex = 388
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Permanent Address"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 32)
        Me.Label31.TabIndex = 591
        Me.Label31.Text = "House/Road/Area"
        '
        'ComboBoxThana4
        '
        Me.ComboBoxThana4.AccessibleDescription = ""
        Me.ComboBoxThana4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxThana4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxThana4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxThana4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxThana4.FormattingEnabled = True
        Me.ComboBoxThana4.Location = New System.Drawing.Point(369, 100)
        Me.ComboBoxThana4.Name = "ComboBoxThana4"
        Me.ComboBoxThana4.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxThana4.Sorted = True
        Me.ComboBoxThana4.TabIndex = 589
        '
        'ComboBoxThana
        '
        Me.ComboBoxThana.AccessibleDescription = ""
        Me.ComboBoxThana.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxThana.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxThana.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxThana.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxThana.FormattingEnabled = True
        Me.ComboBoxThana.Location = New System.Drawing.Point(106, 100)
        Me.ComboBoxThana.Name = "ComboBoxThana"
        Me.ComboBoxThana.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxThana.Sorted = True
        Me.ComboBoxThana.TabIndex = 589
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.Location = New System.Drawing.Point(16, 102)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 16)
        Me.Label30.TabIndex = 590
        Me.Label30.Text = "Thana"
        '
        'ComboBoxCountry4
        '
        Me.ComboBoxCountry4.AccessibleDescription = ""
        Me.ComboBoxCountry4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCountry4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry4.FormattingEnabled = True
        Me.ComboBoxCountry4.ItemHeight = 13
        Me.ComboBoxCountry4.Location = New System.Drawing.Point(471, 124)
        Me.ComboBoxCountry4.Name = "ComboBoxCountry4"
        Me.ComboBoxCountry4.Size = New System.Drawing.Size(149, 21)
        Me.ComboBoxCountry4.Sorted = True
        Me.ComboBoxCountry4.TabIndex = 8
        '
        'ComboBoxSubDistrict4
        '
        Me.ComboBoxSubDistrict4.AccessibleDescription = ""
        Me.ComboBoxSubDistrict4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSubDistrict4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSubDistrict4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSubDistrict4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxSubDistrict4.FormattingEnabled = True
        Me.ComboBoxSubDistrict4.Location = New System.Drawing.Point(369, 76)
        Me.ComboBoxSubDistrict4.Name = "ComboBoxSubDistrict4"
        Me.ComboBoxSubDistrict4.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxSubDistrict4.Sorted = True
        Me.ComboBoxSubDistrict4.TabIndex = 587
        '
        'ComboBoxSubDistrict
        '
        Me.ComboBoxSubDistrict.AccessibleDescription = ""
        Me.ComboBoxSubDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSubDistrict.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSubDistrict.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSubDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxSubDistrict.FormattingEnabled = True
        Me.ComboBoxSubDistrict.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxSubDistrict.Location = New System.Drawing.Point(106, 76)
        Me.ComboBoxSubDistrict.Name = "ComboBoxSubDistrict"
        Me.ComboBoxSubDistrict.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxSubDistrict.Sorted = True
        Me.ComboBoxSubDistrict.TabIndex = 587
        '
        'TextBoxZipCode4
        '
        Me.TextBoxZipCode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZipCode4.Location = New System.Drawing.Point(184, 124)
        Me.TextBoxZipCode4.MaxLength = 100
        Me.TextBoxZipCode4.Multiline = True
        Me.TextBoxZipCode4.Name = "TextBoxZipCode4"
        Me.TextBoxZipCode4.Size = New System.Drawing.Size(73, 20)
        Me.TextBoxZipCode4.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.Location = New System.Drawing.Point(16, 79)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 16)
        Me.Label29.TabIndex = 588
        Me.Label29.Text = "Sub Dist."
        '
        'TextBoxAddress4
        '
        Me.TextBoxAddress4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress4.Location = New System.Drawing.Point(365, 15)
        Me.TextBoxAddress4.MaxLength = 100
        Me.TextBoxAddress4.Multiline = True
        Me.TextBoxAddress4.Name = "TextBoxAddress4"
        Me.TextBoxAddress4.Size = New System.Drawing.Size(257, 33)
        Me.TextBoxAddress4.TabIndex = 5
        '
        'ComboBoxDistrict4
        '
        Me.ComboBoxDistrict4.AccessibleDescription = ""
        Me.ComboBoxDistrict4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDistrict4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDistrict4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDistrict4.FormattingEnabled = True
        Me.ComboBoxDistrict4.Location = New System.Drawing.Point(369, 52)
        Me.ComboBoxDistrict4.Name = "ComboBoxDistrict4"
        Me.ComboBoxDistrict4.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxDistrict4.Sorted = True
        Me.ComboBoxDistrict4.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label6.Location = New System.Drawing.Point(-1, 492)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(623, 2)
        Me.Label6.TabIndex = 389
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 17)
        Me.Label28.TabIndex = 391
        Me.Label28.Text = "File"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.ButtonFileUpload)
        Me.GroupBox2.Controls.Add(Me.TextBoxFileName)
        Me.GroupBox2.Controls.Add(Me.ButtonBrowse)
        Me.GroupBox2.Location = New System.Drawing.Point(627, 314)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(617, 47)
        Me.GroupBox2.TabIndex = 392
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Include Member Documents"
        '
        'ComboBoxMarritalStatus
        '
        Me.ComboBoxMarritalStatus.AccessibleDescription = ""
        Me.ComboBoxMarritalStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMarritalStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMarritalStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMarritalStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxMarritalStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMarritalStatus.FormattingEnabled = True
        Me.ComboBoxMarritalStatus.ItemHeight = 13
        Me.ComboBoxMarritalStatus.Items.AddRange(New Object() {"", "Divorced", "Married", "Separated", "Single", "Widowed"})
        Me.ComboBoxMarritalStatus.Location = New System.Drawing.Point(101, 499)
        Me.ComboBoxMarritalStatus.Name = "ComboBoxMarritalStatus"
        Me.ComboBoxMarritalStatus.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxMarritalStatus.Sorted = True
        Me.ComboBoxMarritalStatus.TabIndex = 15
        '
        'ButtonShowMemberDetials
        '
        Me.ButtonShowMemberDetials.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowMemberDetials.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonShowMemberDetials.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowMemberDetials.Location = New System.Drawing.Point(1230, 573)
        Me.ButtonShowMemberDetials.Name = "ButtonShowMemberDetials"
        Me.ButtonShowMemberDetials.Size = New System.Drawing.Size(157, 45)
        Me.ButtonShowMemberDetials.TabIndex = 394
        Me.ButtonShowMemberDetials.Text = "Add/&Edit Member Details"
        Me.ButtonShowMemberDetials.UseVisualStyleBackColor = False
        '
        'CheckBoxChildrenPrint
        '
        Me.CheckBoxChildrenPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxChildrenPrint.AutoSize = True
        Me.CheckBoxChildrenPrint.Location = New System.Drawing.Point(632, 549)
        Me.CheckBoxChildrenPrint.Name = "CheckBoxChildrenPrint"
        Me.CheckBoxChildrenPrint.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxChildrenPrint.TabIndex = 395
        Me.CheckBoxChildrenPrint.Text = "Children"
        Me.CheckBoxChildrenPrint.UseVisualStyleBackColor = True
        '
        'CheckBoxEducationPrint
        '
        Me.CheckBoxEducationPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxEducationPrint.AutoSize = True
        Me.CheckBoxEducationPrint.Location = New System.Drawing.Point(696, 549)
        Me.CheckBoxEducationPrint.Name = "CheckBoxEducationPrint"
        Me.CheckBoxEducationPrint.Size = New System.Drawing.Size(74, 17)
        Me.CheckBoxEducationPrint.TabIndex = 396
        Me.CheckBoxEducationPrint.Text = "Education"
        Me.CheckBoxEducationPrint.UseVisualStyleBackColor = True
        '
        'CheckBoxTrainingPrint
        '
        Me.CheckBoxTrainingPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTrainingPrint.AutoSize = True
        Me.CheckBoxTrainingPrint.Location = New System.Drawing.Point(770, 549)
        Me.CheckBoxTrainingPrint.Name = "CheckBoxTrainingPrint"
        Me.CheckBoxTrainingPrint.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxTrainingPrint.TabIndex = 397
        Me.CheckBoxTrainingPrint.Text = "Training"
        Me.CheckBoxTrainingPrint.UseVisualStyleBackColor = True
        '
        'CheckBoxExperiencePrint
        '
        Me.CheckBoxExperiencePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxExperiencePrint.AutoSize = True
        Me.CheckBoxExperiencePrint.Location = New System.Drawing.Point(835, 549)
        Me.CheckBoxExperiencePrint.Name = "CheckBoxExperiencePrint"
        Me.CheckBoxExperiencePrint.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxExperiencePrint.TabIndex = 398
        Me.CheckBoxExperiencePrint.Text = "Experience"
        Me.CheckBoxExperiencePrint.UseVisualStyleBackColor = True
        '
        'CheckBoxReferencePrint
        '
        Me.CheckBoxReferencePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxReferencePrint.AutoSize = True
        Me.CheckBoxReferencePrint.Location = New System.Drawing.Point(916, 549)
        Me.CheckBoxReferencePrint.Name = "CheckBoxReferencePrint"
        Me.CheckBoxReferencePrint.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxReferencePrint.TabIndex = 399
        Me.CheckBoxReferencePrint.Text = "Reference"
        Me.CheckBoxReferencePrint.UseVisualStyleBackColor = True
        '
        'CheckBoxPoliceCasePrint
        '
        Me.CheckBoxPoliceCasePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPoliceCasePrint.AutoSize = True
        Me.CheckBoxPoliceCasePrint.Location = New System.Drawing.Point(996, 549)
        Me.CheckBoxPoliceCasePrint.Name = "CheckBoxPoliceCasePrint"
        Me.CheckBoxPoliceCasePrint.Size = New System.Drawing.Size(150, 17)
        Me.CheckBoxPoliceCasePrint.TabIndex = 400
        Me.CheckBoxPoliceCasePrint.Text = "Allegations && Police Cases"
        Me.CheckBoxPoliceCasePrint.UseVisualStyleBackColor = True
        '
        'ButtonPrintPreviewMemberDetails
        '
        Me.ButtonPrintPreviewMemberDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreviewMemberDetails.Location = New System.Drawing.Point(631, 577)
        Me.ButtonPrintPreviewMemberDetails.Name = "ButtonPrintPreviewMemberDetails"
        Me.ButtonPrintPreviewMemberDetails.Size = New System.Drawing.Size(261, 25)
        Me.ButtonPrintPreviewMemberDetails.TabIndex = 401
        Me.ButtonPrintPreviewMemberDetails.Text = "&Print preview member details with selected items"
        '
        'ButtonDeleteSignature
        '
        Me.ButtonDeleteSignature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteSignature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteSignature.Location = New System.Drawing.Point(714, 392)
        Me.ButtonDeleteSignature.Name = "ButtonDeleteSignature"
        Me.ButtonDeleteSignature.Size = New System.Drawing.Size(56, 25)
        Me.ButtonDeleteSignature.TabIndex = 406
        Me.ButtonDeleteSignature.Text = "Delete"
        Me.ButtonDeleteSignature.UseVisualStyleBackColor = True
        '
        'ButtonAddUpdateSignature
        '
        Me.ButtonAddUpdateSignature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddUpdateSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdateSignature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdateSignature.Location = New System.Drawing.Point(632, 392)
        Me.ButtonAddUpdateSignature.Name = "ButtonAddUpdateSignature"
        Me.ButtonAddUpdateSignature.Size = New System.Drawing.Size(81, 25)
        Me.ButtonAddUpdateSignature.TabIndex = 405
        Me.ButtonAddUpdateSignature.Text = "Add/Update"
        Me.ButtonAddUpdateSignature.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(630, 368)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 403
        Me.Label26.Text = "Signature"
        '
        'PictureBoxSignature
        '
        Me.PictureBoxSignature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSignature.Location = New System.Drawing.Point(799, 365)
        Me.PictureBoxSignature.Name = "PictureBoxSignature"
        Me.PictureBoxSignature.Size = New System.Drawing.Size(83, 65)
        Me.PictureBoxSignature.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSignature.TabIndex = 402
        Me.PictureBoxSignature.TabStop = False
        '
        'TextBoxSearchByDepartment
        '
        Me.TextBoxSearchByDepartment.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByDepartment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByDepartment.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByDepartment.Location = New System.Drawing.Point(869, 61)
        Me.TextBoxSearchByDepartment.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByDepartment.Name = "TextBoxSearchByDepartment"
        Me.TextBoxSearchByDepartment.Size = New System.Drawing.Size(99, 24)
        Me.TextBoxSearchByDepartment.TabIndex = 602
        '
        'TextBoxSearchByName
        '
        Me.TextBoxSearchByName.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByName.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByName.Location = New System.Drawing.Point(769, 61)
        Me.TextBoxSearchByName.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByName.Name = "TextBoxSearchByName"
        Me.TextBoxSearchByName.Size = New System.Drawing.Size(99, 24)
        Me.TextBoxSearchByName.TabIndex = 601
        '
        'TextBoxSearchByID
        '
        Me.TextBoxSearchByID.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByID.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByID.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByID.Location = New System.Drawing.Point(668, 61)
        Me.TextBoxSearchByID.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByID.Name = "TextBoxSearchByID"
        Me.TextBoxSearchByID.Size = New System.Drawing.Size(100, 24)
        Me.TextBoxSearchByID.TabIndex = 600
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSearch.BackgroundImage = My.Resources.Resources.Search
        Me.ButtonSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSearch.Location = New System.Drawing.Point(1354, 59)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(30, 26)
        Me.ButtonSearch.TabIndex = 603
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'TextBoxSearchByMobile
        '
        Me.TextBoxSearchByMobile.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByMobile.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByMobile.Location = New System.Drawing.Point(969, 61)
        Me.TextBoxSearchByMobile.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByMobile.Name = "TextBoxSearchByMobile"
        Me.TextBoxSearchByMobile.Size = New System.Drawing.Size(99, 24)
        Me.TextBoxSearchByMobile.TabIndex = 604
        '
        'CheckBoxDiseasesAndTreatment
        '
        Me.CheckBoxDiseasesAndTreatment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDiseasesAndTreatment.AutoSize = True
        Me.CheckBoxDiseasesAndTreatment.Location = New System.Drawing.Point(1150, 549)
        Me.CheckBoxDiseasesAndTreatment.Name = "CheckBoxDiseasesAndTreatment"
        Me.CheckBoxDiseasesAndTreatment.Size = New System.Drawing.Size(129, 17)
        Me.CheckBoxDiseasesAndTreatment.TabIndex = 605
        Me.CheckBoxDiseasesAndTreatment.Text = "Diseases && Treatment"
        Me.CheckBoxDiseasesAndTreatment.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ComboBoxThana3)
        Me.GroupBox3.Controls.Add(Me.ComboBoxThana1)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.ComboBoxCountry3)
        Me.GroupBox3.Controls.Add(Me.ComboBoxSubDistrict3)
        Me.GroupBox3.Controls.Add(Me.ComboBoxSubDistrict1)
        Me.GroupBox3.Controls.Add(Me.TextBoxZipCode3)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.ComboBoxCountry1)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.TextBoxZipCode1)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.ComboBoxDistrict3)
        Me.GroupBox3.Controls.Add(Me.ComboBoxDistrict1)
        Me.GroupBox3.Controls.Add(Me.TextBoxAddress3)
        Me.GroupBox3.Controls.Add(Me.TextBoxAddress1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(-4, 98)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(623, 150)
        Me.GroupBox3.TabIndex = 592
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Current Address                        English                                                                     Local Language"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 35)
        Me.Label17.TabIndex = 591
        Me.Label17.Text = "House/Road/Area"
        '
        'ComboBoxThana3
        '
        Me.ComboBoxThana3.AccessibleDescription = ""
        Me.ComboBoxThana3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxThana3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxThana3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxThana3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxThana3.FormattingEnabled = True
        Me.ComboBoxThana3.Location = New System.Drawing.Point(369, 100)
        Me.ComboBoxThana3.Name = "ComboBoxThana3"
        Me.ComboBoxThana3.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxThana3.Sorted = True
        Me.ComboBoxThana3.TabIndex = 589
        '
        'ComboBoxThana1
        '
        Me.ComboBoxThana1.AccessibleDescription = ""
        Me.ComboBoxThana1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxThana1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxThana1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxThana1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxThana1.FormattingEnabled = True
        Me.ComboBoxThana1.Location = New System.Drawing.Point(109, 100)
        Me.ComboBoxThana1.Name = "ComboBoxThana1"
        Me.ComboBoxThana1.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxThana1.Sorted = True
        Me.ComboBoxThana1.TabIndex = 589
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label32.Location = New System.Drawing.Point(16, 102)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 16)
        Me.Label32.TabIndex = 590
        Me.Label32.Text = "Thana"
        '
        'ComboBoxCountry3
        '
        Me.ComboBoxCountry3.AccessibleDescription = ""
        Me.ComboBoxCountry3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCountry3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry3.FormattingEnabled = True
        Me.ComboBoxCountry3.ItemHeight = 13
        Me.ComboBoxCountry3.Location = New System.Drawing.Point(471, 126)
        Me.ComboBoxCountry3.Name = "ComboBoxCountry3"
        Me.ComboBoxCountry3.Size = New System.Drawing.Size(149, 21)
        Me.ComboBoxCountry3.Sorted = True
        Me.ComboBoxCountry3.TabIndex = 8
        '
        'ComboBoxSubDistrict3
        '
        Me.ComboBoxSubDistrict3.AccessibleDescription = ""
        Me.ComboBoxSubDistrict3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSubDistrict3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSubDistrict3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSubDistrict3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxSubDistrict3.FormattingEnabled = True
        Me.ComboBoxSubDistrict3.Location = New System.Drawing.Point(369, 76)
        Me.ComboBoxSubDistrict3.Name = "ComboBoxSubDistrict3"
        Me.ComboBoxSubDistrict3.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxSubDistrict3.Sorted = True
        Me.ComboBoxSubDistrict3.TabIndex = 587
        '
        'ComboBoxSubDistrict1
        '
        Me.ComboBoxSubDistrict1.AccessibleDescription = ""
        Me.ComboBoxSubDistrict1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSubDistrict1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSubDistrict1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSubDistrict1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.ComboBoxSubDistrict1.FormattingEnabled = True
        Me.ComboBoxSubDistrict1.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxSubDistrict1.Location = New System.Drawing.Point(109, 76)
        Me.ComboBoxSubDistrict1.Name = "ComboBoxSubDistrict1"
        Me.ComboBoxSubDistrict1.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxSubDistrict1.Sorted = True
        Me.ComboBoxSubDistrict1.TabIndex = 587
        '
        'TextBoxZipCode3
        '
        Me.TextBoxZipCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZipCode3.Location = New System.Drawing.Point(184, 126)
        Me.TextBoxZipCode3.MaxLength = 100
        Me.TextBoxZipCode3.Multiline = True
        Me.TextBoxZipCode3.Name = "TextBoxZipCode3"
        Me.TextBoxZipCode3.Size = New System.Drawing.Size(73, 20)
        Me.TextBoxZipCode3.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label33.Location = New System.Drawing.Point(16, 79)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 16)
        Me.Label33.TabIndex = 588
        Me.Label33.Text = "Sub Dist."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(263, 128)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 16)
        Me.Label34.TabIndex = 344
        Me.Label34.Text = "Country"
        '
        'ComboBoxCountry1
        '
        Me.ComboBoxCountry1.AccessibleDescription = ""
        Me.ComboBoxCountry1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCountry1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry1.FormattingEnabled = True
        Me.ComboBoxCountry1.ItemHeight = 13
        Me.ComboBoxCountry1.Location = New System.Drawing.Point(320, 126)
        Me.ComboBoxCountry1.Name = "ComboBoxCountry1"
        Me.ComboBoxCountry1.Size = New System.Drawing.Size(145, 21)
        Me.ComboBoxCountry1.Sorted = True
        Me.ComboBoxCountry1.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(16, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 16)
        Me.Label35.TabIndex = 346
        Me.Label35.Text = "District"
        '
        'TextBoxZipCode1
        '
        Me.TextBoxZipCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZipCode1.Location = New System.Drawing.Point(107, 126)
        Me.TextBoxZipCode1.MaxLength = 100
        Me.TextBoxZipCode1.Multiline = True
        Me.TextBoxZipCode1.Name = "TextBoxZipCode1"
        Me.TextBoxZipCode1.Size = New System.Drawing.Size(73, 20)
        Me.TextBoxZipCode1.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 128)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(62, 16)
        Me.Label36.TabIndex = 347
        Me.Label36.Text = "Zip Code"
        '
        'ComboBoxDistrict3
        '
        Me.ComboBoxDistrict3.AccessibleDescription = ""
        Me.ComboBoxDistrict3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDistrict3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDistrict3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDistrict3.FormattingEnabled = True
        Me.ComboBoxDistrict3.Location = New System.Drawing.Point(369, 52)
        Me.ComboBoxDistrict3.Name = "ComboBoxDistrict3"
        Me.ComboBoxDistrict3.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxDistrict3.Sorted = True
        Me.ComboBoxDistrict3.TabIndex = 6
        '
        'ComboBoxDistrict1
        '
        Me.ComboBoxDistrict1.AccessibleDescription = ""
        Me.ComboBoxDistrict1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDistrict1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDistrict1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDistrict1.FormattingEnabled = True
        Me.ComboBoxDistrict1.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxDistrict1.Location = New System.Drawing.Point(109, 52)
        Me.ComboBoxDistrict1.Name = "ComboBoxDistrict1"
        Me.ComboBoxDistrict1.Size = New System.Drawing.Size(252, 21)
        Me.ComboBoxDistrict1.Sorted = True
        Me.ComboBoxDistrict1.TabIndex = 6
        '
        'TextBoxAddress3
        '
        Me.TextBoxAddress3.Location = New System.Drawing.Point(365, 17)
        Me.TextBoxAddress3.MaxLength = 100
        Me.TextBoxAddress3.Multiline = True
        Me.TextBoxAddress3.Name = "TextBoxAddress3"
        Me.TextBoxAddress3.Size = New System.Drawing.Size(257, 32)
        Me.TextBoxAddress3.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(622, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 623)
        Me.Label15.TabIndex = 286
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1280, 307)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 607
        Me.Label5.Text = "Member Password"
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(1280, 324)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(108, 20)
        Me.txtPassword.TabIndex = 606
        '
        'ButtonChangeMemberPassword
        '
        Me.ButtonChangeMemberPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonChangeMemberPassword.Location = New System.Drawing.Point(1279, 350)
        Me.ButtonChangeMemberPassword.Name = "ButtonChangeMemberPassword"
        Me.ButtonChangeMemberPassword.Size = New System.Drawing.Size(108, 22)
        Me.ButtonChangeMemberPassword.TabIndex = 608
        Me.ButtonChangeMemberPassword.Text = "Change Password"
        '
        'ButtonMemberCard1
        '
        Me.ButtonMemberCard1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonMemberCard1.Location = New System.Drawing.Point(893, 577)
        Me.ButtonMemberCard1.Name = "ButtonMemberCard1"
        Me.ButtonMemberCard1.Size = New System.Drawing.Size(95, 25)
        Me.ButtonMemberCard1.TabIndex = 613
        Me.ButtonMemberCard1.Text = "Member Card 1"
        '
        'PictureBoxMemberIDBarcode
        '
        Me.PictureBoxMemberIDBarcode.Location = New System.Drawing.Point(917, 4)
        Me.PictureBoxMemberIDBarcode.Name = "PictureBoxMemberIDBarcode"
        Me.PictureBoxMemberIDBarcode.Size = New System.Drawing.Size(174, 20)
        Me.PictureBoxMemberIDBarcode.TabIndex = 614
        Me.PictureBoxMemberIDBarcode.TabStop = False
        '
        'ButtonDeleteFile
        '
        Me.ButtonDeleteFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteFile.Location = New System.Drawing.Point(1328, 514)
        Me.ButtonDeleteFile.Name = "ButtonDeleteFile"
        Me.ButtonDeleteFile.Size = New System.Drawing.Size(56, 24)
        Me.ButtonDeleteFile.TabIndex = 615
        Me.ButtonDeleteFile.Text = "Delete"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(443, 466)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 16)
        Me.Label14.TabIndex = 352
        Me.Label14.Text = "Fax"
        '
        'DataGridViewDepartment
        '
        Me.DataGridViewDepartment.AllowUserToAddRows = False
        Me.DataGridViewDepartment.AllowUserToDeleteRows = False
        Me.DataGridViewDepartment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDepartment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDepartment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DepartmentSelect, Me.DepartmentCode, Me.DepartmentName, Me.DepartmentNameDisplay, Me.DepartmentDescription})
        Me.DataGridViewDepartment.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewDepartment.Location = New System.Drawing.Point(302, 399)
        Me.DataGridViewDepartment.Name = "DataGridViewDepartment"
        Me.DataGridViewDepartment.RowHeadersVisible = False
        Me.DataGridViewDepartment.Size = New System.Drawing.Size(315, 64)
        Me.DataGridViewDepartment.TabIndex = 616
        '
        'DepartmentSelect
        '
        Me.DepartmentSelect.HeaderText = "Select"
        Me.DepartmentSelect.Name = "DepartmentSelect"
        Me.DepartmentSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DepartmentSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DepartmentSelect.Width = 50
        '
        'DepartmentCode
        '
        Me.DepartmentCode.HeaderText = "Code"
        Me.DepartmentCode.Name = "DepartmentCode"
        Me.DepartmentCode.ReadOnly = True
        Me.DepartmentCode.Width = 60
        '
        'DepartmentName
        '
        Me.DepartmentName.HeaderText = "Department"
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.Width = 300
        '
        'DepartmentNameDisplay
        '
        Me.DepartmentNameDisplay.HeaderText = "Display Name"
        Me.DepartmentNameDisplay.Name = "DepartmentNameDisplay"
        Me.DepartmentNameDisplay.Width = 150
        '
        'DepartmentDescription
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepartmentDescription.DefaultCellStyle = DataGridViewCellStyle14
        Me.DepartmentDescription.HeaderText = "Description"
        Me.DepartmentDescription.Name = "DepartmentDescription"
        Me.DepartmentDescription.Width = 600
        '
        'ButtonShowAllMembers
        '
        Me.ButtonShowAllMembers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonShowAllMembers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowAllMembers.Location = New System.Drawing.Point(630, 29)
        Me.ButtonShowAllMembers.Name = "ButtonShowAllMembers"
        Me.ButtonShowAllMembers.Size = New System.Drawing.Size(138, 25)
        Me.ButtonShowAllMembers.TabIndex = 617
        Me.ButtonShowAllMembers.Text = "Load All Members"
        Me.ButtonShowAllMembers.UseVisualStyleBackColor = True
        '
        'ButtonCard2
        '
        Me.ButtonCard2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCard2.Location = New System.Drawing.Point(990, 577)
        Me.ButtonCard2.Name = "ButtonCard2"
        Me.ButtonCard2.Size = New System.Drawing.Size(57, 25)
        Me.ButtonCard2.TabIndex = 618
        Me.ButtonCard2.Text = "Card 2"
        '
        'ComboBoxStatusFor
        '
        Me.ComboBoxStatusFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStatusFor.FormattingEnabled = True
        Me.ComboBoxStatusFor.Items.AddRange(New Object() {"", "Absent- Without Information", "Family Problems Termination", "Physicality Sickness", "Misconduct with employees", "Excessive Duty", "Shifting Duty", "Better Opportunity ", "Switch to other organization ", "Dis- Satisfaction of Job/ COC", "Others"})
        Me.ComboBoxStatusFor.Location = New System.Drawing.Point(296, 552)
        Me.ComboBoxStatusFor.Name = "ComboBoxStatusFor"
        Me.ComboBoxStatusFor.Size = New System.Drawing.Size(185, 21)
        Me.ComboBoxStatusFor.TabIndex = 619
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(265, 554)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 16)
        Me.Label23.TabIndex = 620
        Me.Label23.Text = "For"
        '
        'DateTimePickerStatusDate
        '
        Me.DateTimePickerStatusDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerStatusDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerStatusDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerStatusDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerStatusDate.Location = New System.Drawing.Point(529, 551)
        Me.DateTimePickerStatusDate.Name = "DateTimePickerStatusDate"
        Me.DateTimePickerStatusDate.Size = New System.Drawing.Size(87, 22)
        Me.DateTimePickerStatusDate.TabIndex = 621
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(486, 554)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(36, 16)
        Me.Label41.TabIndex = 622
        Me.Label41.Text = "Date"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(5, 432)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 17)
        Me.Label42.TabIndex = 830
        Me.Label42.Text = "Note:"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Location = New System.Drawing.Point(101, 429)
        Me.TextBoxRemarks.MaxLength = 200
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(196, 34)
        Me.TextBoxRemarks.TabIndex = 829
        '
        'TextBoxMemberName1
        '
        Me.TextBoxMemberName1.Location = New System.Drawing.Point(323, 28)
        Me.TextBoxMemberName1.MaxLength = 100
        Me.TextBoxMemberName1.Name = "TextBoxMemberName1"
        Me.TextBoxMemberName1.Size = New System.Drawing.Size(214, 20)
        Me.TextBoxMemberName1.TabIndex = 831
        '
        'ComboBoxEducation1
        '
        Me.ComboBoxEducation1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxEducation1.FormattingEnabled = True
        Me.ComboBoxEducation1.Items.AddRange(New Object() {"Class 1", "Class 2", "Class 3", "Class 4", "Class 5", "Class 6", "Class 7", "Class 8", "Class 9", "Class 10", "SSC", "HSC", "Honors", "Masters", "MPhil", "Doctorate"})
        Me.ComboBoxEducation1.Location = New System.Drawing.Point(271, 76)
        Me.ComboBoxEducation1.Name = "ComboBoxEducation1"
        Me.ComboBoxEducation1.Size = New System.Drawing.Size(159, 21)
        Me.ComboBoxEducation1.TabIndex = 832
        '
        'ComboBoxMarritalStatus1
        '
        Me.ComboBoxMarritalStatus1.AccessibleDescription = ""
        Me.ComboBoxMarritalStatus1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMarritalStatus1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMarritalStatus1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMarritalStatus1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxMarritalStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMarritalStatus1.FormattingEnabled = True
        Me.ComboBoxMarritalStatus1.ItemHeight = 13
        Me.ComboBoxMarritalStatus1.Location = New System.Drawing.Point(267, 500)
        Me.ComboBoxMarritalStatus1.Name = "ComboBoxMarritalStatus1"
        Me.ComboBoxMarritalStatus1.Size = New System.Drawing.Size(157, 21)
        Me.ComboBoxMarritalStatus1.Sorted = True
        Me.ComboBoxMarritalStatus1.TabIndex = 835
        '
        'ComboBoxMemberType1
        '
        Me.ComboBoxMemberType1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMemberType1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxMemberType1.FormattingEnabled = True
        Me.ComboBoxMemberType1.Location = New System.Drawing.Point(267, 526)
        Me.ComboBoxMemberType1.Name = "ComboBoxMemberType1"
        Me.ComboBoxMemberType1.Size = New System.Drawing.Size(157, 21)
        Me.ComboBoxMemberType1.TabIndex = 836
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(629, 482)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 17)
        Me.Label27.TabIndex = 840
        Me.Label27.Text = "Details:"
        '
        'TextBoxAccountDetails
        '
        Me.TextBoxAccountDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAccountDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAccountDetails.Location = New System.Drawing.Point(730, 482)
        Me.TextBoxAccountDetails.Multiline = True
        Me.TextBoxAccountDetails.Name = "TextBoxAccountDetails"
        Me.TextBoxAccountDetails.Size = New System.Drawing.Size(180, 31)
        Me.TextBoxAccountDetails.TabIndex = 838
        '
        'TextBoxAccountNo
        '
        Me.TextBoxAccountNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAccountNo.Location = New System.Drawing.Point(730, 435)
        Me.TextBoxAccountNo.Name = "TextBoxAccountNo"
        Me.TextBoxAccountNo.Size = New System.Drawing.Size(180, 20)
        Me.TextBoxAccountNo.TabIndex = 837
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(629, 433)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 17)
        Me.Label43.TabIndex = 839
        Me.Label43.Text = "Account No."
        '
        'ButtonClear
        '
        Me.ButtonClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(267, 2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(55, 26)
        Me.ButtonClear.TabIndex = 842
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoCode
        '
        Me.CheckBoxAutoCode.AutoSize = True
        Me.CheckBoxAutoCode.Checked = True
        Me.CheckBoxAutoCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoCode.Location = New System.Drawing.Point(331, 6)
        Me.CheckBoxAutoCode.Name = "CheckBoxAutoCode"
        Me.CheckBoxAutoCode.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxAutoCode.TabIndex = 841
        Me.CheckBoxAutoCode.Text = "Auto ID "
        Me.CheckBoxAutoCode.UseVisualStyleBackColor = True
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdate.Location = New System.Drawing.Point(381, 580)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(98, 39)
        Me.ButtonUpdate.TabIndex = 843
        Me.ButtonUpdate.Text = "&Update"
        '
        'ComboBoxPaymentType
        '
        Me.ComboBoxPaymentType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaymentType.FormattingEnabled = True
        Me.ComboBoxPaymentType.Location = New System.Drawing.Point(730, 458)
        Me.ComboBoxPaymentType.Name = "ComboBoxPaymentType"
        Me.ComboBoxPaymentType.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxPaymentType.TabIndex = 844
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label44.Location = New System.Drawing.Point(629, 460)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(99, 17)
        Me.Label44.TabIndex = 845
        Me.Label44.Text = "Payment Type"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "First Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Middle Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Last Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Email Address"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Address 1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "City"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Zipcode"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Joining Date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Birth Date"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Phone Number"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Fax Number"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Mobile Number"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Marital Status"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Education"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "User Type"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "MemberImage"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Bio-Data"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 200
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Sub District"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Thana"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 200
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Current District"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Current Zipcode"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Current Country"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 200
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Current SubDistrict"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Current Thana"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Is Authorized"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Authorization By"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Authorization Details"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Is Approved"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Approved By"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Approval Details"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 60
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 300
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn37.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 600
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 60
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Width = 300
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn40.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 600
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn41.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 600
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Display Name"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 150
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn43.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Width = 600
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn44.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 600
        '
        'TextBoxGrossSalary
        '
        Me.TextBoxGrossSalary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGrossSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGrossSalary.Location = New System.Drawing.Point(1030, 435)
        Me.TextBoxGrossSalary.Name = "TextBoxGrossSalary"
        Me.TextBoxGrossSalary.Size = New System.Drawing.Size(116, 20)
        Me.TextBoxGrossSalary.TabIndex = 846
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(928, 437)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 17)
        Me.Label38.TabIndex = 847
        Me.Label38.Text = "Gross Salary"
        '
        'ComboBoxEmployeePosition
        '
        Me.ComboBoxEmployeePosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxEmployeePosition.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxEmployeePosition.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEmployeePosition.FormattingEnabled = True
        Me.ComboBoxEmployeePosition.Location = New System.Drawing.Point(1030, 488)
        Me.ComboBoxEmployeePosition.Name = "ComboBoxEmployeePosition"
        Me.ComboBoxEmployeePosition.Size = New System.Drawing.Size(241, 21)
        Me.ComboBoxEmployeePosition.Sorted = True
        Me.ComboBoxEmployeePosition.TabIndex = 851
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(928, 492)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 17)
        Me.Label37.TabIndex = 850
        Me.Label37.Text = "Position / Rank"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(928, 466)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 17)
        Me.Label39.TabIndex = 849
        Me.Label39.Text = "HR Status"
        '
        'ComboBoxHRStatus
        '
        Me.ComboBoxHRStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxHRStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxHRStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxHRStatus.FormattingEnabled = True
        Me.ComboBoxHRStatus.Location = New System.Drawing.Point(1030, 462)
        Me.ComboBoxHRStatus.Name = "ComboBoxHRStatus"
        Me.ComboBoxHRStatus.Size = New System.Drawing.Size(241, 21)
        Me.ComboBoxHRStatus.Sorted = True
        Me.ComboBoxHRStatus.TabIndex = 848
        '
        'Members
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1391, 622)
        Me.Controls.Add(Me.ComboBoxEmployeePosition)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.ComboBoxHRStatus)
        Me.Controls.Add(Me.TextBoxGrossSalary)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.ComboBoxPaymentType)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.CheckBoxAutoCode)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBoxAccountDetails)
        Me.Controls.Add(Me.TextBoxAccountNo)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ComboBoxMemberType1)
        Me.Controls.Add(Me.ComboBoxMarritalStatus1)
        Me.Controls.Add(Me.ComboBoxEducation1)
        Me.Controls.Add(Me.TextBoxMemberName1)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.DateTimePickerStatusDate)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.ComboBoxStatusFor)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ButtonCard2)
        Me.Controls.Add(Me.ButtonShowAllMembers)
        Me.Controls.Add(Me.DataGridViewDepartment)
        Me.Controls.Add(Me.ButtonDeleteFile)
        Me.Controls.Add(Me.PictureBoxMemberIDBarcode)
        Me.Controls.Add(Me.ButtonMemberCard1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CheckBoxDiseasesAndTreatment)
        Me.Controls.Add(Me.TextBoxSearchByMobile)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.TextBoxSearchByDepartment)
        Me.Controls.Add(Me.TextBoxSearchByName)
        Me.Controls.Add(Me.TextBoxSearchByID)
        Me.Controls.Add(Me.ButtonDeleteSignature)
        Me.Controls.Add(Me.ButtonAddUpdateSignature)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBoxSignature)
        Me.Controls.Add(Me.ButtonPrintPreviewMemberDetails)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.CheckBoxPoliceCasePrint)
        Me.Controls.Add(Me.CheckBoxReferencePrint)
        Me.Controls.Add(Me.CheckBoxExperiencePrint)
        Me.Controls.Add(Me.CheckBoxTrainingPrint)
        Me.Controls.Add(Me.CheckBoxEducationPrint)
        Me.Controls.Add(Me.CheckBoxChildrenPrint)
        Me.Controls.Add(Me.ButtonShowMemberDetials)
        Me.Controls.Add(Me.ComboBoxMarritalStatus)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBoxMemberName)
        Me.Controls.Add(Me.CheckBoxPoliceVarification)
        Me.Controls.Add(Me.LabelTotalMember)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.ButtonShowDocument)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ComboBoxDocuments)
        Me.Controls.Add(Me.ComboBoxMemberID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonDeleteImage)
        Me.Controls.Add(Me.ButtonAddUpdatePicture)
        Me.Controls.Add(Me.ComboBoxMemberType)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ComboBoxEducation)
        Me.Controls.Add(Me.ComboBoxStatus)
        Me.Controls.Add(Me.DateTimePickerJoiningDate)
        Me.Controls.Add(Me.TextBoxFax)
        Me.Controls.Add(Me.DateTimePickerDateofBirth)
        Me.Controls.Add(Me.TextBoxEmail)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxMobile)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxPhone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PictureBoxMember)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonChangeMemberPassword)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Members"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Members"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBoxSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBoxMemberIDBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
