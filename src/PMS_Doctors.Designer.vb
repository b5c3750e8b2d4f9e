Partial Class PMS_Doctors
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.TextBoxAddress1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDegree = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.Web = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxAddress2 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DoctorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Degree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressZipcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telephone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Web1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceAvailableDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOCTOR_REFERENCE_FEE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DoctorActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShowInMobileApp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Surgeon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Marketing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DoctorDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppointmentMaxLimitPerDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppointmentMaxLimitPerDayMobileApp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsDiagnosticReportSupervisor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiagnosticReportFooter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFee = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxDocName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxStatus = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSaturday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFriday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThursday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWednesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTuesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMonday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunday = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxReferenceFee = New System.Windows.Forms.TextBox()
        Me.CheckBoxDoctorActive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDefaultReferredBy = New System.Windows.Forms.CheckBox()
        Me.ButtonAddHolyday = New System.Windows.Forms.Button()
        Me.TextBoxOffDayReason = New System.Windows.Forms.TextBox()
        Me.DateTimePickerOffDayDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.OffDayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OffDayReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxSurgeon = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxRefName = New System.Windows.Forms.TextBox()
        Me.ComboBoxPrescriptionFormat = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddEditDoctorReportFee = New System.Windows.Forms.Button()
        Me.TextBoxReportFee = New System.Windows.Forms.TextBox()
        Me.ComboBoxReportName = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxMarketing = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxDoctorRoomNo = New System.Windows.Forms.TextBox()
        Me.DataGridViewPrescriptionTemplates = New System.Windows.Forms.DataGridView()
        Me.IsSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TemplateID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonUpdateTemplateList = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBoxShowInMobileApp = New System.Windows.Forms.CheckBox()
        Me.ButtonDeleteHeaderImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdateHeaderImage = New System.Windows.Forms.Button()
        Me.PictureBoxHeaderImage = New System.Windows.Forms.PictureBox()
        Me.ButtonDeleteFooterImage = New System.Windows.Forms.Button()
        Me.ButtonAddUpdateFooterImage = New System.Windows.Forms.Button()
        Me.PictureBoxFooterImage = New System.Windows.Forms.PictureBox()
        Me.ComboBoxDoctorDesignation = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxAppointmentMaxLimitPerDay = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CheckBoxIsDiagnosticReportSupervisor = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBoxDiagnosticReportFooter = New System.Windows.Forms.ComboBox()
        Me.ButtonReportFooters = New System.Windows.Forms.Button()
        Me.ButtonDownloadHeaderImage = New System.Windows.Forms.Button()
        Me.ButtonDownloadFooterImage = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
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
        Me.CalendarColumn1 = New CalendarColumn()
        Me.RichTextBoxReportFooter = New System.Windows.Forms.RichTextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewPrescriptionTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxHeaderImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFooterImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(105, 540)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(424, 22)
        Me.txtEmail.TabIndex = 15
        '
        'txtMobile
        '
        Me.txtMobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(416, 492)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(113, 22)
        Me.txtMobile.TabIndex = 12
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(105, 516)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(259, 22)
        Me.txtFax.TabIndex = 13
        '
        'txtTelephone
        '
        Me.txtTelephone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTelephone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephone.Location = New System.Drawing.Point(105, 491)
        Me.txtTelephone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelephone.MaxLength = 100
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(259, 22)
        Me.txtTelephone.TabIndex = 11
        '
        'txtWeb
        '
        Me.txtWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(416, 516)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeb.MaxLength = 100
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(113, 22)
        Me.txtWeb.TabIndex = 14
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.Location = New System.Drawing.Point(437, 435)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZipCode.MaxLength = 10
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(92, 22)
        Me.txtZipCode.TabIndex = 9
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(105, 435)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(259, 22)
        Me.txtCity.TabIndex = 8
        '
        'TextBoxAddress1
        '
        Me.TextBoxAddress1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress1.Location = New System.Drawing.Point(105, 385)
        Me.TextBoxAddress1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress1.MaxLength = 100
        Me.TextBoxAddress1.Name = "TextBoxAddress1"
        Me.TextBoxAddress1.Size = New System.Drawing.Size(424, 22)
        Me.TextBoxAddress1.TabIndex = 6
        '
        'TextBoxDegree
        '
        Me.TextBoxDegree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDegree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDegree.Location = New System.Drawing.Point(105, 84)
        Me.TextBoxDegree.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDegree.MaxLength = 100
        Me.TextBoxDegree.Name = "TextBoxDegree"
        Me.TextBoxDegree.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxDegree.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 519)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Fax"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 494)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Telephone"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 466)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Country"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 439)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "City"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 388)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Address Line 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 87)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Degree"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 114)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Department"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 543)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Email"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(369, 495)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Mobile"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(369, 438)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 16)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Zip Code"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(467, 623)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(74, 35)
        Me.ButtonSave.TabIndex = 16
        Me.ButtonSave.Text = "&Save"
        '
        'cboCountry
        '
        Me.cboCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(106, 462)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(256, 24)
        Me.cboCountry.Sorted = True
        Me.cboCountry.TabIndex = 10
        '
        'Web
        '
        Me.Web.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Web.AutoSize = True
        Me.Web.Location = New System.Drawing.Point(369, 519)
        Me.Web.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(36, 16)
        Me.Web.TabIndex = 23
        Me.Web.Text = "Web"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.AccessibleDescription = ""
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(106, 110)
        Me.ComboBoxDepartment.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(293, 24)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 413)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Address Line 2"
        '
        'TextBoxAddress2
        '
        Me.TextBoxAddress2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(105, 410)
        Me.TextBoxAddress2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(424, 22)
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Code, Me.DoctorName, Me.Degree, Me.Department, Me.Status, Me.Fee, Me.Address1, Me.Address2, Me.AddressCity, Me.AddressZipcode, Me.AddressCountry, Me.Telephone, Me.Fax, Me.Mobile, Me.Email, Me.Web1, Me.ServiceAvailableDays, Me.DOCTOR_REFERENCE_FEE, Me.DoctorActive, Me.ShowInMobileApp, Me.Surgeon, Me.Marketing, Me.DoctorDesignation, Me.AppointmentMaxLimitPerDay, Me.AppointmentMaxLimitPerDayMobileApp, Me.IsDiagnosticReportSupervisor, Me.DiagnosticReportFooter})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(543, 42)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(694, 144)
        Me.DataGridView1.TabIndex = 15
        '
        'Code
        '
        Me.Code.HeaderText = "Code"
        Me.Code.Name = "Code"
        Me.Code.ReadOnly = True
        '
        'DoctorName
        '
        Me.DoctorName.HeaderText = "Name"
        Me.DoctorName.Name = "DoctorName"
        Me.DoctorName.ReadOnly = True
        Me.DoctorName.Width = 500
        '
        'Degree
        '
        Me.Degree.HeaderText = "Degree"
        Me.Degree.Name = "Degree"
        Me.Degree.ReadOnly = True
        '
        'Department
        '
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'Fee
        '
        Me.Fee.HeaderText = "Fee"
        Me.Fee.Name = "Fee"
        Me.Fee.ReadOnly = True
        Me.Fee.Visible = False
        '
        'Address1
        '
        Me.Address1.HeaderText = "Address"
        Me.Address1.Name = "Address1"
        Me.Address1.ReadOnly = True
        Me.Address1.Visible = False
        '
        'Address2
        '
        Me.Address2.HeaderText = "Address 2"
        Me.Address2.Name = "Address2"
        Me.Address2.ReadOnly = True
        Me.Address2.Visible = False
        '
        'AddressCity
        '
        Me.AddressCity.HeaderText = "City"
        Me.AddressCity.Name = "AddressCity"
        Me.AddressCity.ReadOnly = True
        Me.AddressCity.Visible = False
        '
        'AddressZipcode
        '
        Me.AddressZipcode.HeaderText = "Zip"
        Me.AddressZipcode.Name = "AddressZipcode"
        Me.AddressZipcode.ReadOnly = True
        Me.AddressZipcode.Visible = False
        '
        'AddressCountry
        '
        Me.AddressCountry.HeaderText = "Country"
        Me.AddressCountry.Name = "AddressCountry"
        Me.AddressCountry.ReadOnly = True
        Me.AddressCountry.Visible = False
        '
        'Telephone
        '
        Me.Telephone.HeaderText = "Telephone"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.ReadOnly = True
        Me.Telephone.Visible = False
        '
        'Fax
        '
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ReadOnly = True
        Me.Fax.Visible = False
        '
        'Mobile
        '
        Me.Mobile.HeaderText = "Mobile"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.ReadOnly = True
        Me.Mobile.Visible = False
        '
        'Email
        '
        Me.Email.HeaderText = "PARTY_EMAIL"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        Me.Email.Visible = False
        '
        'Web1
        '
        Me.Web1.HeaderText = "Web"
        Me.Web1.Name = "Web1"
        Me.Web1.ReadOnly = True
        Me.Web1.Visible = False
        '
        'ServiceAvailableDays
        '
        Me.ServiceAvailableDays.HeaderText = "Available Days"
        Me.ServiceAvailableDays.Name = "ServiceAvailableDays"
        Me.ServiceAvailableDays.ReadOnly = True
        Me.ServiceAvailableDays.Visible = False
        '
        'DOCTOR_REFERENCE_FEE
        '
        Me.DOCTOR_REFERENCE_FEE.HeaderText = "Reference Fee"
        Me.DOCTOR_REFERENCE_FEE.Name = "DOCTOR_REFERENCE_FEE"
        Me.DOCTOR_REFERENCE_FEE.ReadOnly = True
        Me.DOCTOR_REFERENCE_FEE.Visible = False
        '
        'DoctorActive
        '
        Me.DoctorActive.HeaderText = "Active"
        Me.DoctorActive.Name = "DoctorActive"
        Me.DoctorActive.ReadOnly = True
        Me.DoctorActive.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DoctorActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ShowInMobileApp
        '
        Me.ShowInMobileApp.HeaderText = "ShowInMobileApp"
        Me.ShowInMobileApp.Name = "ShowInMobileApp"
        Me.ShowInMobileApp.ReadOnly = True
        '
        'Surgeon
        '
        Me.Surgeon.HeaderText = "Surgeon"
        Me.Surgeon.Name = "Surgeon"
        Me.Surgeon.ReadOnly = True
        '
        'Marketing
        '
        Me.Marketing.HeaderText = "Marketing"
        Me.Marketing.Name = "Marketing"
        Me.Marketing.ReadOnly = True
        '
        'DoctorDesignation
        '
        Me.DoctorDesignation.HeaderText = "Designation"
        Me.DoctorDesignation.Name = "DoctorDesignation"
        Me.DoctorDesignation.ReadOnly = True
        '
        'AppointmentMaxLimitPerDay
        '
        Me.AppointmentMaxLimitPerDay.HeaderText = "Limit"
        Me.AppointmentMaxLimitPerDay.Name = "AppointmentMaxLimitPerDay"
        Me.AppointmentMaxLimitPerDay.ReadOnly = True
        '
        'AppointmentMaxLimitPerDayMobileApp
        '
        Me.AppointmentMaxLimitPerDayMobileApp.HeaderText = "Mobile Limit"
        Me.AppointmentMaxLimitPerDayMobileApp.Name = "AppointmentMaxLimitPerDayMobileApp"
        Me.AppointmentMaxLimitPerDayMobileApp.ReadOnly = True
        '
        'IsDiagnosticReportSupervisor
        '
        Me.IsDiagnosticReportSupervisor.HeaderText = "Supervisor"
        Me.IsDiagnosticReportSupervisor.Name = "IsDiagnosticReportSupervisor"
        Me.IsDiagnosticReportSupervisor.ReadOnly = True
        '
        'DiagnosticReportFooter
        '
        Me.DiagnosticReportFooter.HeaderText = "Report Footer"
        Me.DiagnosticReportFooter.Name = "DiagnosticReportFooter"
        Me.DiagnosticReportFooter.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 170)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Consulting Fee"
        '
        'TextBoxFee
        '
        Me.TextBoxFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFee.Location = New System.Drawing.Point(105, 167)
        Me.TextBoxFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFee.MaxLength = 100
        Me.TextBoxFee.Name = "TextBoxFee"
        Me.TextBoxFee.Size = New System.Drawing.Size(75, 22)
        Me.TextBoxFee.TabIndex = 5
        Me.TextBoxFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 10)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 16)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Doctor Code"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(105, 7)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.MaxLength = 20
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxCode.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 16)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Doctor Name"
        '
        'TextBoxDocName
        '
        Me.TextBoxDocName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDocName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDocName.Location = New System.Drawing.Point(105, 32)
        Me.TextBoxDocName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDocName.MaxLength = 500
        Me.TextBoxDocName.Name = "TextBoxDocName"
        Me.TextBoxDocName.Size = New System.Drawing.Size(412, 22)
        Me.TextBoxDocName.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(537, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 617)
        Me.Label16.TabIndex = 64
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(543, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(478, 24)
        Me.Label17.TabIndex = 250
        Me.Label17.Text = "Doctor List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(1027, 0)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(195, 43)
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
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(3, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(186, 24)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 143)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 16)
        Me.Label18.TabIndex = 252
        Me.Label18.Text = "Status"
        '
        'ComboBoxStatus
        '
        Me.ComboBoxStatus.AccessibleDescription = ""
        Me.ComboBoxStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxStatus.FormattingEnabled = True
        Me.ComboBoxStatus.Items.AddRange(New Object() {"External", "Internal"})
        Me.ComboBoxStatus.Location = New System.Drawing.Point(106, 139)
        Me.ComboBoxStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxStatus.Name = "ComboBoxStatus"
        Me.ComboBoxStatus.Size = New System.Drawing.Size(173, 24)
        Me.ComboBoxStatus.Sorted = True
        Me.ComboBoxStatus.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(236, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 16)
        Me.Label19.TabIndex = 317
        Me.Label19.Text = "*"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(520, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 16)
        Me.Label20.TabIndex = 318
        Me.Label20.Text = "*"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(520, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 16)
        Me.Label21.TabIndex = 319
        Me.Label21.Text = "*"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(285, 146)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 16)
        Me.Label22.TabIndex = 320
        Me.Label22.Text = "*"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(1, 614)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(537, 2)
        Me.Label14.TabIndex = 323
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxSaturday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxFriday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxThursday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxWednesday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxTuesday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxMonday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSunday)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 196)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(523, 46)
        Me.GroupBox1.TabIndex = 324
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Available Days"
        '
        'CheckBoxSaturday
        '
        Me.CheckBoxSaturday.AutoSize = True
        Me.CheckBoxSaturday.Location = New System.Drawing.Point(448, 21)
        Me.CheckBoxSaturday.Name = "CheckBoxSaturday"
        Me.CheckBoxSaturday.Size = New System.Drawing.Size(46, 20)
        Me.CheckBoxSaturday.TabIndex = 259
        Me.CheckBoxSaturday.Text = "Sat"
        Me.CheckBoxSaturday.UseVisualStyleBackColor = True
        '
        'CheckBoxFriday
        '
        Me.CheckBoxFriday.AutoSize = True
        Me.CheckBoxFriday.Location = New System.Drawing.Point(382, 21)
        Me.CheckBoxFriday.Name = "CheckBoxFriday"
        Me.CheckBoxFriday.Size = New System.Drawing.Size(41, 20)
        Me.CheckBoxFriday.TabIndex = 258
        Me.CheckBoxFriday.Text = "Fri"
        Me.CheckBoxFriday.UseVisualStyleBackColor = True
        '
        'CheckBoxThursday
        '
        Me.CheckBoxThursday.AutoSize = True
        Me.CheckBoxThursday.Location = New System.Drawing.Point(308, 21)
        Me.CheckBoxThursday.Name = "CheckBoxThursday"
        Me.CheckBoxThursday.Size = New System.Drawing.Size(49, 20)
        Me.CheckBoxThursday.TabIndex = 257
        Me.CheckBoxThursday.Text = "Thu"
        Me.CheckBoxThursday.UseVisualStyleBackColor = True
        '
        'CheckBoxWednesday
        '
        Me.CheckBoxWednesday.AutoSize = True
        Me.CheckBoxWednesday.Location = New System.Drawing.Point(230, 21)
        Me.CheckBoxWednesday.Name = "CheckBoxWednesday"
        Me.CheckBoxWednesday.Size = New System.Drawing.Size(55, 20)
        Me.CheckBoxWednesday.TabIndex = 256
        Me.CheckBoxWednesday.Text = "Wed"
        Me.CheckBoxWednesday.UseVisualStyleBackColor = True
        '
        'CheckBoxTuesday
        '
        Me.CheckBoxTuesday.AutoSize = True
        Me.CheckBoxTuesday.Location = New System.Drawing.Point(157, 21)
        Me.CheckBoxTuesday.Name = "CheckBoxTuesday"
        Me.CheckBoxTuesday.Size = New System.Drawing.Size(50, 20)
        Me.CheckBoxTuesday.TabIndex = 255
        Me.CheckBoxTuesday.Text = "Tue"
        Me.CheckBoxTuesday.UseVisualStyleBackColor = True
        '
        'CheckBoxMonday
        '
        Me.CheckBoxMonday.AutoSize = True
        Me.CheckBoxMonday.Location = New System.Drawing.Point(82, 21)
        Me.CheckBoxMonday.Name = "CheckBoxMonday"
        Me.CheckBoxMonday.Size = New System.Drawing.Size(52, 20)
        Me.CheckBoxMonday.TabIndex = 254
        Me.CheckBoxMonday.Text = "Mon"
        Me.CheckBoxMonday.UseVisualStyleBackColor = True
        '
        'CheckBoxSunday
        '
        Me.CheckBoxSunday.AutoSize = True
        Me.CheckBoxSunday.Location = New System.Drawing.Point(10, 21)
        Me.CheckBoxSunday.Name = "CheckBoxSunday"
        Me.CheckBoxSunday.Size = New System.Drawing.Size(49, 20)
        Me.CheckBoxSunday.TabIndex = 253
        Me.CheckBoxSunday.Text = "Sun"
        Me.CheckBoxSunday.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 567)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 16)
        Me.Label23.TabIndex = 326
        Me.Label23.Text = "Reference Fee"
        '
        'TextBoxReferenceFee
        '
        Me.TextBoxReferenceFee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReferenceFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReferenceFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferenceFee.Location = New System.Drawing.Point(105, 564)
        Me.TextBoxReferenceFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxReferenceFee.MaxLength = 100
        Me.TextBoxReferenceFee.Name = "TextBoxReferenceFee"
        Me.TextBoxReferenceFee.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxReferenceFee.TabIndex = 325
        Me.TextBoxReferenceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxDoctorActive
        '
        Me.CheckBoxDoctorActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDoctorActive.AutoSize = True
        Me.CheckBoxDoctorActive.Checked = True
        Me.CheckBoxDoctorActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDoctorActive.Location = New System.Drawing.Point(467, 591)
        Me.CheckBoxDoctorActive.Name = "CheckBoxDoctorActive"
        Me.CheckBoxDoctorActive.Size = New System.Drawing.Size(63, 20)
        Me.CheckBoxDoctorActive.TabIndex = 328
        Me.CheckBoxDoctorActive.Text = "Active"
        Me.CheckBoxDoctorActive.UseVisualStyleBackColor = True
        '
        'CheckBoxDefaultReferredBy
        '
        Me.CheckBoxDefaultReferredBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDefaultReferredBy.AutoSize = True
        Me.CheckBoxDefaultReferredBy.Location = New System.Drawing.Point(105, 591)
        Me.CheckBoxDefaultReferredBy.Name = "CheckBoxDefaultReferredBy"
        Me.CheckBoxDefaultReferredBy.Size = New System.Drawing.Size(143, 20)
        Me.CheckBoxDefaultReferredBy.TabIndex = 329
        Me.CheckBoxDefaultReferredBy.Text = "Default Referred By"
        Me.CheckBoxDefaultReferredBy.UseVisualStyleBackColor = True
        '
        'ButtonAddHolyday
        '
        Me.ButtonAddHolyday.Location = New System.Drawing.Point(419, 245)
        Me.ButtonAddHolyday.Name = "ButtonAddHolyday"
        Me.ButtonAddHolyday.Size = New System.Drawing.Size(111, 24)
        Me.ButtonAddHolyday.TabIndex = 333
        Me.ButtonAddHolyday.Text = "&Add/Edit off day"
        '
        'TextBoxOffDayReason
        '
        Me.TextBoxOffDayReason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOffDayReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOffDayReason.Location = New System.Drawing.Point(97, 246)
        Me.TextBoxOffDayReason.MaxLength = 50
        Me.TextBoxOffDayReason.Name = "TextBoxOffDayReason"
        Me.TextBoxOffDayReason.Size = New System.Drawing.Size(321, 23)
        Me.TextBoxOffDayReason.TabIndex = 332
        '
        'DateTimePickerOffDayDate
        '
        Me.DateTimePickerOffDayDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerOffDayDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerOffDayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerOffDayDate.Location = New System.Drawing.Point(8, 246)
        Me.DateTimePickerOffDayDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerOffDayDate.Name = "DateTimePickerOffDayDate"
        Me.DateTimePickerOffDayDate.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePickerOffDayDate.TabIndex = 330
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OffDayDate, Me.OffDayReason})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(7, 271)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(523, 107)
        Me.DataGridView2.TabIndex = 334
        '
        'OffDayDate
        '
        DataGridViewCellStyle1.Format = "D"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.OffDayDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.OffDayDate.HeaderText = "Date"
        Me.OffDayDate.Name = "OffDayDate"
        Me.OffDayDate.ReadOnly = True
        Me.OffDayDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OffDayDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OffDayReason
        '
        Me.OffDayReason.HeaderText = "Reason for off"
        Me.OffDayReason.Name = "OffDayReason"
        Me.OffDayReason.ReadOnly = True
        Me.OffDayReason.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OffDayReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OffDayReason.Width = 270
        '
        'CheckBoxSurgeon
        '
        Me.CheckBoxSurgeon.AutoSize = True
        Me.CheckBoxSurgeon.Location = New System.Drawing.Point(436, 111)
        Me.CheckBoxSurgeon.Name = "CheckBoxSurgeon"
        Me.CheckBoxSurgeon.Size = New System.Drawing.Size(77, 20)
        Me.CheckBoxSurgeon.TabIndex = 335
        Me.CheckBoxSurgeon.Text = "Surgeon"
        Me.CheckBoxSurgeon.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 61)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 16)
        Me.Label24.TabIndex = 337
        Me.Label24.Text = "Display Name"
        '
        'TextBoxRefName
        '
        Me.TextBoxRefName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRefName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRefName.Location = New System.Drawing.Point(105, 58)
        Me.TextBoxRefName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRefName.MaxLength = 500
        Me.TextBoxRefName.Name = "TextBoxRefName"
        Me.TextBoxRefName.Size = New System.Drawing.Size(412, 22)
        Me.TextBoxRefName.TabIndex = 336
        '
        'ComboBoxPrescriptionFormat
        '
        Me.ComboBoxPrescriptionFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPrescriptionFormat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxPrescriptionFormat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPrescriptionFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrescriptionFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPrescriptionFormat.FormattingEnabled = True
        Me.ComboBoxPrescriptionFormat.Items.AddRange(New Object() {"Design 1", "Design 2", "Design 3"})
        Me.ComboBoxPrescriptionFormat.Location = New System.Drawing.Point(365, 565)
        Me.ComboBoxPrescriptionFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxPrescriptionFormat.Name = "ComboBoxPrescriptionFormat"
        Me.ComboBoxPrescriptionFormat.Size = New System.Drawing.Size(163, 24)
        Me.ComboBoxPrescriptionFormat.Sorted = True
        Me.ComboBoxPrescriptionFormat.TabIndex = 338
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(236, 569)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(123, 16)
        Me.Label25.TabIndex = 339
        Me.Label25.Text = "Prescription Format"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportName, Me.ReportFee})
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.Location = New System.Drawing.Point(546, 274)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(429, 126)
        Me.DataGridView3.TabIndex = 343
        '
        'ReportName
        '
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ReportName.DefaultCellStyle = DataGridViewCellStyle2
        Me.ReportName.HeaderText = "Report Name"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReportName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReportName.Width = 300
        '
        'ReportFee
        '
        Me.ReportFee.HeaderText = "Fee"
        Me.ReportFee.Name = "ReportFee"
        Me.ReportFee.ReadOnly = True
        Me.ReportFee.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReportFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReportFee.Width = 80
        '
        'ButtonAddEditDoctorReportFee
        '
        Me.ButtonAddEditDoctorReportFee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddEditDoctorReportFee.Location = New System.Drawing.Point(680, 215)
        Me.ButtonAddEditDoctorReportFee.Name = "ButtonAddEditDoctorReportFee"
        Me.ButtonAddEditDoctorReportFee.Size = New System.Drawing.Size(181, 27)
        Me.ButtonAddEditDoctorReportFee.TabIndex = 342
        Me.ButtonAddEditDoctorReportFee.Text = "&Add/Edit Doctor Report Fee"
        '
        'TextBoxReportFee
        '
        Me.TextBoxReportFee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReportFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReportFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReportFee.Location = New System.Drawing.Point(593, 217)
        Me.TextBoxReportFee.MaxLength = 50
        Me.TextBoxReportFee.Name = "TextBoxReportFee"
        Me.TextBoxReportFee.Size = New System.Drawing.Size(86, 23)
        Me.TextBoxReportFee.TabIndex = 341
        '
        'ComboBoxReportName
        '
        Me.ComboBoxReportName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxReportName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxReportName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReportName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReportName.FormattingEnabled = True
        Me.ComboBoxReportName.Location = New System.Drawing.Point(593, 190)
        Me.ComboBoxReportName.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxReportName.Name = "ComboBoxReportName"
        Me.ComboBoxReportName.Size = New System.Drawing.Size(409, 24)
        Me.ComboBoxReportName.Sorted = True
        Me.ComboBoxReportName.TabIndex = 344
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(544, 195)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 345
        Me.Label26.Text = "Report"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(544, 220)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 16)
        Me.Label27.TabIndex = 346
        Me.Label27.Text = "Fee"
        '
        'ComboBoxMarketing
        '
        Me.ComboBoxMarketing.AccessibleDescription = ""
        Me.ComboBoxMarketing.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMarketing.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMarketing.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxMarketing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMarketing.FormattingEnabled = True
        Me.ComboBoxMarketing.Location = New System.Drawing.Point(216, 168)
        Me.ComboBoxMarketing.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxMarketing.Name = "ComboBoxMarketing"
        Me.ComboBoxMarketing.Size = New System.Drawing.Size(301, 24)
        Me.ComboBoxMarketing.Sorted = True
        Me.ComboBoxMarketing.TabIndex = 347
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(184, 172)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 16)
        Me.Label28.TabIndex = 348
        Me.Label28.Text = "Mkt"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(302, 144)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 16)
        Me.Label29.TabIndex = 350
        Me.Label29.Text = "Room No."
        '
        'TextBoxDoctorRoomNo
        '
        Me.TextBoxDoctorRoomNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDoctorRoomNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDoctorRoomNo.Location = New System.Drawing.Point(372, 141)
        Me.TextBoxDoctorRoomNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDoctorRoomNo.MaxLength = 100
        Me.TextBoxDoctorRoomNo.Name = "TextBoxDoctorRoomNo"
        Me.TextBoxDoctorRoomNo.Size = New System.Drawing.Size(145, 22)
        Me.TextBoxDoctorRoomNo.TabIndex = 349
        '
        'DataGridViewPrescriptionTemplates
        '
        Me.DataGridViewPrescriptionTemplates.AllowUserToAddRows = False
        Me.DataGridViewPrescriptionTemplates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPrescriptionTemplates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPrescriptionTemplates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IsSelected, Me.TemplateID})
        Me.DataGridViewPrescriptionTemplates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewPrescriptionTemplates.Location = New System.Drawing.Point(980, 274)
        Me.DataGridViewPrescriptionTemplates.Name = "DataGridViewPrescriptionTemplates"
        Me.DataGridViewPrescriptionTemplates.RowHeadersVisible = False
        Me.DataGridViewPrescriptionTemplates.Size = New System.Drawing.Size(183, 126)
        Me.DataGridViewPrescriptionTemplates.TabIndex = 351
        '
        'IsSelected
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "D"
        DataGridViewCellStyle3.NullValue = False
        Me.IsSelected.DefaultCellStyle = DataGridViewCellStyle3
        Me.IsSelected.HeaderText = ""
        Me.IsSelected.Name = "IsSelected"
        Me.IsSelected.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsSelected.Width = 30
        '
        'TemplateID
        '
        Me.TemplateID.HeaderText = "Prescription Template"
        Me.TemplateID.Name = "TemplateID"
        Me.TemplateID.ReadOnly = True
        Me.TemplateID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TemplateID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TemplateID.Width = 500
        '
        'ButtonUpdateTemplateList
        '
        Me.ButtonUpdateTemplateList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdateTemplateList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateTemplateList.Location = New System.Drawing.Point(1168, 313)
        Me.ButtonUpdateTemplateList.Name = "ButtonUpdateTemplateList"
        Me.ButtonUpdateTemplateList.Size = New System.Drawing.Size(68, 88)
        Me.ButtonUpdateTemplateList.TabIndex = 906
        Me.ButtonUpdateTemplateList.Text = "&Update Template List"
        Me.ButtonUpdateTemplateList.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(546, 406)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(134, 17)
        Me.Label45.TabIndex = 910
        Me.Label45.Text = "Prescription Header"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(544, 565)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 17)
        Me.Label30.TabIndex = 907
        Me.Label30.Text = "Prescription Footer"
        '
        'CheckBoxShowInMobileApp
        '
        Me.CheckBoxShowInMobileApp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxShowInMobileApp.AutoSize = True
        Me.CheckBoxShowInMobileApp.Checked = True
        Me.CheckBoxShowInMobileApp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowInMobileApp.Location = New System.Drawing.Point(309, 591)
        Me.CheckBoxShowInMobileApp.Name = "CheckBoxShowInMobileApp"
        Me.CheckBoxShowInMobileApp.Size = New System.Drawing.Size(143, 20)
        Me.CheckBoxShowInMobileApp.TabIndex = 911
        Me.CheckBoxShowInMobileApp.Text = "Show in mobile app"
        Me.CheckBoxShowInMobileApp.UseVisualStyleBackColor = True
        '
        'ButtonDeleteHeaderImage
        '
        Me.ButtonDeleteHeaderImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteHeaderImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDeleteHeaderImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteHeaderImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteHeaderImage.ForeColor = System.Drawing.Color.White
        Me.ButtonDeleteHeaderImage.Location = New System.Drawing.Point(1176, 405)
        Me.ButtonDeleteHeaderImage.Name = "ButtonDeleteHeaderImage"
        Me.ButtonDeleteHeaderImage.Size = New System.Drawing.Size(59, 25)
        Me.ButtonDeleteHeaderImage.TabIndex = 914
        Me.ButtonDeleteHeaderImage.Text = "Delete"
        Me.ButtonDeleteHeaderImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonDeleteHeaderImage.UseVisualStyleBackColor = False
        '
        'ButtonAddUpdateHeaderImage
        '
        Me.ButtonAddUpdateHeaderImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddUpdateHeaderImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonAddUpdateHeaderImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdateHeaderImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdateHeaderImage.ForeColor = System.Drawing.Color.White
        Me.ButtonAddUpdateHeaderImage.Location = New System.Drawing.Point(1113, 405)
        Me.ButtonAddUpdateHeaderImage.Name = "ButtonAddUpdateHeaderImage"
        Me.ButtonAddUpdateHeaderImage.Size = New System.Drawing.Size(59, 25)
        Me.ButtonAddUpdateHeaderImage.TabIndex = 913
        Me.ButtonAddUpdateHeaderImage.Text = "Add"
        Me.ButtonAddUpdateHeaderImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAddUpdateHeaderImage.UseVisualStyleBackColor = False
        '
        'PictureBoxHeaderImage
        '
        Me.PictureBoxHeaderImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxHeaderImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxHeaderImage.Location = New System.Drawing.Point(549, 435)
        Me.PictureBoxHeaderImage.Name = "PictureBoxHeaderImage"
        Me.PictureBoxHeaderImage.Size = New System.Drawing.Size(687, 123)
        Me.PictureBoxHeaderImage.TabIndex = 912
        Me.PictureBoxHeaderImage.TabStop = False
        '
        'ButtonDeleteFooterImage
        '
        Me.ButtonDeleteFooterImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteFooterImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDeleteFooterImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteFooterImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteFooterImage.ForeColor = System.Drawing.Color.White
        Me.ButtonDeleteFooterImage.Location = New System.Drawing.Point(1176, 563)
        Me.ButtonDeleteFooterImage.Name = "ButtonDeleteFooterImage"
        Me.ButtonDeleteFooterImage.Size = New System.Drawing.Size(59, 25)
        Me.ButtonDeleteFooterImage.TabIndex = 917
        Me.ButtonDeleteFooterImage.Text = "Delete"
        Me.ButtonDeleteFooterImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonDeleteFooterImage.UseVisualStyleBackColor = False
        '
        'ButtonAddUpdateFooterImage
        '
        Me.ButtonAddUpdateFooterImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddUpdateFooterImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonAddUpdateFooterImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdateFooterImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdateFooterImage.ForeColor = System.Drawing.Color.White
        Me.ButtonAddUpdateFooterImage.Location = New System.Drawing.Point(1113, 563)
        Me.ButtonAddUpdateFooterImage.Name = "ButtonAddUpdateFooterImage"
        Me.ButtonAddUpdateFooterImage.Size = New System.Drawing.Size(59, 25)
        Me.ButtonAddUpdateFooterImage.TabIndex = 916
        Me.ButtonAddUpdateFooterImage.Text = "Add"
        Me.ButtonAddUpdateFooterImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAddUpdateFooterImage.UseVisualStyleBackColor = False
        '
        'PictureBoxFooterImage
        '
        Me.PictureBoxFooterImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxFooterImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFooterImage.Location = New System.Drawing.Point(549, 593)
        Me.PictureBoxFooterImage.Name = "PictureBoxFooterImage"
        Me.PictureBoxFooterImage.Size = New System.Drawing.Size(687, 62)
        Me.PictureBoxFooterImage.TabIndex = 915
        Me.PictureBoxFooterImage.TabStop = False
        '
        'ComboBoxDoctorDesignation
        '
        Me.ComboBoxDoctorDesignation.AccessibleDescription = ""
        Me.ComboBoxDoctorDesignation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDoctorDesignation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDoctorDesignation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDoctorDesignation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDoctorDesignation.FormattingEnabled = True
        Me.ComboBoxDoctorDesignation.Items.AddRange(New Object() {"", "Assistant Professor", "Associate Professor", "Professor"})
        Me.ComboBoxDoctorDesignation.Location = New System.Drawing.Point(320, 83)
        Me.ComboBoxDoctorDesignation.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxDoctorDesignation.Name = "ComboBoxDoctorDesignation"
        Me.ComboBoxDoctorDesignation.Size = New System.Drawing.Size(196, 23)
        Me.ComboBoxDoctorDesignation.TabIndex = 918
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(237, 86)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(79, 16)
        Me.Label31.TabIndex = 919
        Me.Label31.Text = "Designation"
        '
        'TextBoxAppointmentMaxLimitPerDay
        '
        Me.TextBoxAppointmentMaxLimitPerDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAppointmentMaxLimitPerDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAppointmentMaxLimitPerDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAppointmentMaxLimitPerDay.Location = New System.Drawing.Point(268, 629)
        Me.TextBoxAppointmentMaxLimitPerDay.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAppointmentMaxLimitPerDay.MaxLength = 50
        Me.TextBoxAppointmentMaxLimitPerDay.Name = "TextBoxAppointmentMaxLimitPerDay"
        Me.TextBoxAppointmentMaxLimitPerDay.Size = New System.Drawing.Size(45, 22)
        Me.TextBoxAppointmentMaxLimitPerDay.TabIndex = 921
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(106, 632)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(162, 16)
        Me.Label33.TabIndex = 920
        Me.Label33.Text = "Max Appointment Per Day"
        '
        'TextBoxAppointmentMaxLimitPerDayMobileApp
        '
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Location = New System.Drawing.Point(406, 629)
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.MaxLength = 50
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Name = "TextBoxAppointmentMaxLimitPerDayMobileApp"
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.Size = New System.Drawing.Size(45, 22)
        Me.TextBoxAppointmentMaxLimitPerDayMobileApp.TabIndex = 924
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(315, 632)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 16)
        Me.Label34.TabIndex = 923
        Me.Label34.Text = "In Mobile App"
        '
        'CheckBoxIsDiagnosticReportSupervisor
        '
        Me.CheckBoxIsDiagnosticReportSupervisor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIsDiagnosticReportSupervisor.AutoSize = True
        Me.CheckBoxIsDiagnosticReportSupervisor.Location = New System.Drawing.Point(867, 219)
        Me.CheckBoxIsDiagnosticReportSupervisor.Name = "CheckBoxIsDiagnosticReportSupervisor"
        Me.CheckBoxIsDiagnosticReportSupervisor.Size = New System.Drawing.Size(135, 20)
        Me.CheckBoxIsDiagnosticReportSupervisor.TabIndex = 925
        Me.CheckBoxIsDiagnosticReportSupervisor.Text = "Report Supervisor"
        Me.CheckBoxIsDiagnosticReportSupervisor.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(544, 249)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 16)
        Me.Label32.TabIndex = 927
        Me.Label32.Text = "Footer"
        '
        'ComboBoxDiagnosticReportFooter
        '
        Me.ComboBoxDiagnosticReportFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDiagnosticReportFooter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxDiagnosticReportFooter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDiagnosticReportFooter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDiagnosticReportFooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDiagnosticReportFooter.FormattingEnabled = True
        Me.ComboBoxDiagnosticReportFooter.Location = New System.Drawing.Point(593, 244)
        Me.ComboBoxDiagnosticReportFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxDiagnosticReportFooter.Name = "ComboBoxDiagnosticReportFooter"
        Me.ComboBoxDiagnosticReportFooter.Size = New System.Drawing.Size(381, 24)
        Me.ComboBoxDiagnosticReportFooter.Sorted = True
        Me.ComboBoxDiagnosticReportFooter.TabIndex = 926
        '
        'ButtonReportFooters
        '
        Me.ButtonReportFooters.AccessibleDescription = ""
        Me.ButtonReportFooters.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonReportFooters.Location = New System.Drawing.Point(975, 242)
        Me.ButtonReportFooters.Name = "ButtonReportFooters"
        Me.ButtonReportFooters.Size = New System.Drawing.Size(29, 26)
        Me.ButtonReportFooters.TabIndex = 929
        Me.ButtonReportFooters.Text = "..."
        Me.ButtonReportFooters.UseVisualStyleBackColor = True
        '
        'ButtonDownloadHeaderImage
        '
        Me.ButtonDownloadHeaderImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDownloadHeaderImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDownloadHeaderImage.Location = New System.Drawing.Point(1003, 405)
        Me.ButtonDownloadHeaderImage.Name = "ButtonDownloadHeaderImage"
        Me.ButtonDownloadHeaderImage.Size = New System.Drawing.Size(104, 26)
        Me.ButtonDownloadHeaderImage.TabIndex = 930
        Me.ButtonDownloadHeaderImage.Text = "Download"
        Me.ButtonDownloadHeaderImage.UseVisualStyleBackColor = True
        '
        'ButtonDownloadFooterImage
        '
        Me.ButtonDownloadFooterImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDownloadFooterImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDownloadFooterImage.Location = New System.Drawing.Point(1003, 562)
        Me.ButtonDownloadFooterImage.Name = "ButtonDownloadFooterImage"
        Me.ButtonDownloadFooterImage.Size = New System.Drawing.Size(104, 26)
        Me.ButtonDownloadFooterImage.TabIndex = 931
        Me.ButtonDownloadFooterImage.Text = "Download"
        Me.ButtonDownloadFooterImage.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "jpg"
        Me.SaveFileDialog1.Filter = "File Images (*.jpg;*.jpeg;) | *.jpg;*.jpeg; |PNG Images | *.png |GIF Images | *.GIF"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 500
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Degree"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Department"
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
        Me.DataGridViewTextBoxColumn6.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "City"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Zip"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "PARTY_EMAIL"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Web"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Available Days"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Reference Fee"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle4.Format = "ddMMyyyy"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn19.HeaderText = "Reason"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 270
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle10.Format = "D"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn20.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 270
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle20.Format = "D"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn21.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 270
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle15.Format = "D"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn22.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 300
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle11.Format = "D"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn23.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle7.Format = "D"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn24.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle13.Format = "D"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn25.HeaderText = ""
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 30
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle16.Format = "D"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn26.HeaderText = "Prescription Template"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 500
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle18.Format = "D"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn27.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 300
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle12.Format = "D"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn28.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle9.Format = "D"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn29.HeaderText = "Prescription Template"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 500
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Prescription Template"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 500
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Prescription Template"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 500
        '
        'CalendarColumn1
        '
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.CalendarColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'RichTextBoxReportFooter
        '
        Me.RichTextBoxReportFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxReportFooter.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxReportFooter.EnableAutoDragDrop = True
        Me.RichTextBoxReportFooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxReportFooter.Location = New System.Drawing.Point(1010, 190)
        Me.RichTextBoxReportFooter.Name = "RichTextBoxReportFooter"
        Me.RichTextBoxReportFooter.Size = New System.Drawing.Size(225, 78)
        Me.RichTextBoxReportFooter.TabIndex = 932
        Me.RichTextBoxReportFooter.Text = ""
        Me.RichTextBoxReportFooter.WordWrap = False
        '
        'PMS_Doctors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1240, 663)
        Me.Controls.Add(Me.RichTextBoxReportFooter)
        Me.Controls.Add(Me.ButtonDownloadFooterImage)
        Me.Controls.Add(Me.ButtonDownloadHeaderImage)
        Me.Controls.Add(Me.ButtonReportFooters)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.ComboBoxDiagnosticReportFooter)
        Me.Controls.Add(Me.CheckBoxIsDiagnosticReportSupervisor)
        Me.Controls.Add(Me.TextBoxAppointmentMaxLimitPerDayMobileApp)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBoxAppointmentMaxLimitPerDay)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ComboBoxDoctorDesignation)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ButtonDeleteFooterImage)
        Me.Controls.Add(Me.ButtonAddUpdateFooterImage)
        Me.Controls.Add(Me.PictureBoxFooterImage)
        Me.Controls.Add(Me.ButtonDeleteHeaderImage)
        Me.Controls.Add(Me.ButtonAddUpdateHeaderImage)
        Me.Controls.Add(Me.PictureBoxHeaderImage)
        Me.Controls.Add(Me.CheckBoxShowInMobileApp)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ButtonUpdateTemplateList)
        Me.Controls.Add(Me.DataGridViewPrescriptionTemplates)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBoxDoctorRoomNo)
        Me.Controls.Add(Me.ComboBoxMarketing)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ComboBoxReportName)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.ButtonAddEditDoctorReportFee)
        Me.Controls.Add(Me.TextBoxReportFee)
        Me.Controls.Add(Me.ComboBoxPrescriptionFormat)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBoxRefName)
        Me.Controls.Add(Me.CheckBoxSurgeon)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ButtonAddHolyday)
        Me.Controls.Add(Me.TextBoxOffDayReason)
        Me.Controls.Add(Me.DateTimePickerOffDayDate)
        Me.Controls.Add(Me.CheckBoxDefaultReferredBy)
        Me.Controls.Add(Me.CheckBoxDoctorActive)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBoxReferenceFee)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ComboBoxStatus)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxDocName)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxFee)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxAddress2)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.cboCountry)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxDegree)
        Me.Controls.Add(Me.TextBoxAddress1)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Web)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PMS_Doctors"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Doctors/Reference"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewPrescriptionTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxHeaderImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFooterImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
