Partial Class Airline_Agency
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdatePicture = New System.Windows.Forms.Button()
        Me.LabelPhotograph = New System.Windows.Forms.Label()
        Me.PictureBoxMember = New System.Windows.Forms.PictureBox()
        Me.LabelList = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.LabelRegNo = New System.Windows.Forms.Label()
        Me.TextBoxVATRegNo = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SelectAgent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillingType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAddressCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAddressCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAddress1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAddress2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAddressZipcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IATACode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyTelephone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyFax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyMobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyVATRegNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelAddress2 = New System.Windows.Forms.Label()
        Me.TextBoxAddress2 = New System.Windows.Forms.TextBox()
        Me.cboBranchType = New System.Windows.Forms.ComboBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.LabelZipCode = New System.Windows.Forms.Label()
        Me.LabelFax = New System.Windows.Forms.Label()
        Me.LabelWeb = New System.Windows.Forms.Label()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelAddress1 = New System.Windows.Forms.Label()
        Me.LabelCity = New System.Windows.Forms.Label()
        Me.LabelCountry = New System.Windows.Forms.Label()
        Me.LabelTelephone = New System.Windows.Forms.Label()
        Me.LabelMobile = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxKeyContactPerson = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxOpeningAmount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxTotalCreditLimit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxInitialAmount = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxContactNumber = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxIATACode = New System.Windows.Forms.TextBox()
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
        Me.ButtonAgentLogBook = New System.Windows.Forms.Button()
        Me.ButtonAgentLedger = New System.Windows.Forms.Button()
        Me.ComboBoxBillingType = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxZone = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxIATABSPBDLimit = New System.Windows.Forms.TextBox()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ButtonCreditLimitExpire = New System.Windows.Forms.Button()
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
        Me.ButtonAgencyOutstanding = New System.Windows.Forms.Button()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'ButtonDeleteImage
        '
        Me.ButtonDeleteImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteImage.Location = New System.Drawing.Point(141, 57)
        Me.ButtonDeleteImage.Name = "ButtonDeleteImage"
        Me.ButtonDeleteImage.Size = New System.Drawing.Size(96, 24)
        Me.ButtonDeleteImage.TabIndex = 413
        Me.ButtonDeleteImage.Text = "Delete"
        Me.ButtonDeleteImage.UseVisualStyleBackColor = True
        '
        'ButtonAddUpdatePicture
        '
        Me.ButtonAddUpdatePicture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdatePicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdatePicture.Location = New System.Drawing.Point(141, 30)
        Me.ButtonAddUpdatePicture.Name = "ButtonAddUpdatePicture"
        Me.ButtonAddUpdatePicture.Size = New System.Drawing.Size(96, 25)
        Me.ButtonAddUpdatePicture.TabIndex = 412
        Me.ButtonAddUpdatePicture.Text = "Add/Update"
        Me.ButtonAddUpdatePicture.UseVisualStyleBackColor = True
        '
        'LabelPhotograph
        '
        Me.LabelPhotograph.AutoSize = True
        Me.LabelPhotograph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPhotograph.Location = New System.Drawing.Point(19, 48)
        Me.LabelPhotograph.Name = "LabelPhotograph"
        Me.LabelPhotograph.Size = New System.Drawing.Size(62, 13)
        Me.LabelPhotograph.TabIndex = 411
        Me.LabelPhotograph.Text = "Photograph"
        '
        'PictureBoxMember
        '
        Me.PictureBoxMember.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxMember.Location = New System.Drawing.Point(288, 4)
        Me.PictureBoxMember.Name = "PictureBoxMember"
        Me.PictureBoxMember.Size = New System.Drawing.Size(86, 77)
        Me.PictureBoxMember.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMember.TabIndex = 410
        Me.PictureBoxMember.TabStop = False
        '
        'LabelList
        '
        Me.LabelList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelList.ForeColor = System.Drawing.Color.Black
        Me.LabelList.Location = New System.Drawing.Point(391, 28)
        Me.LabelList.Name = "LabelList"
        Me.LabelList.Size = New System.Drawing.Size(91, 24)
        Me.LabelList.TabIndex = 409
        Me.LabelList.Text = "Agency"
        Me.LabelList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(707, 14)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 408
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(382, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 546)
        Me.Label16.TabIndex = 407
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(19, 87)
        Me.LabelName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(35, 13)
        Me.LabelName.TabIndex = 406
        Me.LabelName.Text = "Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(141, 84)
        Me.txtCompanyName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompanyName.MaxLength = 50
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(234, 24)
        Me.txtCompanyName.TabIndex = 375
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(141, 4)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.MaxLength = 5
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(140, 24)
        Me.TextBoxCode.TabIndex = 374
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCode.Location = New System.Drawing.Point(19, 7)
        Me.LabelCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(18, 13)
        Me.LabelCode.TabIndex = 405
        Me.LabelCode.Text = "ID"
        '
        'LabelRegNo
        '
        Me.LabelRegNo.AutoSize = True
        Me.LabelRegNo.Location = New System.Drawing.Point(244, 175)
        Me.LabelRegNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRegNo.Name = "LabelRegNo"
        Me.LabelRegNo.Size = New System.Drawing.Size(50, 13)
        Me.LabelRegNo.TabIndex = 404
        Me.LabelRegNo.Text = "REG No."
        '
        'TextBoxVATRegNo
        '
        Me.TextBoxVATRegNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVATRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVATRegNo.Location = New System.Drawing.Point(298, 170)
        Me.TextBoxVATRegNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxVATRegNo.MaxLength = 100
        Me.TextBoxVATRegNo.Name = "TextBoxVATRegNo"
        Me.TextBoxVATRegNo.Size = New System.Drawing.Size(76, 24)
        Me.TextBoxVATRegNo.TabIndex = 378
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(2, 544)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(977, 2)
        Me.Label14.TabIndex = 403
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectAgent, Me.Code, Me.AgencyName, Me.AgencyTitle, Me.AgencyType, Me.BillingType, Me.Zone, Me.AgencyAddressCity, Me.AgencyAddressCountry, Me.AgencyEmail, Me.AgencyAddress1, Me.AgencyAddress2, Me.AgencyAddressZipcode, Me.IATACode, Me.AgencyTelephone, Me.AgencyFax, Me.AgencyMobile, Me.AgencyWeb, Me.AgencyVATRegNo, Me.AgencyActive})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(388, 63)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(586, 265)
        Me.DataGridView1.TabIndex = 390
        '
        'SelectAgent
        '
        Me.SelectAgent.HeaderText = "Select"
        Me.SelectAgent.MinimumWidth = 6
        Me.SelectAgent.Name = "SelectAgent"
        Me.SelectAgent.Width = 40
        '
        'Code
        '
        Me.Code.HeaderText = "ID"
        Me.Code.MinimumWidth = 6
        Me.Code.Name = "Code"
        Me.Code.ReadOnly = True
        Me.Code.Width = 60
        '
        'AgencyName
        '
        Me.AgencyName.HeaderText = "Name"
        Me.AgencyName.MinimumWidth = 6
        Me.AgencyName.Name = "AgencyName"
        Me.AgencyName.ReadOnly = True
        Me.AgencyName.Width = 200
        '
        'AgencyTitle
        '
        Me.AgencyTitle.HeaderText = "Display Name"
        Me.AgencyTitle.MinimumWidth = 6
        Me.AgencyTitle.Name = "AgencyTitle"
        Me.AgencyTitle.ReadOnly = True
        Me.AgencyTitle.Width = 200
        '
        'AgencyType
        '
        Me.AgencyType.HeaderText = "Type"
        Me.AgencyType.MinimumWidth = 6
        Me.AgencyType.Name = "AgencyType"
        Me.AgencyType.ReadOnly = True
        '
        'BillingType
        '
        Me.BillingType.HeaderText = "Billing Type"
        Me.BillingType.Name = "BillingType"
        Me.BillingType.ReadOnly = True
        '
        'Zone
        '
        Me.Zone.HeaderText = "Zone"
        Me.Zone.Name = "Zone"
        Me.Zone.ReadOnly = True
        '
        'AgencyAddressCity
        '
        Me.AgencyAddressCity.HeaderText = "City"
        Me.AgencyAddressCity.Name = "AgencyAddressCity"
        Me.AgencyAddressCity.ReadOnly = True
        '
        'AgencyAddressCountry
        '
        Me.AgencyAddressCountry.HeaderText = "Country"
        Me.AgencyAddressCountry.Name = "AgencyAddressCountry"
        Me.AgencyAddressCountry.ReadOnly = True
        '
        'AgencyEmail
        '
        Me.AgencyEmail.HeaderText = "Email"
        Me.AgencyEmail.MinimumWidth = 6
        Me.AgencyEmail.Name = "AgencyEmail"
        Me.AgencyEmail.ReadOnly = True
        Me.AgencyEmail.Width = 125
        '
        'AgencyAddress1
        '
        Me.AgencyAddress1.HeaderText = "Address 1"
        Me.AgencyAddress1.MinimumWidth = 6
        Me.AgencyAddress1.Name = "AgencyAddress1"
        Me.AgencyAddress1.ReadOnly = True
        Me.AgencyAddress1.Width = 125
        '
        'AgencyAddress2
        '
        Me.AgencyAddress2.HeaderText = "Address 2"
        Me.AgencyAddress2.MinimumWidth = 6
        Me.AgencyAddress2.Name = "AgencyAddress2"
        Me.AgencyAddress2.ReadOnly = True
        Me.AgencyAddress2.Width = 125
        '
        'AgencyAddressZipcode
        '
        Me.AgencyAddressZipcode.HeaderText = "Zip"
        Me.AgencyAddressZipcode.MinimumWidth = 6
        Me.AgencyAddressZipcode.Name = "AgencyAddressZipcode"
        Me.AgencyAddressZipcode.ReadOnly = True
        Me.AgencyAddressZipcode.Width = 125
        '
        'IATACode
        '
        Me.IATACode.HeaderText = "IATA Code"
        Me.IATACode.Name = "IATACode"
        Me.IATACode.ReadOnly = True
        '
        'AgencyTelephone
        '
        Me.AgencyTelephone.HeaderText = "Telephone"
        Me.AgencyTelephone.MinimumWidth = 6
        Me.AgencyTelephone.Name = "AgencyTelephone"
        Me.AgencyTelephone.ReadOnly = True
        Me.AgencyTelephone.Width = 125
        '
        'AgencyFax
        '
        Me.AgencyFax.HeaderText = "Fax"
        Me.AgencyFax.MinimumWidth = 6
        Me.AgencyFax.Name = "AgencyFax"
        Me.AgencyFax.ReadOnly = True
        Me.AgencyFax.Width = 125
        '
        'AgencyMobile
        '
        Me.AgencyMobile.HeaderText = "Mobile"
        Me.AgencyMobile.MinimumWidth = 6
        Me.AgencyMobile.Name = "AgencyMobile"
        Me.AgencyMobile.ReadOnly = True
        Me.AgencyMobile.Width = 125
        '
        'AgencyWeb
        '
        Me.AgencyWeb.HeaderText = "Web"
        Me.AgencyWeb.MinimumWidth = 6
        Me.AgencyWeb.Name = "AgencyWeb"
        Me.AgencyWeb.ReadOnly = True
        Me.AgencyWeb.Width = 125
        '
        'AgencyVATRegNo
        '
        Me.AgencyVATRegNo.HeaderText = "VAT Reg No"
        Me.AgencyVATRegNo.MinimumWidth = 6
        Me.AgencyVATRegNo.Name = "AgencyVATRegNo"
        Me.AgencyVATRegNo.ReadOnly = True
        Me.AgencyVATRegNo.Width = 125
        '
        'AgencyActive
        '
        Me.AgencyActive.HeaderText = "Active"
        Me.AgencyActive.Name = "AgencyActive"
        Me.AgencyActive.ReadOnly = True
        '
        'LabelAddress2
        '
        Me.LabelAddress2.AutoSize = True
        Me.LabelAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddress2.Location = New System.Drawing.Point(19, 227)
        Me.LabelAddress2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAddress2.Name = "LabelAddress2"
        Me.LabelAddress2.Size = New System.Drawing.Size(54, 13)
        Me.LabelAddress2.TabIndex = 402
        Me.LabelAddress2.Text = "Address 2"
        '
        'TextBoxAddress2
        '
        Me.TextBoxAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(141, 224)
        Me.TextBoxAddress2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(234, 24)
        Me.TextBoxAddress2.TabIndex = 380
        '
        'cboBranchType
        '
        Me.cboBranchType.AccessibleDescription = ""
        Me.cboBranchType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboBranchType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBranchType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboBranchType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchType.FormattingEnabled = True
        Me.cboBranchType.Items.AddRange(New Object() {"Corporate", "Travel Agency", "Travel Agent"})
        Me.cboBranchType.Location = New System.Drawing.Point(141, 137)
        Me.cboBranchType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBranchType.Name = "cboBranchType"
        Me.cboBranchType.Size = New System.Drawing.Size(233, 26)
        Me.cboBranchType.Sorted = True
        Me.cboBranchType.TabIndex = 377
        '
        'cboCountry
        '
        Me.cboCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"AFGHANISTAN", "AKROTIRI", "ALBANIA", "ALGERIA", "AMERICAN SAMOA", "ANDORRA", "ANGOLA", "ANGUILLA", "ANTARCTICA", "ANTIGUA AND BARBUDA", "ARGENTINA", "ARMENIA", "ARUBA", "ASHMORE AND CARTIER ISLANDS", "AUSTRALIA", "AUSTRIA", "AZERBAIJAN", "BAHAMAS, THE", "BAHRAIN", "BANGLADESH", "BARBADOS", "BASSAS DA INDIA", "BELARUS", "BELGIUM", "BELIZE", "BENIN", "BERMUDA", "BHUTAN", "BOLIVIA", "BOSNIA AND HERZEGOVINA", "BOTSWANA", "BOUVET ISLAND", "BRAZIL", "BRITISH INDIAN OCEAN TERRITORY", "BRITISH VIRGIN ISLANDS", "BRUNEI", "BULGARIA", "BURKINA FASO", "BURMA", "BURUNDI", "CAMBODIA", "CAMEROON", "CANADA", "CAPE VERDE", "CAYMAN ISLANDS", "CENTRAL AFRICAN REPUBLIC", "CHAD", "CHILE", "CHINA", "CHRISTMAS ISLAND", "CLIPPERTON ISLAND", "COCOS (KEELING) ISLANDS", "COLOMBIA", "COMOROS", "CONGO, DEMOCRATIC REPUBLIC OF THE", "CONGO, REPUBLIC OF THE", "COOK ISLANDS", "CORAL SEA ISLANDS", "COSTA RICA", "COTE D'IVOIRE", "CROATIA", "CUBA", "CYPRUS", "CZECH REPUBLIC", "DENMARK", "DHEKELIA", "DJIBOUTI", "DOMINICA", "DOMINICAN REPUBLIC", "ECUADOR", "EGYPT", "EL SALVADOR", "EQUATORIAL GUINEA", "ERITREA", "ESTONIA", "ETHIOPIA", "EUROPA ISLAND", "FALKLAND ISLANDS (ISLAS MALVINAS)", "FAROE ISLANDS", "FIJI", "FINLAND", "FRANCE", "FRENCH GUIANA", "FRENCH POLYNESIA", "FRENCH SOUTHERN AND ANTARCTIC LANDS", "GABON", "GAMBIA, THE", "GAZA STRIP", "GEORGIA", "GERMANY", "GHANA", "GIBRALTAR", "GLORIOSO ISLANDS", "GREECE", "GREENLAND", "GRENADA", "GUADELOUPE", "GUAM", "GUATEMALA", "GUERNSEY", "GUINEA", "GUINEA-BISSAU", "GUYANA", "HAITI", "HEARD ISLAND AND MCDONALD ISLANDS", "HOLY SEE (VATICAN CITY)", "HONDURAS", "HONG KONG", "HUNGARY", "ICELAND", "INDIA", "INDONESIA", "IRAN", "IRAQ", "IRELAND", "ISLE OF MAN", "ISRAEL", "ITALY", "JAMAICA", "JAN MAYEN", "JAPAN", "JERSEY", "JORDAN", "JUAN DE NOVA ISLAND", "KAZAKHSTAN", "KENYA", "KIRIBATI", "KOREA, NORTH", "KOREA, SOUTH", "KUWAIT", "KYRGYZSTAN", "LAOS", "LATVIA", "LEBANON", "LESOTHO", "LIBERIA", "LIBYA", "LIECHTENSTEIN", "LITHUANIA", "LUXEMBOURG", "MACAU", "MACEDONIA", "MADAGASCAR", "MALAWI", "MALAYSIA", "MALDIVES", "MALI", "MALTA", "MARSHALL ISLANDS", "MARTINIQUE", "MAURITANIA", "MAURITIUS", "MAYOTTE", "MEXICO", "MICRONESIA, FEDERATED STATES OF", "MOLDOVA", "MONACO", "MONGOLIA", "MONTSERRAT", "MOROCCO", "MOZAMBIQUE", "NAMIBIA", "NAURU", "NAVASSA ISLAND", "NEPAL", "NETHERLANDS", "NETHERLANDS ANTILLES", "NEW CALEDONIA", "NEW ZEALAND", "NICARAGUA", "NIGER", "NIGERIA", "NIUE", "NORFOLK ISLAND", "NORTHERN MARIANA ISLANDS", "NORWAY", "OMAN", "PAKISTAN", "PALAU", "PANAMA", "PAPUA NEW GUINEA", "PARACEL ISLANDS", "PARAGUAY", "PERU", "PHILIPPINES", "PITCAIRN ISLANDS", "POLAND", "PORTUGAL", "PUERTO RICO", "QATAR", "REUNION", "ROMANIA", "RUSSIA", "RWANDA", "SAINT HELENA", "SAINT KITTS AND NEVIS", "SAINT LUCIA", "SAINT PIERRE AND MIQUELON", "SAINT VINCENT AND THE GRENADINES", "SAMOA", "SAN MARINO", "SAO TOME AND PRINCIPE", "SAUDI ARABIA", "SENEGAL", "SERBIA AND MONTENEGRO", "SEYCHELLES", "SIERRA LEONE", "SINGAPORE", "SLOVAKIA", "SLOVENIA", "SOLOMON ISLANDS", "SOMALIA", "SOUTH AFRICA", "SOUTH GEORGIA AND THE SOUTH SANDWICH ISLANDS", "SPAIN", "SPRATLY ISLANDS", "SRI LANKA", "SUDAN", "SURINAME", "SVALBARD", "SWAZILAND", "SWEDEN", "SWITZERLAND", "SYRIA", "TAIWAN", "TAJIKISTAN", "TANZANIA", "THAILAND", "TIMOR-LESTE", "TOGO", "TOKELAU", "TONGA", "TRINIDAD AND TOBAGO", "TROMELIN ISLAND", "TUNISIA", "TURKEY", "TURKMENISTAN", "TURKS AND CAICOS ISLANDS", "TUVALU", "UGANDA", "UKRAINE", "UNITED ARAB EMIRATES", "UNITED KINGDOM", "UNITED STATES", "URUGUAY", "UZBEKISTAN", "VANUATU", "VENEZUELA", "VIETNAM", "VIRGIN ISLANDS", "WAKE ISLAND", "WALLIS AND FUTUNA", "WEST BANK", "WESTERN SAHARA", "YEMEN", "ZAMBIA", "ZIMBABWE"})
        Me.cboCountry.Location = New System.Drawing.Point(141, 305)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(233, 26)
        Me.cboCountry.TabIndex = 383
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(874, 553)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(94, 38)
        Me.ButtonSave.TabIndex = 389
        Me.ButtonSave.Text = "&Save"
        '
        'LabelZipCode
        '
        Me.LabelZipCode.AutoSize = True
        Me.LabelZipCode.Location = New System.Drawing.Point(260, 257)
        Me.LabelZipCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelZipCode.Name = "LabelZipCode"
        Me.LabelZipCode.Size = New System.Drawing.Size(50, 13)
        Me.LabelZipCode.TabIndex = 401
        Me.LabelZipCode.Text = "Zip Code"
        '
        'LabelFax
        '
        Me.LabelFax.AutoSize = True
        Me.LabelFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFax.Location = New System.Drawing.Point(261, 366)
        Me.LabelFax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFax.Name = "LabelFax"
        Me.LabelFax.Size = New System.Drawing.Size(24, 13)
        Me.LabelFax.TabIndex = 400
        Me.LabelFax.Text = "Fax"
        '
        'LabelWeb
        '
        Me.LabelWeb.AutoSize = True
        Me.LabelWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeb.Location = New System.Drawing.Point(19, 390)
        Me.LabelWeb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelWeb.Name = "LabelWeb"
        Me.LabelWeb.Size = New System.Drawing.Size(30, 13)
        Me.LabelWeb.TabIndex = 398
        Me.LabelWeb.Text = "Web"
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmail.Location = New System.Drawing.Point(19, 416)
        Me.LabelEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(32, 13)
        Me.LabelEmail.TabIndex = 399
        Me.LabelEmail.Text = "Email"
        '
        'LabelType
        '
        Me.LabelType.AutoSize = True
        Me.LabelType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelType.Location = New System.Drawing.Point(19, 141)
        Me.LabelType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(31, 13)
        Me.LabelType.TabIndex = 397
        Me.LabelType.Text = "Type"
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(19, 113)
        Me.LabelTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(72, 13)
        Me.LabelTitle.TabIndex = 396
        Me.LabelTitle.Text = "Display Name"
        '
        'LabelAddress1
        '
        Me.LabelAddress1.AutoSize = True
        Me.LabelAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddress1.Location = New System.Drawing.Point(19, 200)
        Me.LabelAddress1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAddress1.Name = "LabelAddress1"
        Me.LabelAddress1.Size = New System.Drawing.Size(54, 13)
        Me.LabelAddress1.TabIndex = 395
        Me.LabelAddress1.Text = "Address 1"
        '
        'LabelCity
        '
        Me.LabelCity.AutoSize = True
        Me.LabelCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCity.Location = New System.Drawing.Point(19, 257)
        Me.LabelCity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCity.Name = "LabelCity"
        Me.LabelCity.Size = New System.Drawing.Size(24, 13)
        Me.LabelCity.TabIndex = 394
        Me.LabelCity.Text = "City"
        '
        'LabelCountry
        '
        Me.LabelCountry.AutoSize = True
        Me.LabelCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCountry.Location = New System.Drawing.Point(19, 309)
        Me.LabelCountry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCountry.Name = "LabelCountry"
        Me.LabelCountry.Size = New System.Drawing.Size(43, 13)
        Me.LabelCountry.TabIndex = 393
        Me.LabelCountry.Text = "Country"
        '
        'LabelTelephone
        '
        Me.LabelTelephone.AutoSize = True
        Me.LabelTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTelephone.Location = New System.Drawing.Point(19, 338)
        Me.LabelTelephone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTelephone.Name = "LabelTelephone"
        Me.LabelTelephone.Size = New System.Drawing.Size(58, 13)
        Me.LabelTelephone.TabIndex = 392
        Me.LabelTelephone.Text = "Telephone"
        '
        'LabelMobile
        '
        Me.LabelMobile.AutoSize = True
        Me.LabelMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMobile.Location = New System.Drawing.Point(19, 364)
        Me.LabelMobile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.Size = New System.Drawing.Size(38, 13)
        Me.LabelMobile.TabIndex = 391
        Me.LabelMobile.Text = "Mobile"
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyTitle.Location = New System.Drawing.Point(141, 110)
        Me.txtCompanyTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompanyTitle.MaxLength = 100
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Size = New System.Drawing.Size(234, 24)
        Me.txtCompanyTitle.TabIndex = 376
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(141, 197)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddress.MaxLength = 100
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(234, 24)
        Me.txtAddress.TabIndex = 379
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(141, 251)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(117, 24)
        Me.txtCity.TabIndex = 381
        '
        'txtZipCode
        '
        Me.txtZipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.Location = New System.Drawing.Point(310, 250)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZipCode.MaxLength = 10
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(65, 24)
        Me.txtZipCode.TabIndex = 382
        '
        'txtWeb
        '
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(141, 387)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeb.MaxLength = 100
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(234, 24)
        Me.txtWeb.TabIndex = 387
        '
        'txtTelephone
        '
        Me.txtTelephone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephone.Location = New System.Drawing.Point(141, 335)
        Me.txtTelephone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelephone.MaxLength = 100
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(234, 24)
        Me.txtTelephone.TabIndex = 384
        '
        'txtFax
        '
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(288, 361)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(87, 24)
        Me.txtFax.TabIndex = 386
        '
        'txtMobile
        '
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(141, 361)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(117, 24)
        Me.txtMobile.TabIndex = 385
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(141, 413)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(234, 24)
        Me.txtEmail.TabIndex = 388
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Location = New System.Drawing.Point(319, 523)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxActive.TabIndex = 414
        Me.CheckBoxActive.Text = "Active"
        Me.CheckBoxActive.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 445)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 416
        Me.Label1.Text = "Key Contact Person"
        '
        'TextBoxKeyContactPerson
        '
        Me.TextBoxKeyContactPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxKeyContactPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxKeyContactPerson.Location = New System.Drawing.Point(141, 439)
        Me.TextBoxKeyContactPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxKeyContactPerson.MaxLength = 100
        Me.TextBoxKeyContactPerson.Name = "TextBoxKeyContactPerson"
        Me.TextBoxKeyContactPerson.Size = New System.Drawing.Size(234, 24)
        Me.TextBoxKeyContactPerson.TabIndex = 415
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(622, 340)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 420
        Me.Label3.Text = "Opening Amount"
        '
        'TextBoxOpeningAmount
        '
        Me.TextBoxOpeningAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOpeningAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOpeningAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOpeningAmount.Location = New System.Drawing.Point(712, 334)
        Me.TextBoxOpeningAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxOpeningAmount.MaxLength = 100
        Me.TextBoxOpeningAmount.Name = "TextBoxOpeningAmount"
        Me.TextBoxOpeningAmount.Size = New System.Drawing.Size(79, 24)
        Me.TextBoxOpeningAmount.TabIndex = 419
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(796, 340)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 758
        Me.Label6.Text = "Total Credit Limit"
        '
        'TextBoxTotalCreditLimit
        '
        Me.TextBoxTotalCreditLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCreditLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCreditLimit.Enabled = False
        Me.TextBoxTotalCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalCreditLimit.Location = New System.Drawing.Point(887, 334)
        Me.TextBoxTotalCreditLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTotalCreditLimit.MaxLength = 100
        Me.TextBoxTotalCreditLimit.Name = "TextBoxTotalCreditLimit"
        Me.TextBoxTotalCreditLimit.Size = New System.Drawing.Size(79, 24)
        Me.TextBoxTotalCreditLimit.TabIndex = 757
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(466, 340)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 760
        Me.Label7.Text = "Initial Amount"
        '
        'TextBoxInitialAmount
        '
        Me.TextBoxInitialAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInitialAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInitialAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInitialAmount.Location = New System.Drawing.Point(541, 334)
        Me.TextBoxInitialAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxInitialAmount.MaxLength = 100
        Me.TextBoxInitialAmount.Name = "TextBoxInitialAmount"
        Me.TextBoxInitialAmount.Size = New System.Drawing.Size(79, 24)
        Me.TextBoxInitialAmount.TabIndex = 759
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 471)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 762
        Me.Label8.Text = "Contact Number"
        '
        'TextBoxContactNumber
        '
        Me.TextBoxContactNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxContactNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxContactNumber.Location = New System.Drawing.Point(141, 465)
        Me.TextBoxContactNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxContactNumber.MaxLength = 100
        Me.TextBoxContactNumber.Name = "TextBoxContactNumber"
        Me.TextBoxContactNumber.Size = New System.Drawing.Size(234, 24)
        Me.TextBoxContactNumber.TabIndex = 761
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 497)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 764
        Me.Label9.Text = "IATA Code"
        '
        'TextBoxIATACode
        '
        Me.TextBoxIATACode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxIATACode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIATACode.Location = New System.Drawing.Point(141, 491)
        Me.TextBoxIATACode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxIATACode.MaxLength = 100
        Me.TextBoxIATACode.Name = "TextBoxIATACode"
        Me.TextBoxIATACode.Size = New System.Drawing.Size(88, 24)
        Me.TextBoxIATACode.TabIndex = 763
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(388, 362)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 181)
        Me.TabControl1.TabIndex = 775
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
        'ButtonAgentLogBook
        '
        Me.ButtonAgentLogBook.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAgentLogBook.Location = New System.Drawing.Point(620, 561)
        Me.ButtonAgentLogBook.Name = "ButtonAgentLogBook"
        Me.ButtonAgentLogBook.Size = New System.Drawing.Size(93, 23)
        Me.ButtonAgentLogBook.TabIndex = 776
        Me.ButtonAgentLogBook.Text = "Agent Log Book"
        Me.ButtonAgentLogBook.UseVisualStyleBackColor = True
        '
        'ButtonAgentLedger
        '
        Me.ButtonAgentLedger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAgentLedger.Location = New System.Drawing.Point(712, 561)
        Me.ButtonAgentLedger.Name = "ButtonAgentLedger"
        Me.ButtonAgentLedger.Size = New System.Drawing.Size(79, 23)
        Me.ButtonAgentLedger.TabIndex = 777
        Me.ButtonAgentLedger.Text = "Agent Ledger"
        Me.ButtonAgentLedger.UseVisualStyleBackColor = True
        '
        'ComboBoxBillingType
        '
        Me.ComboBoxBillingType.AccessibleDescription = ""
        Me.ComboBoxBillingType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBillingType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBillingType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxBillingType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBillingType.FormattingEnabled = True
        Me.ComboBoxBillingType.Items.AddRange(New Object() {"Credit", "Debit"})
        Me.ComboBoxBillingType.Location = New System.Drawing.Point(141, 167)
        Me.ComboBoxBillingType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxBillingType.Name = "ComboBoxBillingType"
        Me.ComboBoxBillingType.Size = New System.Drawing.Size(98, 26)
        Me.ComboBoxBillingType.Sorted = True
        Me.ComboBoxBillingType.TabIndex = 778
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 167)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 13)
        Me.Label20.TabIndex = 779
        Me.Label20.Text = "Billing Type"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(19, 284)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 781
        Me.Label21.Text = "Zone"
        '
        'TextBoxZone
        '
        Me.TextBoxZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxZone.Location = New System.Drawing.Point(141, 277)
        Me.TextBoxZone.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxZone.MaxLength = 10
        Me.TextBoxZone.Name = "TextBoxZone"
        Me.TextBoxZone.Size = New System.Drawing.Size(233, 24)
        Me.TextBoxZone.TabIndex = 780
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 523)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 13)
        Me.Label22.TabIndex = 783
        Me.Label22.Text = "IATA BSP BG Limit"
        '
        'TextBoxIATABSPBDLimit
        '
        Me.TextBoxIATABSPBDLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxIATABSPBDLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIATABSPBDLimit.Location = New System.Drawing.Point(141, 517)
        Me.TextBoxIATABSPBDLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxIATABSPBDLimit.MaxLength = 100
        Me.TextBoxIATABSPBDLimit.Name = "TextBoxIATABSPBDLimit"
        Me.TextBoxIATABSPBDLimit.Size = New System.Drawing.Size(88, 24)
        Me.TextBoxIATABSPBDLimit.TabIndex = 782
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(435, 548)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerFrom.TabIndex = 817
        '
        'DateTimePickerTo
        '
        Me.DateTimePickerTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTo.Location = New System.Drawing.Point(435, 572)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.DateTimePickerTo.Size = New System.Drawing.Size(85, 23)
        Me.DateTimePickerTo.TabIndex = 818
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(396, 553)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 819
        Me.Label23.Text = "From"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(396, 577)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 820
        Me.Label24.Text = "To"
        '
        'ButtonCreditLimitExpire
        '
        Me.ButtonCreditLimitExpire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreditLimitExpire.Location = New System.Drawing.Point(523, 561)
        Me.ButtonCreditLimitExpire.Name = "ButtonCreditLimitExpire"
        Me.ButtonCreditLimitExpire.Size = New System.Drawing.Size(98, 23)
        Me.ButtonCreditLimitExpire.TabIndex = 821
        Me.ButtonCreditLimitExpire.Text = "Credit Limit Expire"
        Me.ButtonCreditLimitExpire.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "City"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Zip"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Frozen = True
        Me.DataGridViewTextBoxColumn11.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Frozen = True
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Frozen = True
        Me.DataGridViewTextBoxColumn13.HeaderText = "PARTY_EMAIL"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 125
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Frozen = True
        Me.DataGridViewTextBoxColumn14.HeaderText = "Web"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Frozen = True
        Me.DataGridViewTextBoxColumn15.HeaderText = "VAT Reg No"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Frozen = True
        Me.DataGridViewTextBoxColumn16.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Frozen = True
        Me.DataGridViewTextBoxColumn17.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Frozen = True
        Me.DataGridViewTextBoxColumn18.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Frozen = True
        Me.DataGridViewTextBoxColumn19.HeaderText = "Web"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Frozen = True
        Me.DataGridViewTextBoxColumn20.HeaderText = "VAT Reg No"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Frozen = True
        Me.DataGridViewTextBoxColumn21.HeaderText = "Active"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'ButtonAgencyOutstanding
        '
        Me.ButtonAgencyOutstanding.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAgencyOutstanding.Location = New System.Drawing.Point(790, 561)
        Me.ButtonAgencyOutstanding.Name = "ButtonAgencyOutstanding"
        Me.ButtonAgencyOutstanding.Size = New System.Drawing.Size(79, 23)
        Me.ButtonAgencyOutstanding.TabIndex = 822
        Me.ButtonAgencyOutstanding.Text = "Outstanding"
        Me.ButtonAgencyOutstanding.UseVisualStyleBackColor = True
        '
        'Airline_Agency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 596)
        Me.Controls.Add(Me.ButtonAgencyOutstanding)
        Me.Controls.Add(Me.ButtonCreditLimitExpire)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.DateTimePickerTo)
        Me.Controls.Add(Me.DateTimePickerFrom)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBoxIATABSPBDLimit)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBoxZone)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ComboBoxBillingType)
        Me.Controls.Add(Me.ButtonAgentLedger)
        Me.Controls.Add(Me.ButtonAgentLogBook)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxIATACode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxContactNumber)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxInitialAmount)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxTotalCreditLimit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxOpeningAmount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxKeyContactPerson)
        Me.Controls.Add(Me.CheckBoxActive)
        Me.Controls.Add(Me.ButtonDeleteImage)
        Me.Controls.Add(Me.ButtonAddUpdatePicture)
        Me.Controls.Add(Me.LabelPhotograph)
        Me.Controls.Add(Me.PictureBoxMember)
        Me.Controls.Add(Me.LabelList)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.LabelRegNo)
        Me.Controls.Add(Me.TextBoxVATRegNo)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelAddress2)
        Me.Controls.Add(Me.TextBoxAddress2)
        Me.Controls.Add(Me.cboBranchType)
        Me.Controls.Add(Me.cboCountry)
        Me.Controls.Add(Me.ButtonSave)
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
        Me.Name = "Airline_Agency"
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
