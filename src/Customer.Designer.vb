Partial Class Customer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCompanyTitle = New System.Windows.Forms.TextBox()
        Me.LabelMobile = New System.Windows.Forms.Label()
        Me.LabelTelephone = New System.Windows.Forms.Label()
        Me.LabelCountry = New System.Windows.Forms.Label()
        Me.LabelCity = New System.Windows.Forms.Label()
        Me.LabelAddress1 = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.LabelFax = New System.Windows.Forms.Label()
        Me.LabelZipCode = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.LabelWeb = New System.Windows.Forms.Label()
        Me.cboBranchType = New System.Windows.Forms.ComboBox()
        Me.LabelAddress2 = New System.Windows.Forms.Label()
        Me.TextBoxAddress2 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CUSTOMER_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_TITLE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_ADDRESS_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_ADDRESS_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_ADDRESS_CITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_ADDRESS_ZIPCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_ADDRESS_COUNTRY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_TELEPHONE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_FAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_MOBILE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_EMAIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUSTOMER_WEB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PASSPORT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CustomerShortName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelList = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdatePicture = New System.Windows.Forms.Button()
        Me.PictureBoxMember = New System.Windows.Forms.PictureBox()
        Me.LabelNID = New System.Windows.Forms.Label()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.LabelPassport = New System.Windows.Forms.Label()
        Me.TextBoxPassport = New System.Windows.Forms.TextBox()
        Me.LabelFather = New System.Windows.Forms.Label()
        Me.TextBoxCompany = New System.Windows.Forms.TextBox()
        Me.LabelMother = New System.Windows.Forms.Label()
        Me.TextBoxDesignation = New System.Windows.Forms.TextBox()
        Me.LabelSubDisctrict = New System.Windows.Forms.Label()
        Me.TextBoxAddressSubDistrict = New System.Windows.Forms.TextBox()
        Me.LabelUnion = New System.Windows.Forms.Label()
        Me.TextBoxAddressUnion = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteQR = New System.Windows.Forms.Button()
        Me.ButtonAddQR = New System.Windows.Forms.Button()
        Me.PictureBoxQR = New System.Windows.Forms.PictureBox()
        Me.ButtonCustomerCard = New System.Windows.Forms.Button()
        Me.ButtonGenerateQR = New System.Windows.Forms.Button()
        Me.PictureBoxCustomerIDBarcode = New System.Windows.Forms.PictureBox()
        Me.TextBoxDivision = New System.Windows.Forms.TextBox()
        Me.LabelDivision = New System.Windows.Forms.Label()
        Me.DateTimePickerBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelDOB = New System.Windows.Forms.Label()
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
        Me.LabelContactPerson = New System.Windows.Forms.Label()
        Me.TextBoxContactPerson = New System.Windows.Forms.TextBox()
        Me.LabelContactPersonAddress = New System.Windows.Forms.Label()
        Me.TextBoxContactPersonAddress = New System.Windows.Forms.TextBox()
        Me.CheckBoxCustomerActive = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxBank4Branch = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalBankGuarantee = New System.Windows.Forms.TextBox()
        Me.TextBoxBank4Name = New System.Windows.Forms.TextBox()
        Me.TextBoxBank4GuranteeAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerBank4GuaranteeExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxBank3Branch = New System.Windows.Forms.TextBox()
        Me.TextBoxBank3Name = New System.Windows.Forms.TextBox()
        Me.TextBoxBank3GuranteeAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerBank3GuaranteeExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxBank2Branch = New System.Windows.Forms.TextBox()
        Me.TextBoxBank2Name = New System.Windows.Forms.TextBox()
        Me.TextBoxBank2GuranteeAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerBank2GuaranteeExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxBank1Branch = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxBank1Name = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxBank1GuranteeAmount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePickerBank1GuaranteeExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxCredit4Details = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalCreditApprove = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit4Name = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit4Amount = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxCredit3Details = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit3Name = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit3Amount = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxCredit2Details = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit2Name = New System.Windows.Forms.TextBox()
        Me.TextBoxCredit2Amount = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxCredit1Details = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxCredit1Name = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxCredit1Amount = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBoxAttachFile = New System.Windows.Forms.CheckBox()
        Me.ButtonEmailSave = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxEMailSubject = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxEmailMessage = New System.Windows.Forms.TextBox()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelEmailTo = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxInitialAmount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxTotalCreditLimit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxOpeningAmount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxGeneralLimit = New System.Windows.Forms.TextBox()
        Me.ButtonNewCustomer = New System.Windows.Forms.Button()
        Me.ButtonShowAllCustomer = New System.Windows.Forms.Button()
        Me.ButtonCreditLimitExpire = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonCustomerLedger = New System.Windows.Forms.Button()
        Me.ButtonLogBook = New System.Windows.Forms.Button()
        Me.CheckBoxIsDefault = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxShortName = New System.Windows.Forms.TextBox()
        Me.ComboBoxInvoiceFormat = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBoxTermsAndConditions = New System.Windows.Forms.TextBox()
        Me.TextBoxTradeTerms = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCustomerIDBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(148, 458)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(358, 24)
        Me.txtEmail.TabIndex = 20
        '
        'txtMobile
        '
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(367, 406)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(137, 24)
        Me.txtMobile.TabIndex = 17
        '
        'txtFax
        '
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(148, 432)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 24)
        Me.txtFax.TabIndex = 18
        '
        'txtTelephone
        '
        Me.txtTelephone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephone.Location = New System.Drawing.Point(148, 406)
        Me.txtTelephone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelephone.MaxLength = 100
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(150, 24)
        Me.txtTelephone.TabIndex = 16
        '
        'txtWeb
        '
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(367, 432)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeb.MaxLength = 100
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(137, 24)
        Me.txtWeb.TabIndex = 19
        '
        'txtZipCode
        '
        Me.txtZipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.Location = New System.Drawing.Point(148, 323)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZipCode.MaxLength = 10
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(67, 24)
        Me.txtZipCode.TabIndex = 10
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(148, 349)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(151, 24)
        Me.txtCity.TabIndex = 12
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(148, 219)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddress.MaxLength = 100
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(204, 24)
        Me.txtAddress.TabIndex = 6
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyTitle.Location = New System.Drawing.Point(146, 82)
        Me.txtCompanyTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompanyTitle.MaxLength = 100
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Size = New System.Drawing.Size(228, 24)
        Me.txtCompanyTitle.TabIndex = 2
        '
        'LabelMobile
        '
        Me.LabelMobile.AutoSize = True
        Me.LabelMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMobile.Location = New System.Drawing.Point(304, 410)
        Me.LabelMobile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.Size = New System.Drawing.Size(49, 16)
        Me.LabelMobile.TabIndex = 16
        Me.LabelMobile.Text = "Mobile"
        '
        'LabelTelephone
        '
        Me.LabelTelephone.AutoSize = True
        Me.LabelTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTelephone.Location = New System.Drawing.Point(6, 410)
        Me.LabelTelephone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTelephone.Name = "LabelTelephone"
        Me.LabelTelephone.Size = New System.Drawing.Size(74, 16)
        Me.LabelTelephone.TabIndex = 17
        Me.LabelTelephone.Text = "Telephone"
        '
        'LabelCountry
        '
        Me.LabelCountry.AutoSize = True
        Me.LabelCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCountry.Location = New System.Drawing.Point(300, 381)
        Me.LabelCountry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCountry.Name = "LabelCountry"
        Me.LabelCountry.Size = New System.Drawing.Size(53, 16)
        Me.LabelCountry.TabIndex = 18
        Me.LabelCountry.Text = "Country"
        '
        'LabelCity
        '
        Me.LabelCity.AutoSize = True
        Me.LabelCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCity.Location = New System.Drawing.Point(6, 353)
        Me.LabelCity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCity.Name = "LabelCity"
        Me.LabelCity.Size = New System.Drawing.Size(48, 16)
        Me.LabelCity.TabIndex = 19
        Me.LabelCity.Text = "District"
        '
        'LabelAddress1
        '
        Me.LabelAddress1.AutoSize = True
        Me.LabelAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddress1.Location = New System.Drawing.Point(6, 222)
        Me.LabelAddress1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAddress1.Name = "LabelAddress1"
        Me.LabelAddress1.Size = New System.Drawing.Size(105, 16)
        Me.LabelAddress1.TabIndex = 20
        Me.LabelAddress1.Text = "Address/Village"
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(6, 86)
        Me.LabelTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(34, 16)
        Me.LabelTitle.TabIndex = 21
        Me.LabelTitle.Text = "Title"
        '
        'LabelType
        '
        Me.LabelType.AutoSize = True
        Me.LabelType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelType.Location = New System.Drawing.Point(6, 193)
        Me.LabelType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(40, 16)
        Me.LabelType.TabIndex = 22
        Me.LabelType.Text = "Type"
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmail.Location = New System.Drawing.Point(6, 462)
        Me.LabelEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(42, 16)
        Me.LabelEmail.TabIndex = 23
        Me.LabelEmail.Text = "Email"
        '
        'LabelFax
        '
        Me.LabelFax.AutoSize = True
        Me.LabelFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFax.Location = New System.Drawing.Point(6, 436)
        Me.LabelFax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFax.Name = "LabelFax"
        Me.LabelFax.Size = New System.Drawing.Size(30, 16)
        Me.LabelFax.TabIndex = 24
        Me.LabelFax.Text = "Fax"
        '
        'LabelZipCode
        '
        Me.LabelZipCode.AutoSize = True
        Me.LabelZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZipCode.Location = New System.Drawing.Point(6, 327)
        Me.LabelZipCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelZipCode.Name = "LabelZipCode"
        Me.LabelZipCode.Size = New System.Drawing.Size(100, 16)
        Me.LabelZipCode.TabIndex = 25
        Me.LabelZipCode.Text = "Zip Code/Ward"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(429, 652)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 34)
        Me.btnSave.TabIndex = 21
        Me.btnSave.Text = "&Save"
        '
        'cboCountry
        '
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"AFGHANISTAN", "AKROTIRI", "ALBANIA", "ALGERIA", "AMERICAN SAMOA", "ANDORRA", "ANGOLA", "ANGUILLA", "ANTARCTICA", "ANTIGUA AND BARBUDA", "ARGENTINA", "ARMENIA", "ARUBA", "ASHMORE AND CARTIER ISLANDS", "AUSTRALIA", "AUSTRIA", "AZERBAIJAN", "BAHAMAS, THE", "BAHRAIN", "BANGLADESH", "BARBADOS", "BASSAS DA INDIA", "BELARUS", "BELGIUM", "BELIZE", "BENIN", "BERMUDA", "BHUTAN", "BOLIVIA", "BOSNIA AND HERZEGOVINA", "BOTSWANA", "BOUVET ISLAND", "BRAZIL", "BRITISH INDIAN OCEAN TERRITORY", "BRITISH VIRGIN ISLANDS", "BRUNEI", "BULGARIA", "BURKINA FASO", "BURMA", "BURUNDI", "CAMBODIA", "CAMEROON", "CANADA", "CAPE VERDE", "CAYMAN ISLANDS", "CENTRAL AFRICAN REPUBLIC", "CHAD", "CHILE", "CHINA", "CHRISTMAS ISLAND", "CLIPPERTON ISLAND", "COCOS (KEELING) ISLANDS", "COLOMBIA", "COMOROS", "CONGO, DEMOCRATIC REPUBLIC OF THE", "CONGO, REPUBLIC OF THE", "COOK ISLANDS", "CORAL SEA ISLANDS", "COSTA RICA", "COTE D'IVOIRE", "CROATIA", "CUBA", "CYPRUS", "CZECH REPUBLIC", "DENMARK", "DHEKELIA", "DJIBOUTI", "DOMINICA", "DOMINICAN REPUBLIC", "ECUADOR", "EGYPT", "EL SALVADOR", "EQUATORIAL GUINEA", "ERITREA", "ESTONIA", "ETHIOPIA", "EUROPA ISLAND", "FALKLAND ISLANDS (ISLAS MALVINAS)", "FAROE ISLANDS", "FIJI", "FINLAND", "FRANCE", "FRENCH GUIANA", "FRENCH POLYNESIA", "FRENCH SOUTHERN AND ANTARCTIC LANDS", "GABON", "GAMBIA, THE", "GAZA STRIP", "GEORGIA", "GERMANY", "GHANA", "GIBRALTAR", "GLORIOSO ISLANDS", "GREECE", "GREENLAND", "GRENADA", "GUADELOUPE", "GUAM", "GUATEMALA", "GUERNSEY", "GUINEA", "GUINEA-BISSAU", "GUYANA", "HAITI", "HEARD ISLAND AND MCDONALD ISLANDS", "HOLY SEE (VATICAN CITY)", "HONDURAS", "HONG KONG", "HUNGARY", "ICELAND", "INDIA", "INDONESIA", "IRAN", "IRAQ", "IRELAND", "ISLE OF MAN", "ISRAEL", "ITALY", "JAMAICA", "JAN MAYEN", "JAPAN", "JERSEY", "JORDAN", "JUAN DE NOVA ISLAND", "KAZAKHSTAN", "KENYA", "KIRIBATI", "KOREA, NORTH", "KOREA, SOUTH", "KUWAIT", "KYRGYZSTAN", "LAOS", "LATVIA", "LEBANON", "LESOTHO", "LIBERIA", "LIBYA", "LIECHTENSTEIN", "LITHUANIA", "LUXEMBOURG", "MACAU", "MACEDONIA", "MADAGASCAR", "MALAWI", "MALAYSIA", "MALDIVES", "MALI", "MALTA", "MARSHALL ISLANDS", "MARTINIQUE", "MAURITANIA", "MAURITIUS", "MAYOTTE", "MEXICO", "MICRONESIA, FEDERATED STATES OF", "MOLDOVA", "MONACO", "MONGOLIA", "MONTSERRAT", "MOROCCO", "MOZAMBIQUE", "NAMIBIA", "NAURU", "NAVASSA ISLAND", "NEPAL", "NETHERLANDS", "NETHERLANDS ANTILLES", "NEW CALEDONIA", "NEW ZEALAND", "NICARAGUA", "NIGER", "NIGERIA", "NIUE", "NORFOLK ISLAND", "NORTHERN MARIANA ISLANDS", "NORWAY", "OMAN", "PAKISTAN", "PALAU", "PANAMA", "PAPUA NEW GUINEA", "PARACEL ISLANDS", "PARAGUAY", "PERU", "PHILIPPINES", "PITCAIRN ISLANDS", "POLAND", "PORTUGAL", "PUERTO RICO", "QATAR", "REUNION", "ROMANIA", "RUSSIA", "RWANDA", "SAINT HELENA", "SAINT KITTS AND NEVIS", "SAINT LUCIA", "SAINT PIERRE AND MIQUELON", "SAINT VINCENT AND THE GRENADINES", "SAMOA", "SAN MARINO", "SAO TOME AND PRINCIPE", "SAUDI ARABIA", "SENEGAL", "SERBIA AND MONTENEGRO", "SEYCHELLES", "SIERRA LEONE", "SINGAPORE", "SLOVAKIA", "SLOVENIA", "SOLOMON ISLANDS", "SOMALIA", "SOUTH AFRICA", "SOUTH GEORGIA AND THE SOUTH SANDWICH ISLANDS", "SPAIN", "SPRATLY ISLANDS", "SRI LANKA", "SUDAN", "SURINAME", "SVALBARD", "SWAZILAND", "SWEDEN", "SWITZERLAND", "SYRIA", "TAIWAN", "TAJIKISTAN", "TANZANIA", "THAILAND", "TIMOR-LESTE", "TOGO", "TOKELAU", "TONGA", "TRINIDAD AND TOBAGO", "TROMELIN ISLAND", "TUNISIA", "TURKEY", "TURKMENISTAN", "TURKS AND CAICOS ISLANDS", "TUVALU", "UGANDA", "UKRAINE", "UNITED ARAB EMIRATES", "UNITED KINGDOM", "UNITED STATES", "URUGUAY", "UZBEKISTAN", "VANUATU", "VENEZUELA", "VIETNAM", "VIRGIN ISLANDS", "WAKE ISLAND", "WALLIS AND FUTUNA", "WEST BANK", "WESTERN SAHARA", "YEMEN", "ZAMBIA", "ZIMBABWE"})
        Me.cboCountry.Location = New System.Drawing.Point(367, 376)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(137, 26)
        Me.cboCountry.Sorted = True
        Me.cboCountry.TabIndex = 15
        '
        'LabelWeb
        '
        Me.LabelWeb.AutoSize = True
        Me.LabelWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeb.Location = New System.Drawing.Point(304, 436)
        Me.LabelWeb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelWeb.Name = "LabelWeb"
        Me.LabelWeb.Size = New System.Drawing.Size(37, 16)
        Me.LabelWeb.TabIndex = 23
        Me.LabelWeb.Text = "Web"
        '
        'cboBranchType
        '
        Me.cboBranchType.AccessibleDescription = ""
        Me.cboBranchType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboBranchType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBranchType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboBranchType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchType.FormattingEnabled = True
        Me.cboBranchType.Items.AddRange(New Object() {"Foreign", "Local"})
        Me.cboBranchType.Location = New System.Drawing.Point(149, 188)
        Me.cboBranchType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBranchType.Name = "cboBranchType"
        Me.cboBranchType.Size = New System.Drawing.Size(203, 26)
        Me.cboBranchType.Sorted = True
        Me.cboBranchType.TabIndex = 5
        '
        'LabelAddress2
        '
        Me.LabelAddress2.AutoSize = True
        Me.LabelAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddress2.Location = New System.Drawing.Point(6, 248)
        Me.LabelAddress2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAddress2.Name = "LabelAddress2"
        Me.LabelAddress2.Size = New System.Drawing.Size(72, 16)
        Me.LabelAddress2.TabIndex = 55
        Me.LabelAddress2.Text = "Post Office"
        '
        'TextBoxAddress2
        '
        Me.TextBoxAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(148, 245)
        Me.TextBoxAddress2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(356, 24)
        Me.TextBoxAddress2.TabIndex = 7
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CUSTOMER_CODE, Me.CUSTOMER_NAME, Me.CUSTOMER_TITLE, Me.CUSTOMER_TYPE, Me.CUSTOMER_ADDRESS_1, Me.CUSTOMER_ADDRESS_2, Me.CUSTOMER_ADDRESS_CITY, Me.CUSTOMER_ADDRESS_ZIPCODE, Me.CUSTOMER_ADDRESS_COUNTRY, Me.CUSTOMER_TELEPHONE, Me.CUSTOMER_FAX, Me.CUSTOMER_MOBILE, Me.CUSTOMER_EMAIL, Me.CUSTOMER_WEB, Me.NID, Me.PASSPORT, Me.CustomerActive, Me.CustomerShortName, Me.InvoiceFormat})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(536, 65)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(609, 362)
        Me.DataGridView1.TabIndex = 200
        '
        'CUSTOMER_CODE
        '
        Me.CUSTOMER_CODE.Frozen = True
        Me.CUSTOMER_CODE.HeaderText = "Code"
        Me.CUSTOMER_CODE.Name = "CUSTOMER_CODE"
        Me.CUSTOMER_CODE.ReadOnly = True
        '
        'CUSTOMER_NAME
        '
        Me.CUSTOMER_NAME.Frozen = True
        Me.CUSTOMER_NAME.HeaderText = "Name"
        Me.CUSTOMER_NAME.Name = "CUSTOMER_NAME"
        Me.CUSTOMER_NAME.ReadOnly = True
        '
        'CUSTOMER_TITLE
        '
        Me.CUSTOMER_TITLE.HeaderText = "Title"
        Me.CUSTOMER_TITLE.Name = "CUSTOMER_TITLE"
        Me.CUSTOMER_TITLE.ReadOnly = True
        '
        'CUSTOMER_TYPE
        '
        Me.CUSTOMER_TYPE.HeaderText = "Type"
        Me.CUSTOMER_TYPE.Name = "CUSTOMER_TYPE"
        Me.CUSTOMER_TYPE.ReadOnly = True
        '
        'CUSTOMER_ADDRESS_1
        '
        Me.CUSTOMER_ADDRESS_1.HeaderText = "Address 1"
        Me.CUSTOMER_ADDRESS_1.Name = "CUSTOMER_ADDRESS_1"
        Me.CUSTOMER_ADDRESS_1.ReadOnly = True
        '
        'CUSTOMER_ADDRESS_2
        '
        Me.CUSTOMER_ADDRESS_2.HeaderText = "Address 2"
        Me.CUSTOMER_ADDRESS_2.Name = "CUSTOMER_ADDRESS_2"
        Me.CUSTOMER_ADDRESS_2.ReadOnly = True
        '
        'CUSTOMER_ADDRESS_CITY
        '
        Me.CUSTOMER_ADDRESS_CITY.HeaderText = "City"
        Me.CUSTOMER_ADDRESS_CITY.Name = "CUSTOMER_ADDRESS_CITY"
        Me.CUSTOMER_ADDRESS_CITY.ReadOnly = True
        '
        'CUSTOMER_ADDRESS_ZIPCODE
        '
        Me.CUSTOMER_ADDRESS_ZIPCODE.HeaderText = "Zip"
        Me.CUSTOMER_ADDRESS_ZIPCODE.Name = "CUSTOMER_ADDRESS_ZIPCODE"
        Me.CUSTOMER_ADDRESS_ZIPCODE.ReadOnly = True
        '
        'CUSTOMER_ADDRESS_COUNTRY
        '
        Me.CUSTOMER_ADDRESS_COUNTRY.HeaderText = "Country"
        Me.CUSTOMER_ADDRESS_COUNTRY.Name = "CUSTOMER_ADDRESS_COUNTRY"
        Me.CUSTOMER_ADDRESS_COUNTRY.ReadOnly = True
        '
        'CUSTOMER_TELEPHONE
        '
        Me.CUSTOMER_TELEPHONE.HeaderText = "Telephone"
        Me.CUSTOMER_TELEPHONE.Name = "CUSTOMER_TELEPHONE"
        Me.CUSTOMER_TELEPHONE.ReadOnly = True
        '
        'CUSTOMER_FAX
        '
        Me.CUSTOMER_FAX.HeaderText = "Fax"
        Me.CUSTOMER_FAX.Name = "CUSTOMER_FAX"
        Me.CUSTOMER_FAX.ReadOnly = True
        '
        'CUSTOMER_MOBILE
        '
        Me.CUSTOMER_MOBILE.HeaderText = "Mobile"
        Me.CUSTOMER_MOBILE.Name = "CUSTOMER_MOBILE"
        Me.CUSTOMER_MOBILE.ReadOnly = True
        '
        'CUSTOMER_EMAIL
        '
        Me.CUSTOMER_EMAIL.HeaderText = "Email"
        Me.CUSTOMER_EMAIL.Name = "CUSTOMER_EMAIL"
        Me.CUSTOMER_EMAIL.ReadOnly = True
        '
        'CUSTOMER_WEB
        '
        Me.CUSTOMER_WEB.HeaderText = "Web"
        Me.CUSTOMER_WEB.Name = "CUSTOMER_WEB"
        Me.CUSTOMER_WEB.ReadOnly = True
        '
        'NID
        '
        Me.NID.HeaderText = "NID"
        Me.NID.Name = "NID"
        Me.NID.ReadOnly = True
        '
        'PASSPORT
        '
        Me.PASSPORT.HeaderText = "PASSPORT"
        Me.PASSPORT.Name = "PASSPORT"
        Me.PASSPORT.ReadOnly = True
        '
        'CustomerActive
        '
        Me.CustomerActive.HeaderText = "Active"
        Me.CustomerActive.Name = "CustomerActive"
        Me.CustomerActive.ReadOnly = True
        Me.CustomerActive.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CustomerActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'CustomerShortName
        '
        Me.CustomerShortName.HeaderText = "Short Name"
        Me.CustomerShortName.Name = "CustomerShortName"
        Me.CustomerShortName.ReadOnly = True
        '
        'InvoiceFormat
        '
        Me.InvoiceFormat.HeaderText = "Format"
        Me.InvoiceFormat.Name = "InvoiceFormat"
        Me.InvoiceFormat.ReadOnly = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(-6, 643)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(532, 2)
        Me.Label14.TabIndex = 56
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCode.Location = New System.Drawing.Point(6, 34)
        Me.LabelCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(105, 16)
        Me.LabelCode.TabIndex = 59
        Me.LabelCode.Text = "Customer ID No."
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Enabled = False
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(146, 30)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.MaxLength = 10
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxCode.TabIndex = 0
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(6, 60)
        Me.LabelName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(45, 16)
        Me.LabelName.TabIndex = 63
        Me.LabelName.Text = "Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(146, 56)
        Me.txtCompanyName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompanyName.MaxLength = 50
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(228, 24)
        Me.txtCompanyName.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(525, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 765)
        Me.Label16.TabIndex = 64
        '
        'LabelList
        '
        Me.LabelList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelList.ForeColor = System.Drawing.Color.Black
        Me.LabelList.Location = New System.Drawing.Point(534, 22)
        Me.LabelList.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelList.Name = "LabelList"
        Me.LabelList.Size = New System.Drawing.Size(126, 27)
        Me.LabelList.TabIndex = 250
        Me.LabelList.Text = "Customer"
        Me.LabelList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(849, 3)
        Me.GroupBoxSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSearch.Size = New System.Drawing.Size(294, 53)
        Me.GroupBoxSearch.TabIndex = 249
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(9, 19)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(275, 24)
        Me.TextBoxSearchValue.TabIndex = 14
        '
        'ButtonDeleteImage
        '
        Me.ButtonDeleteImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteImage.Location = New System.Drawing.Point(378, 187)
        Me.ButtonDeleteImage.Name = "ButtonDeleteImage"
        Me.ButtonDeleteImage.Size = New System.Drawing.Size(141, 25)
        Me.ButtonDeleteImage.TabIndex = 377
        Me.ButtonDeleteImage.Text = "Delete Photo"
        Me.ButtonDeleteImage.UseVisualStyleBackColor = True
        '
        'ButtonAddUpdatePicture
        '
        Me.ButtonAddUpdatePicture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdatePicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdatePicture.Location = New System.Drawing.Point(378, 160)
        Me.ButtonAddUpdatePicture.Name = "ButtonAddUpdatePicture"
        Me.ButtonAddUpdatePicture.Size = New System.Drawing.Size(141, 25)
        Me.ButtonAddUpdatePicture.TabIndex = 376
        Me.ButtonAddUpdatePicture.Text = "Add/Update Photo"
        Me.ButtonAddUpdatePicture.UseVisualStyleBackColor = True
        '
        'PictureBoxMember
        '
        Me.PictureBoxMember.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxMember.Location = New System.Drawing.Point(380, 5)
        Me.PictureBoxMember.Name = "PictureBoxMember"
        Me.PictureBoxMember.Size = New System.Drawing.Size(139, 127)
        Me.PictureBoxMember.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMember.TabIndex = 374
        Me.PictureBoxMember.TabStop = False
        '
        'LabelNID
        '
        Me.LabelNID.AutoSize = True
        Me.LabelNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNID.Location = New System.Drawing.Point(218, 327)
        Me.LabelNID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelNID.Name = "LabelNID"
        Me.LabelNID.Size = New System.Drawing.Size(74, 16)
        Me.LabelNID.TabIndex = 379
        Me.LabelNID.Text = "National ID"
        '
        'TextBoxNID
        '
        Me.TextBoxNID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNID.Location = New System.Drawing.Point(367, 323)
        Me.TextBoxNID.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxNID.MaxLength = 100
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.Size = New System.Drawing.Size(137, 24)
        Me.TextBoxNID.TabIndex = 11
        '
        'LabelPassport
        '
        Me.LabelPassport.AutoSize = True
        Me.LabelPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPassport.Location = New System.Drawing.Point(300, 353)
        Me.LabelPassport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPassport.Name = "LabelPassport"
        Me.LabelPassport.Size = New System.Drawing.Size(62, 16)
        Me.LabelPassport.TabIndex = 381
        Me.LabelPassport.Text = "Passport"
        '
        'TextBoxPassport
        '
        Me.TextBoxPassport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPassport.Location = New System.Drawing.Point(367, 349)
        Me.TextBoxPassport.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxPassport.MaxLength = 100
        Me.TextBoxPassport.Name = "TextBoxPassport"
        Me.TextBoxPassport.Size = New System.Drawing.Size(137, 24)
        Me.TextBoxPassport.TabIndex = 13
        '
        'LabelFather
        '
        Me.LabelFather.AutoSize = True
        Me.LabelFather.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFather.Location = New System.Drawing.Point(6, 138)
        Me.LabelFather.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFather.Name = "LabelFather"
        Me.LabelFather.Size = New System.Drawing.Size(66, 16)
        Me.LabelFather.TabIndex = 383
        Me.LabelFather.Text = "Company"
        '
        'TextBoxCompany
        '
        Me.TextBoxCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCompany.Location = New System.Drawing.Point(146, 134)
        Me.TextBoxCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCompany.MaxLength = 100
        Me.TextBoxCompany.Name = "TextBoxCompany"
        Me.TextBoxCompany.Size = New System.Drawing.Size(228, 24)
        Me.TextBoxCompany.TabIndex = 3
        '
        'LabelMother
        '
        Me.LabelMother.AutoSize = True
        Me.LabelMother.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMother.Location = New System.Drawing.Point(6, 164)
        Me.LabelMother.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMother.Name = "LabelMother"
        Me.LabelMother.Size = New System.Drawing.Size(80, 16)
        Me.LabelMother.TabIndex = 385
        Me.LabelMother.Text = "Designation"
        '
        'TextBoxDesignation
        '
        Me.TextBoxDesignation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDesignation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDesignation.Location = New System.Drawing.Point(146, 160)
        Me.TextBoxDesignation.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDesignation.MaxLength = 100
        Me.TextBoxDesignation.Name = "TextBoxDesignation"
        Me.TextBoxDesignation.Size = New System.Drawing.Size(228, 24)
        Me.TextBoxDesignation.TabIndex = 4
        '
        'LabelSubDisctrict
        '
        Me.LabelSubDisctrict.AutoSize = True
        Me.LabelSubDisctrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSubDisctrict.Location = New System.Drawing.Point(6, 300)
        Me.LabelSubDisctrict.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSubDisctrict.Name = "LabelSubDisctrict"
        Me.LabelSubDisctrict.Size = New System.Drawing.Size(75, 16)
        Me.LabelSubDisctrict.TabIndex = 389
        Me.LabelSubDisctrict.Text = "Sub District"
        '
        'TextBoxAddressSubDistrict
        '
        Me.TextBoxAddressSubDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddressSubDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddressSubDistrict.Location = New System.Drawing.Point(148, 297)
        Me.TextBoxAddressSubDistrict.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddressSubDistrict.MaxLength = 100
        Me.TextBoxAddressSubDistrict.Name = "TextBoxAddressSubDistrict"
        Me.TextBoxAddressSubDistrict.Size = New System.Drawing.Size(356, 24)
        Me.TextBoxAddressSubDistrict.TabIndex = 9
        '
        'LabelUnion
        '
        Me.LabelUnion.AutoSize = True
        Me.LabelUnion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnion.Location = New System.Drawing.Point(6, 275)
        Me.LabelUnion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelUnion.Name = "LabelUnion"
        Me.LabelUnion.Size = New System.Drawing.Size(43, 16)
        Me.LabelUnion.TabIndex = 388
        Me.LabelUnion.Text = "Union"
        '
        'TextBoxAddressUnion
        '
        Me.TextBoxAddressUnion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddressUnion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddressUnion.Location = New System.Drawing.Point(148, 271)
        Me.TextBoxAddressUnion.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddressUnion.MaxLength = 100
        Me.TextBoxAddressUnion.Name = "TextBoxAddressUnion"
        Me.TextBoxAddressUnion.Size = New System.Drawing.Size(356, 24)
        Me.TextBoxAddressUnion.TabIndex = 8
        '
        'ButtonDeleteQR
        '
        Me.ButtonDeleteQR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteQR.Location = New System.Drawing.Point(4, 603)
        Me.ButtonDeleteQR.Name = "ButtonDeleteQR"
        Me.ButtonDeleteQR.Size = New System.Drawing.Size(141, 29)
        Me.ButtonDeleteQR.TabIndex = 392
        Me.ButtonDeleteQR.Text = "Delete QR"
        Me.ButtonDeleteQR.UseVisualStyleBackColor = True
        '
        'ButtonAddQR
        '
        Me.ButtonAddQR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddQR.Location = New System.Drawing.Point(4, 573)
        Me.ButtonAddQR.Name = "ButtonAddQR"
        Me.ButtonAddQR.Size = New System.Drawing.Size(141, 28)
        Me.ButtonAddQR.TabIndex = 391
        Me.ButtonAddQR.Text = "Add/Update QR"
        Me.ButtonAddQR.UseVisualStyleBackColor = True
        '
        'PictureBoxQR
        '
        Me.PictureBoxQR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxQR.Location = New System.Drawing.Point(149, 573)
        Me.PictureBoxQR.Name = "PictureBoxQR"
        Me.PictureBoxQR.Size = New System.Drawing.Size(69, 60)
        Me.PictureBoxQR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxQR.TabIndex = 390
        Me.PictureBoxQR.TabStop = False
        '
        'ButtonCustomerCard
        '
        Me.ButtonCustomerCard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCustomerCard.Location = New System.Drawing.Point(994, 656)
        Me.ButtonCustomerCard.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCustomerCard.Name = "ButtonCustomerCard"
        Me.ButtonCustomerCard.Size = New System.Drawing.Size(135, 28)
        Me.ButtonCustomerCard.TabIndex = 393
        Me.ButtonCustomerCard.Text = "Customer Card"
        '
        'ButtonGenerateQR
        '
        Me.ButtonGenerateQR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenerateQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenerateQR.Location = New System.Drawing.Point(365, 572)
        Me.ButtonGenerateQR.Name = "ButtonGenerateQR"
        Me.ButtonGenerateQR.Size = New System.Drawing.Size(141, 28)
        Me.ButtonGenerateQR.TabIndex = 394
        Me.ButtonGenerateQR.Text = "Generate QR"
        Me.ButtonGenerateQR.UseVisualStyleBackColor = True
        '
        'PictureBoxCustomerIDBarcode
        '
        Me.PictureBoxCustomerIDBarcode.Location = New System.Drawing.Point(146, 5)
        Me.PictureBoxCustomerIDBarcode.Name = "PictureBoxCustomerIDBarcode"
        Me.PictureBoxCustomerIDBarcode.Size = New System.Drawing.Size(227, 23)
        Me.PictureBoxCustomerIDBarcode.TabIndex = 395
        Me.PictureBoxCustomerIDBarcode.TabStop = False
        '
        'TextBoxDivision
        '
        Me.TextBoxDivision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDivision.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDivision.Location = New System.Drawing.Point(148, 378)
        Me.TextBoxDivision.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDivision.MaxLength = 50
        Me.TextBoxDivision.Name = "TextBoxDivision"
        Me.TextBoxDivision.Size = New System.Drawing.Size(151, 24)
        Me.TextBoxDivision.TabIndex = 14
        '
        'LabelDivision
        '
        Me.LabelDivision.AutoSize = True
        Me.LabelDivision.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDivision.Location = New System.Drawing.Point(6, 384)
        Me.LabelDivision.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDivision.Name = "LabelDivision"
        Me.LabelDivision.Size = New System.Drawing.Size(56, 16)
        Me.LabelDivision.TabIndex = 397
        Me.LabelDivision.Text = "Division"
        '
        'DateTimePickerBirthDate
        '
        Me.DateTimePickerBirthDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBirthDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBirthDate.Location = New System.Drawing.Point(417, 215)
        Me.DateTimePickerBirthDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.DateTimePickerBirthDate.Size = New System.Drawing.Size(102, 26)
        Me.DateTimePickerBirthDate.TabIndex = 653
        '
        'LabelDOB
        '
        Me.LabelDOB.AutoSize = True
        Me.LabelDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDOB.Location = New System.Drawing.Point(358, 222)
        Me.LabelDOB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDOB.Name = "LabelDOB"
        Me.LabelDOB.Size = New System.Drawing.Size(37, 16)
        Me.LabelDOB.TabIndex = 654
        Me.LabelDOB.Text = "DOB"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Address 1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "City"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Zip"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Web"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "NID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "PASSPORT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'LabelContactPerson
        '
        Me.LabelContactPerson.AutoSize = True
        Me.LabelContactPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContactPerson.Location = New System.Drawing.Point(6, 489)
        Me.LabelContactPerson.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelContactPerson.Name = "LabelContactPerson"
        Me.LabelContactPerson.Size = New System.Drawing.Size(99, 16)
        Me.LabelContactPerson.TabIndex = 656
        Me.LabelContactPerson.Text = "Contact Person"
        '
        'TextBoxContactPerson
        '
        Me.TextBoxContactPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxContactPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxContactPerson.Location = New System.Drawing.Point(148, 485)
        Me.TextBoxContactPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxContactPerson.MaxLength = 100
        Me.TextBoxContactPerson.Name = "TextBoxContactPerson"
        Me.TextBoxContactPerson.Size = New System.Drawing.Size(358, 24)
        Me.TextBoxContactPerson.TabIndex = 655
        '
        'LabelContactPersonAddress
        '
        Me.LabelContactPersonAddress.AutoSize = True
        Me.LabelContactPersonAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContactPersonAddress.Location = New System.Drawing.Point(6, 516)
        Me.LabelContactPersonAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelContactPersonAddress.Name = "LabelContactPersonAddress"
        Me.LabelContactPersonAddress.Size = New System.Drawing.Size(107, 16)
        Me.LabelContactPersonAddress.TabIndex = 658
        Me.LabelContactPersonAddress.Text = "Contact Address"
        '
        'TextBoxContactPersonAddress
        '
        Me.TextBoxContactPersonAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxContactPersonAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxContactPersonAddress.Location = New System.Drawing.Point(148, 512)
        Me.TextBoxContactPersonAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxContactPersonAddress.MaxLength = 100
        Me.TextBoxContactPersonAddress.Multiline = True
        Me.TextBoxContactPersonAddress.Name = "TextBoxContactPersonAddress"
        Me.TextBoxContactPersonAddress.Size = New System.Drawing.Size(358, 56)
        Me.TextBoxContactPersonAddress.TabIndex = 657
        '
        'CheckBoxCustomerActive
        '
        Me.CheckBoxCustomerActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCustomerActive.AutoSize = True
        Me.CheckBoxCustomerActive.Location = New System.Drawing.Point(438, 613)
        Me.CheckBoxCustomerActive.Name = "CheckBoxCustomerActive"
        Me.CheckBoxCustomerActive.Size = New System.Drawing.Size(66, 22)
        Me.CheckBoxCustomerActive.TabIndex = 659
        Me.CheckBoxCustomerActive.Text = "Active"
        Me.CheckBoxCustomerActive.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl1.Location = New System.Drawing.Point(549, 457)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 181)
        Me.TabControl1.TabIndex = 782
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.TextBoxBank4Branch)
        Me.TabPage1.Controls.Add(Me.TextBoxTotalBankGuarantee)
        Me.TabPage1.Controls.Add(Me.TextBoxBank4Name)
        Me.TabPage1.Controls.Add(Me.TextBoxBank4GuranteeAmount)
        Me.TabPage1.Controls.Add(Me.DateTimePickerBank4GuaranteeExpireDate)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TextBoxBank3Branch)
        Me.TabPage1.Controls.Add(Me.TextBoxBank3Name)
        Me.TabPage1.Controls.Add(Me.TextBoxBank3GuranteeAmount)
        Me.TabPage1.Controls.Add(Me.DateTimePickerBank3GuaranteeExpireDate)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBoxBank2Branch)
        Me.TabPage1.Controls.Add(Me.TextBoxBank2Name)
        Me.TabPage1.Controls.Add(Me.TextBoxBank2GuranteeAmount)
        Me.TabPage1.Controls.Add(Me.DateTimePickerBank2GuaranteeExpireDate)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBoxBank1Branch)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBoxBank1Name)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBoxBank1GuranteeAmount)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.DateTimePickerBank1GuaranteeExpireDate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(576, 155)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Bank Guarantee"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 104)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 837
        Me.Label15.Text = "4."
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(318, 132)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 813
        Me.Label17.Text = "Total Guarantee"
        '
        'TextBoxBank4Branch
        '
        Me.TextBoxBank4Branch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank4Branch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank4Branch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank4Branch.Location = New System.Drawing.Point(315, 98)
        Me.TextBoxBank4Branch.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank4Branch.MaxLength = 100
        Me.TextBoxBank4Branch.Name = "TextBoxBank4Branch"
        Me.TextBoxBank4Branch.Size = New System.Drawing.Size(90, 24)
        Me.TextBoxBank4Branch.TabIndex = 836
        '
        'TextBoxTotalBankGuarantee
        '
        Me.TextBoxTotalBankGuarantee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalBankGuarantee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalBankGuarantee.Enabled = False
        Me.TextBoxTotalBankGuarantee.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalBankGuarantee.Location = New System.Drawing.Point(406, 126)
        Me.TextBoxTotalBankGuarantee.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTotalBankGuarantee.MaxLength = 100
        Me.TextBoxTotalBankGuarantee.Name = "TextBoxTotalBankGuarantee"
        Me.TextBoxTotalBankGuarantee.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxTotalBankGuarantee.TabIndex = 812
        '
        'TextBoxBank4Name
        '
        Me.TextBoxBank4Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank4Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank4Name.Location = New System.Drawing.Point(23, 98)
        Me.TextBoxBank4Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank4Name.MaxLength = 100
        Me.TextBoxBank4Name.Name = "TextBoxBank4Name"
        Me.TextBoxBank4Name.Size = New System.Drawing.Size(290, 24)
        Me.TextBoxBank4Name.TabIndex = 835
        '
        'TextBoxBank4GuranteeAmount
        '
        Me.TextBoxBank4GuranteeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank4GuranteeAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank4GuranteeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank4GuranteeAmount.Location = New System.Drawing.Point(406, 98)
        Me.TextBoxBank4GuranteeAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank4GuranteeAmount.MaxLength = 100
        Me.TextBoxBank4GuranteeAmount.Name = "TextBoxBank4GuranteeAmount"
        Me.TextBoxBank4GuranteeAmount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxBank4GuranteeAmount.TabIndex = 833
        '
        'DateTimePickerBank4GuaranteeExpireDate
        '
        Me.DateTimePickerBank4GuaranteeExpireDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerBank4GuaranteeExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBank4GuaranteeExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBank4GuaranteeExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBank4GuaranteeExpireDate.Location = New System.Drawing.Point(482, 99)
        Me.DateTimePickerBank4GuaranteeExpireDate.Name = "DateTimePickerBank4GuaranteeExpireDate"
        Me.DateTimePickerBank4GuaranteeExpireDate.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerBank4GuaranteeExpireDate.TabIndex = 834
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 832
        Me.Label13.Text = "3."
        '
        'TextBoxBank3Branch
        '
        Me.TextBoxBank3Branch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank3Branch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank3Branch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank3Branch.Location = New System.Drawing.Point(315, 73)
        Me.TextBoxBank3Branch.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank3Branch.MaxLength = 100
        Me.TextBoxBank3Branch.Name = "TextBoxBank3Branch"
        Me.TextBoxBank3Branch.Size = New System.Drawing.Size(90, 24)
        Me.TextBoxBank3Branch.TabIndex = 831
        '
        'TextBoxBank3Name
        '
        Me.TextBoxBank3Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank3Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank3Name.Location = New System.Drawing.Point(23, 73)
        Me.TextBoxBank3Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank3Name.MaxLength = 100
        Me.TextBoxBank3Name.Name = "TextBoxBank3Name"
        Me.TextBoxBank3Name.Size = New System.Drawing.Size(290, 24)
        Me.TextBoxBank3Name.TabIndex = 830
        '
        'TextBoxBank3GuranteeAmount
        '
        Me.TextBoxBank3GuranteeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank3GuranteeAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank3GuranteeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank3GuranteeAmount.Location = New System.Drawing.Point(406, 73)
        Me.TextBoxBank3GuranteeAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank3GuranteeAmount.MaxLength = 100
        Me.TextBoxBank3GuranteeAmount.Name = "TextBoxBank3GuranteeAmount"
        Me.TextBoxBank3GuranteeAmount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxBank3GuranteeAmount.TabIndex = 828
        '
        'DateTimePickerBank3GuaranteeExpireDate
        '
        Me.DateTimePickerBank3GuaranteeExpireDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerBank3GuaranteeExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBank3GuaranteeExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBank3GuaranteeExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBank3GuaranteeExpireDate.Location = New System.Drawing.Point(482, 74)
        Me.DateTimePickerBank3GuaranteeExpireDate.Name = "DateTimePickerBank3GuaranteeExpireDate"
        Me.DateTimePickerBank3GuaranteeExpireDate.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerBank3GuaranteeExpireDate.TabIndex = 829
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 54)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 827
        Me.Label4.Text = "2."
        '
        'TextBoxBank2Branch
        '
        Me.TextBoxBank2Branch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank2Branch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank2Branch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank2Branch.Location = New System.Drawing.Point(315, 48)
        Me.TextBoxBank2Branch.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank2Branch.MaxLength = 100
        Me.TextBoxBank2Branch.Name = "TextBoxBank2Branch"
        Me.TextBoxBank2Branch.Size = New System.Drawing.Size(90, 24)
        Me.TextBoxBank2Branch.TabIndex = 826
        '
        'TextBoxBank2Name
        '
        Me.TextBoxBank2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank2Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank2Name.Location = New System.Drawing.Point(23, 48)
        Me.TextBoxBank2Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank2Name.MaxLength = 100
        Me.TextBoxBank2Name.Name = "TextBoxBank2Name"
        Me.TextBoxBank2Name.Size = New System.Drawing.Size(290, 24)
        Me.TextBoxBank2Name.TabIndex = 825
        '
        'TextBoxBank2GuranteeAmount
        '
        Me.TextBoxBank2GuranteeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank2GuranteeAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank2GuranteeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank2GuranteeAmount.Location = New System.Drawing.Point(406, 48)
        Me.TextBoxBank2GuranteeAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank2GuranteeAmount.MaxLength = 100
        Me.TextBoxBank2GuranteeAmount.Name = "TextBoxBank2GuranteeAmount"
        Me.TextBoxBank2GuranteeAmount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxBank2GuranteeAmount.TabIndex = 823
        '
        'DateTimePickerBank2GuaranteeExpireDate
        '
        Me.DateTimePickerBank2GuaranteeExpireDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerBank2GuaranteeExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBank2GuaranteeExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBank2GuaranteeExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBank2GuaranteeExpireDate.Location = New System.Drawing.Point(482, 49)
        Me.DateTimePickerBank2GuaranteeExpireDate.Name = "DateTimePickerBank2GuaranteeExpireDate"
        Me.DateTimePickerBank2GuaranteeExpireDate.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerBank2GuaranteeExpireDate.TabIndex = 824
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 822
        Me.Label2.Text = "1."
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(408, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 817
        Me.Label10.Text = "Amount"
        '
        'TextBoxBank1Branch
        '
        Me.TextBoxBank1Branch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank1Branch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank1Branch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank1Branch.Location = New System.Drawing.Point(315, 23)
        Me.TextBoxBank1Branch.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank1Branch.MaxLength = 100
        Me.TextBoxBank1Branch.Name = "TextBoxBank1Branch"
        Me.TextBoxBank1Branch.Size = New System.Drawing.Size(90, 24)
        Me.TextBoxBank1Branch.TabIndex = 819
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(314, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 821
        Me.Label12.Text = "Branch && Address"
        '
        'TextBoxBank1Name
        '
        Me.TextBoxBank1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank1Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank1Name.Location = New System.Drawing.Point(23, 23)
        Me.TextBoxBank1Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank1Name.MaxLength = 100
        Me.TextBoxBank1Name.Name = "TextBoxBank1Name"
        Me.TextBoxBank1Name.Size = New System.Drawing.Size(290, 24)
        Me.TextBoxBank1Name.TabIndex = 818
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 820
        Me.Label11.Text = "Bank Name"
        '
        'TextBoxBank1GuranteeAmount
        '
        Me.TextBoxBank1GuranteeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBank1GuranteeAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBank1GuranteeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBank1GuranteeAmount.Location = New System.Drawing.Point(406, 23)
        Me.TextBoxBank1GuranteeAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxBank1GuranteeAmount.MaxLength = 100
        Me.TextBoxBank1GuranteeAmount.Name = "TextBoxBank1GuranteeAmount"
        Me.TextBoxBank1GuranteeAmount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxBank1GuranteeAmount.TabIndex = 815
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(479, 6)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 814
        Me.Label5.Text = "Expire Date"
        '
        'DateTimePickerBank1GuaranteeExpireDate
        '
        Me.DateTimePickerBank1GuaranteeExpireDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerBank1GuaranteeExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBank1GuaranteeExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBank1GuaranteeExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBank1GuaranteeExpireDate.Location = New System.Drawing.Point(482, 24)
        Me.DateTimePickerBank1GuaranteeExpireDate.Name = "DateTimePickerBank1GuaranteeExpireDate"
        Me.DateTimePickerBank1GuaranteeExpireDate.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerBank1GuaranteeExpireDate.TabIndex = 816
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit4Details)
        Me.TabPage3.Controls.Add(Me.TextBoxTotalCreditApprove)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit4Name)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit4Amount)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit3Details)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit3Name)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit3Amount)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit2Details)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit2Name)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit2Amount)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit1Details)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit1Name)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.TextBoxCredit1Amount)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(576, 155)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit Approve"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 104)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 13)
        Me.Label25.TabIndex = 863
        Me.Label25.Text = "4."
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(385, 132)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 13)
        Me.Label26.TabIndex = 839
        Me.Label26.Text = "Total Credit Approve"
        '
        'TextBoxCredit4Details
        '
        Me.TextBoxCredit4Details.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit4Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit4Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit4Details.Location = New System.Drawing.Point(230, 98)
        Me.TextBoxCredit4Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit4Details.MaxLength = 100
        Me.TextBoxCredit4Details.Name = "TextBoxCredit4Details"
        Me.TextBoxCredit4Details.Size = New System.Drawing.Size(262, 24)
        Me.TextBoxCredit4Details.TabIndex = 862
        '
        'TextBoxTotalCreditApprove
        '
        Me.TextBoxTotalCreditApprove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCreditApprove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCreditApprove.Enabled = False
        Me.TextBoxTotalCreditApprove.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalCreditApprove.Location = New System.Drawing.Point(494, 126)
        Me.TextBoxTotalCreditApprove.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTotalCreditApprove.MaxLength = 100
        Me.TextBoxTotalCreditApprove.Name = "TextBoxTotalCreditApprove"
        Me.TextBoxTotalCreditApprove.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxTotalCreditApprove.TabIndex = 838
        '
        'TextBoxCredit4Name
        '
        Me.TextBoxCredit4Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit4Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit4Name.Location = New System.Drawing.Point(23, 98)
        Me.TextBoxCredit4Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit4Name.MaxLength = 100
        Me.TextBoxCredit4Name.Name = "TextBoxCredit4Name"
        Me.TextBoxCredit4Name.Size = New System.Drawing.Size(204, 24)
        Me.TextBoxCredit4Name.TabIndex = 861
        '
        'TextBoxCredit4Amount
        '
        Me.TextBoxCredit4Amount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit4Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit4Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit4Amount.Location = New System.Drawing.Point(494, 98)
        Me.TextBoxCredit4Amount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit4Amount.MaxLength = 100
        Me.TextBoxCredit4Amount.Name = "TextBoxCredit4Amount"
        Me.TextBoxCredit4Amount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxCredit4Amount.TabIndex = 859
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(7, 79)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 13)
        Me.Label27.TabIndex = 858
        Me.Label27.Text = "3."
        '
        'TextBoxCredit3Details
        '
        Me.TextBoxCredit3Details.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit3Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit3Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit3Details.Location = New System.Drawing.Point(230, 73)
        Me.TextBoxCredit3Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit3Details.MaxLength = 100
        Me.TextBoxCredit3Details.Name = "TextBoxCredit3Details"
        Me.TextBoxCredit3Details.Size = New System.Drawing.Size(262, 24)
        Me.TextBoxCredit3Details.TabIndex = 857
        '
        'TextBoxCredit3Name
        '
        Me.TextBoxCredit3Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit3Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit3Name.Location = New System.Drawing.Point(23, 73)
        Me.TextBoxCredit3Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit3Name.MaxLength = 100
        Me.TextBoxCredit3Name.Name = "TextBoxCredit3Name"
        Me.TextBoxCredit3Name.Size = New System.Drawing.Size(204, 24)
        Me.TextBoxCredit3Name.TabIndex = 856
        '
        'TextBoxCredit3Amount
        '
        Me.TextBoxCredit3Amount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit3Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit3Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit3Amount.Location = New System.Drawing.Point(494, 73)
        Me.TextBoxCredit3Amount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit3Amount.MaxLength = 100
        Me.TextBoxCredit3Amount.Name = "TextBoxCredit3Amount"
        Me.TextBoxCredit3Amount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxCredit3Amount.TabIndex = 854
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 54)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 13)
        Me.Label28.TabIndex = 853
        Me.Label28.Text = "2."
        '
        'TextBoxCredit2Details
        '
        Me.TextBoxCredit2Details.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit2Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit2Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit2Details.Location = New System.Drawing.Point(230, 48)
        Me.TextBoxCredit2Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit2Details.MaxLength = 100
        Me.TextBoxCredit2Details.Name = "TextBoxCredit2Details"
        Me.TextBoxCredit2Details.Size = New System.Drawing.Size(262, 24)
        Me.TextBoxCredit2Details.TabIndex = 852
        '
        'TextBoxCredit2Name
        '
        Me.TextBoxCredit2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit2Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit2Name.Location = New System.Drawing.Point(23, 48)
        Me.TextBoxCredit2Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit2Name.MaxLength = 100
        Me.TextBoxCredit2Name.Name = "TextBoxCredit2Name"
        Me.TextBoxCredit2Name.Size = New System.Drawing.Size(204, 24)
        Me.TextBoxCredit2Name.TabIndex = 851
        '
        'TextBoxCredit2Amount
        '
        Me.TextBoxCredit2Amount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit2Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit2Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit2Amount.Location = New System.Drawing.Point(494, 48)
        Me.TextBoxCredit2Amount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit2Amount.MaxLength = 100
        Me.TextBoxCredit2Amount.Name = "TextBoxCredit2Amount"
        Me.TextBoxCredit2Amount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxCredit2Amount.TabIndex = 849
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 29)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 848
        Me.Label29.Text = "1."
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(496, 6)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(43, 13)
        Me.Label30.TabIndex = 843
        Me.Label30.Text = "Amount"
        '
        'TextBoxCredit1Details
        '
        Me.TextBoxCredit1Details.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit1Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit1Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit1Details.Location = New System.Drawing.Point(230, 23)
        Me.TextBoxCredit1Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit1Details.MaxLength = 100
        Me.TextBoxCredit1Details.Name = "TextBoxCredit1Details"
        Me.TextBoxCredit1Details.Size = New System.Drawing.Size(262, 24)
        Me.TextBoxCredit1Details.TabIndex = 845
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(230, 6)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(116, 13)
        Me.Label31.TabIndex = 847
        Me.Label31.Text = "Details && Approval Ref."
        '
        'TextBoxCredit1Name
        '
        Me.TextBoxCredit1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit1Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit1Name.Location = New System.Drawing.Point(23, 23)
        Me.TextBoxCredit1Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit1Name.MaxLength = 100
        Me.TextBoxCredit1Name.Name = "TextBoxCredit1Name"
        Me.TextBoxCredit1Name.Size = New System.Drawing.Size(204, 24)
        Me.TextBoxCredit1Name.TabIndex = 844
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(22, 6)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 13)
        Me.Label32.TabIndex = 846
        Me.Label32.Text = "Credit Name"
        '
        'TextBoxCredit1Amount
        '
        Me.TextBoxCredit1Amount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCredit1Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCredit1Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCredit1Amount.Location = New System.Drawing.Point(494, 23)
        Me.TextBoxCredit1Amount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCredit1Amount.MaxLength = 100
        Me.TextBoxCredit1Amount.Name = "TextBoxCredit1Amount"
        Me.TextBoxCredit1Amount.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxCredit1Amount.TabIndex = 841
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckBoxAttachFile)
        Me.TabPage2.Controls.Add(Me.ButtonEmailSave)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TextBoxEMailSubject)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.TextBoxEmailMessage)
        Me.TabPage2.Controls.Add(Me.ButtonSendEmail)
        Me.TabPage2.Controls.Add(Me.LabelEmailTo)
        Me.TabPage2.Controls.Add(Me.TextBoxEmailTo)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(576, 155)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Email"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CheckBoxAttachFile
        '
        Me.CheckBoxAttachFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAttachFile.AutoSize = True
        Me.CheckBoxAttachFile.Location = New System.Drawing.Point(333, 131)
        Me.CheckBoxAttachFile.Name = "CheckBoxAttachFile"
        Me.CheckBoxAttachFile.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxAttachFile.TabIndex = 904
        Me.CheckBoxAttachFile.Text = "Attach File"
        Me.CheckBoxAttachFile.UseVisualStyleBackColor = True
        Me.CheckBoxAttachFile.Visible = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(420, 128)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEmailSave.TabIndex = 903
        Me.ButtonEmailSave.Text = "Save"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 902
        Me.Label18.Text = "Subject"
        '
        'TextBoxEMailSubject
        '
        Me.TextBoxEMailSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEMailSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEMailSubject.Location = New System.Drawing.Point(57, 25)
        Me.TextBoxEMailSubject.Name = "TextBoxEMailSubject"
        Me.TextBoxEMailSubject.Size = New System.Drawing.Size(513, 20)
        Me.TextBoxEMailSubject.TabIndex = 901
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 900
        Me.Label19.Text = "Message"
        '
        'TextBoxEmailMessage
        '
        Me.TextBoxEmailMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEmailMessage.Location = New System.Drawing.Point(57, 46)
        Me.TextBoxEmailMessage.Multiline = True
        Me.TextBoxEmailMessage.Name = "TextBoxEmailMessage"
        Me.TextBoxEmailMessage.Size = New System.Drawing.Size(513, 79)
        Me.TextBoxEmailMessage.TabIndex = 899
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(495, 128)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSendEmail.TabIndex = 898
        Me.ButtonSendEmail.Text = "Send"
        '
        'LabelEmailTo
        '
        Me.LabelEmailTo.AutoSize = True
        Me.LabelEmailTo.Location = New System.Drawing.Point(6, 8)
        Me.LabelEmailTo.Name = "LabelEmailTo"
        Me.LabelEmailTo.Size = New System.Drawing.Size(49, 13)
        Me.LabelEmailTo.TabIndex = 897
        Me.LabelEmailTo.Text = "Email CC"
        '
        'TextBoxEmailTo
        '
        Me.TextBoxEmailTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(57, 4)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(513, 20)
        Me.TextBoxEmailTo.TabIndex = 896
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(683, 436)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 781
        Me.Label7.Text = "Initial Amount"
        '
        'TextBoxInitialAmount
        '
        Me.TextBoxInitialAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInitialAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInitialAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxInitialAmount.Location = New System.Drawing.Point(756, 432)
        Me.TextBoxInitialAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxInitialAmount.MaxLength = 100
        Me.TextBoxInitialAmount.Name = "TextBoxInitialAmount"
        Me.TextBoxInitialAmount.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxInitialAmount.TabIndex = 780
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(989, 436)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 779
        Me.Label6.Text = "Total Credit Limit"
        '
        'TextBoxTotalCreditLimit
        '
        Me.TextBoxTotalCreditLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCreditLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCreditLimit.Enabled = False
        Me.TextBoxTotalCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxTotalCreditLimit.Location = New System.Drawing.Point(1074, 432)
        Me.TextBoxTotalCreditLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTotalCreditLimit.MaxLength = 100
        Me.TextBoxTotalCreditLimit.Name = "TextBoxTotalCreditLimit"
        Me.TextBoxTotalCreditLimit.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxTotalCreditLimit.TabIndex = 778
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(829, 436)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 777
        Me.Label3.Text = "Opening Amount"
        '
        'TextBoxOpeningAmount
        '
        Me.TextBoxOpeningAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOpeningAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOpeningAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxOpeningAmount.Location = New System.Drawing.Point(918, 432)
        Me.TextBoxOpeningAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxOpeningAmount.MaxLength = 100
        Me.TextBoxOpeningAmount.Name = "TextBoxOpeningAmount"
        Me.TextBoxOpeningAmount.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxOpeningAmount.TabIndex = 776
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(533, 436)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 784
        Me.Label1.Text = "General Limit"
        '
        'TextBoxGeneralLimit
        '
        Me.TextBoxGeneralLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGeneralLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxGeneralLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxGeneralLimit.Location = New System.Drawing.Point(606, 432)
        Me.TextBoxGeneralLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxGeneralLimit.MaxLength = 100
        Me.TextBoxGeneralLimit.Name = "TextBoxGeneralLimit"
        Me.TextBoxGeneralLimit.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxGeneralLimit.TabIndex = 783
        '
        'ButtonNewCustomer
        '
        Me.ButtonNewCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNewCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNewCustomer.Location = New System.Drawing.Point(244, 29)
        Me.ButtonNewCustomer.Name = "ButtonNewCustomer"
        Me.ButtonNewCustomer.Size = New System.Drawing.Size(130, 25)
        Me.ButtonNewCustomer.TabIndex = 785
        Me.ButtonNewCustomer.Text = "Clear/New Customer"
        Me.ButtonNewCustomer.UseVisualStyleBackColor = True
        '
        'ButtonShowAllCustomer
        '
        Me.ButtonShowAllCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonShowAllCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowAllCustomer.Location = New System.Drawing.Point(667, 22)
        Me.ButtonShowAllCustomer.Name = "ButtonShowAllCustomer"
        Me.ButtonShowAllCustomer.Size = New System.Drawing.Size(130, 25)
        Me.ButtonShowAllCustomer.TabIndex = 786
        Me.ButtonShowAllCustomer.Text = "Show All Customer"
        Me.ButtonShowAllCustomer.UseVisualStyleBackColor = True
        '
        'ButtonCreditLimitExpire
        '
        Me.ButtonCreditLimitExpire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreditLimitExpire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.ButtonCreditLimitExpire.Location = New System.Drawing.Point(678, 656)
        Me.ButtonCreditLimitExpire.Name = "ButtonCreditLimitExpire"
        Me.ButtonCreditLimitExpire.Size = New System.Drawing.Size(118, 28)
        Me.ButtonCreditLimitExpire.TabIndex = 828
        Me.ButtonCreditLimitExpire.Text = "Credit Limit Expire"
        Me.ButtonCreditLimitExpire.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(551, 672)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 827
        Me.Label24.Text = "To"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(551, 648)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 826
        Me.Label23.Text = "From"
        '
        'DateTimePickerTo
        '
        Me.DateTimePickerTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTo.Location = New System.Drawing.Point(590, 667)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.DateTimePickerTo.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerTo.TabIndex = 825
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(590, 643)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerFrom.TabIndex = 824
        '
        'ButtonCustomerLedger
        '
        Me.ButtonCustomerLedger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCustomerLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.ButtonCustomerLedger.Location = New System.Drawing.Point(900, 656)
        Me.ButtonCustomerLedger.Name = "ButtonCustomerLedger"
        Me.ButtonCustomerLedger.Size = New System.Drawing.Size(93, 28)
        Me.ButtonCustomerLedger.TabIndex = 823
        Me.ButtonCustomerLedger.Text = "Ledger"
        Me.ButtonCustomerLedger.UseVisualStyleBackColor = True
        '
        'ButtonLogBook
        '
        Me.ButtonLogBook.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLogBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.ButtonLogBook.Location = New System.Drawing.Point(797, 656)
        Me.ButtonLogBook.Name = "ButtonLogBook"
        Me.ButtonLogBook.Size = New System.Drawing.Size(102, 28)
        Me.ButtonLogBook.TabIndex = 822
        Me.ButtonLogBook.Text = "Log Book"
        Me.ButtonLogBook.UseVisualStyleBackColor = True
        '
        'CheckBoxIsDefault
        '
        Me.CheckBoxIsDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIsDefault.AutoSize = True
        Me.CheckBoxIsDefault.Location = New System.Drawing.Point(361, 613)
        Me.CheckBoxIsDefault.Name = "CheckBoxIsDefault"
        Me.CheckBoxIsDefault.Size = New System.Drawing.Size(73, 22)
        Me.CheckBoxIsDefault.TabIndex = 829
        Me.CheckBoxIsDefault.Text = "Default"
        Me.CheckBoxIsDefault.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 112)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 16)
        Me.Label8.TabIndex = 831
        Me.Label8.Text = "Short Name"
        '
        'TextBoxShortName
        '
        Me.TextBoxShortName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxShortName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxShortName.Location = New System.Drawing.Point(146, 108)
        Me.TextBoxShortName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxShortName.MaxLength = 100
        Me.TextBoxShortName.Name = "TextBoxShortName"
        Me.TextBoxShortName.Size = New System.Drawing.Size(96, 24)
        Me.TextBoxShortName.TabIndex = 830
        '
        'ComboBoxInvoiceFormat
        '
        Me.ComboBoxInvoiceFormat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxInvoiceFormat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxInvoiceFormat.FormattingEnabled = True
        Me.ComboBoxInvoiceFormat.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.ComboBoxInvoiceFormat.Location = New System.Drawing.Point(226, 606)
        Me.ComboBoxInvoiceFormat.Name = "ComboBoxInvoiceFormat"
        Me.ComboBoxInvoiceFormat.Size = New System.Drawing.Size(115, 26)
        Me.ComboBoxInvoiceFormat.Sorted = True
        Me.ComboBoxInvoiceFormat.TabIndex = 1085
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(225, 584)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 1086
        Me.Label9.Text = "Invoice Format"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBoxTermsAndConditions)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(576, 155)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Terms & Conditions"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBoxTradeTerms)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(576, 155)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Trade Terms"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextBoxTermsAndConditions
        '
        Me.TextBoxTermsAndConditions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTermsAndConditions.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTermsAndConditions.Location = New System.Drawing.Point(4, 4)
        Me.TextBoxTermsAndConditions.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTermsAndConditions.MaxLength = 100
        Me.TextBoxTermsAndConditions.Multiline = True
        Me.TextBoxTermsAndConditions.Name = "TextBoxTermsAndConditions"
        Me.TextBoxTermsAndConditions.Size = New System.Drawing.Size(569, 147)
        Me.TextBoxTermsAndConditions.TabIndex = 658
        '
        'TextBoxTradeTerms
        '
        Me.TextBoxTradeTerms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTradeTerms.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTradeTerms.Location = New System.Drawing.Point(4, 4)
        Me.TextBoxTradeTerms.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTradeTerms.MaxLength = 100
        Me.TextBoxTradeTerms.Multiline = True
        Me.TextBoxTradeTerms.Name = "TextBoxTradeTerms"
        Me.TextBoxTradeTerms.Size = New System.Drawing.Size(569, 147)
        Me.TextBoxTradeTerms.TabIndex = 659
        '
        'Customer
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1150, 692)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBoxInvoiceFormat)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxShortName)
        Me.Controls.Add(Me.CheckBoxIsDefault)
        Me.Controls.Add(Me.ButtonCreditLimitExpire)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.DateTimePickerTo)
        Me.Controls.Add(Me.DateTimePickerFrom)
        Me.Controls.Add(Me.ButtonCustomerLedger)
        Me.Controls.Add(Me.ButtonLogBook)
        Me.Controls.Add(Me.ButtonShowAllCustomer)
        Me.Controls.Add(Me.ButtonNewCustomer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxGeneralLimit)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxInitialAmount)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxTotalCreditLimit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxOpeningAmount)
        Me.Controls.Add(Me.CheckBoxCustomerActive)
        Me.Controls.Add(Me.LabelContactPersonAddress)
        Me.Controls.Add(Me.TextBoxContactPersonAddress)
        Me.Controls.Add(Me.LabelContactPerson)
        Me.Controls.Add(Me.TextBoxContactPerson)
        Me.Controls.Add(Me.LabelDOB)
        Me.Controls.Add(Me.DateTimePickerBirthDate)
        Me.Controls.Add(Me.LabelDivision)
        Me.Controls.Add(Me.TextBoxDivision)
        Me.Controls.Add(Me.PictureBoxCustomerIDBarcode)
        Me.Controls.Add(Me.ButtonGenerateQR)
        Me.Controls.Add(Me.ButtonCustomerCard)
        Me.Controls.Add(Me.ButtonDeleteQR)
        Me.Controls.Add(Me.ButtonAddQR)
        Me.Controls.Add(Me.PictureBoxQR)
        Me.Controls.Add(Me.LabelSubDisctrict)
        Me.Controls.Add(Me.TextBoxAddressSubDistrict)
        Me.Controls.Add(Me.LabelUnion)
        Me.Controls.Add(Me.TextBoxAddressUnion)
        Me.Controls.Add(Me.LabelMother)
        Me.Controls.Add(Me.TextBoxDesignation)
        Me.Controls.Add(Me.LabelFather)
        Me.Controls.Add(Me.TextBoxCompany)
        Me.Controls.Add(Me.LabelPassport)
        Me.Controls.Add(Me.TextBoxPassport)
        Me.Controls.Add(Me.LabelNID)
        Me.Controls.Add(Me.TextBoxNID)
        Me.Controls.Add(Me.ButtonDeleteImage)
        Me.Controls.Add(Me.ButtonAddUpdatePicture)
        Me.Controls.Add(Me.PictureBoxMember)
        Me.Controls.Add(Me.LabelList)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelAddress2)
        Me.Controls.Add(Me.TextBoxAddress2)
        Me.Controls.Add(Me.cboBranchType)
        Me.Controls.Add(Me.cboCountry)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelZipCode)
        Me.Controls.Add(Me.LabelFax)
        Me.Controls.Add(Me.LabelWeb)
        Me.Controls.Add(Me.LabelEmail)
        Me.Controls.Add(Me.LabelType)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.LabelAddress1)
        Me.Controls.Add(Me.LabelCity)
        Me.Controls.Add(Me.LabelCountry)
        Me.Controls.Add(Me.LabelTelephone)
        Me.Controls.Add(Me.LabelMobile)
        Me.Controls.Add(Me.txtCompanyTitle)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtEmail)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Customer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCustomerIDBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
