Partial Class MemberDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LabelMemberID = New System.Windows.Forms.Label()
        Me.LabelMemberName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabDisease = New System.Windows.Forms.TabControl()
        Me.MemberPersonal = New System.Windows.Forms.TabPage()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxOccupation1 = New System.Windows.Forms.TextBox()
        Me.TextBoxArmLicenseNumber1 = New System.Windows.Forms.TextBox()
        Me.TextBoxEmergencyContact1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDrivingLicenseNo1 = New System.Windows.Forms.TextBox()
        Me.TextBoxTaxID1 = New System.Windows.Forms.TextBox()
        Me.TextBoxBirthCertificateNo1 = New System.Windows.Forms.TextBox()
        Me.TextBoxBirthPlace1 = New System.Windows.Forms.TextBox()
        Me.TextBoxPassportNo1 = New System.Windows.Forms.TextBox()
        Me.TextBoxNationalID1 = New System.Windows.Forms.TextBox()
        Me.TextBoxSpouseName1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxGender1 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBoxBloodGroup1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxIdentificationSymbol1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxReligion1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxNationality1 = New System.Windows.Forms.TextBox()
        Me.TextBoxMothersName1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFathersName1 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxWeightKg = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxOtherDiseases = New System.Windows.Forms.TextBox()
        Me.CheckBoxHepatitisC = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHepatitisB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHIV = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBoxOccupation = New System.Windows.Forms.TextBox()
        Me.CheckBoxIsDead = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDeathInfo = New System.Windows.Forms.GroupBox()
        Me.TextBoxDeathPlace1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDeathReason1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxIsHospitalized = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DeathTime = New System.Windows.Forms.DateTimePicker()
        Me.DeathDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxDeathPlace = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxDeathReason = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxAnnualIncome = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxArmLicenseNumber = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxEmergencyContact = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.DataGridViewChildren = New System.Windows.Forms.DataGridView()
        Me.ChildrenName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildrenGender = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ChildrenBirthDate = New AlnoLia.CalendarColumn()
        Me.ChildrenNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxReferredBy = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxReferredByPhone = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxReferredByName = New System.Windows.Forms.TextBox()
        Me.TextBoxReferredByAddress = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxNominatedByPhone = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxNominatedByRelation = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxNominatedByAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxNominatedByName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBoxNominee = New System.Windows.Forms.GroupBox()
        Me.TextBoxNomineePhone = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxNomineeFathersName = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxNomineeAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxNomineeName = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxDrivingLicenseNo = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxTaxID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxBirthCertificateNo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxBirthPlace = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxPassportNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxNationalID = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxSpouseName = New System.Windows.Forms.TextBox()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxBloodGroup = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxIdentificationSymbol = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxReligion = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxHeightInch = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxHeightFT = New System.Windows.Forms.ComboBox()
        Me.TextBoxNationality = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxMothersName = New System.Windows.Forms.TextBox()
        Me.TextBoxFathersName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MemberEducationAndTraining = New System.Windows.Forms.TabPage()
        Me.DataGridViewMemberTraining = New System.Windows.Forms.DataGridView()
        Me.TrainingTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrainingStartDate = New AlnoLia.CalendarColumn()
        Me.TrainingEndDate = New AlnoLia.CalendarColumn()
        Me.TrainingInstituteNameAndAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewMemberEducation = New System.Windows.Forms.DataGridView()
        Me.EducationExamName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.EducationExamResult = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EducationPassingYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EducationBoard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberJobExperience = New System.Windows.Forms.TabPage()
        Me.DataGridViewMemberJobExperience = New System.Windows.Forms.DataGridView()
        Me.JobOrganizationName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobAddressingAuthority = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobJoiningDate = New AlnoLia.CalendarColumn()
        Me.JobWorkTill = New AlnoLia.CalendarColumn()
        Me.JobReward = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobPunishment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobOrganizationAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberReference = New System.Windows.Forms.TabPage()
        Me.DataGridViewMemberReference = New System.Windows.Forms.DataGridView()
        Me.ReferenceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceRelation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferencePhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberPoliceCaseRecords = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DataGridViewMemberAllegations = New System.Windows.Forms.DataGridView()
        Me.AllegationDateTime = New AlnoLia.CalendarColumn()
        Me.AllegationType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AllegationBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AllegationDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewMemberPoliceCaseRecords = New System.Windows.Forms.DataGridView()
        Me.PoliceCaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoliceCaseDate = New AlnoLia.CalendarColumn()
        Me.PoliceCaseArticleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoliceCaseNoOfCriminals = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoliceCaseShortDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoliceCaseResult = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberDiseases = New System.Windows.Forms.TabPage()
        Me.DataGridViewMemberDiseases = New System.Windows.Forms.DataGridView()
        Me.DiseaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiagnosisDate = New AlnoLia.CalendarColumn()
        Me.FamilyHistory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FactorLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeverityLevel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Inhibitor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeificitFactor = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DiseaseClass = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.AffectedOrgans = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CarrierOffspring = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Treatment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Medicines = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSavePersonal = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.CalendarColumn3 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn4 = New AlnoLia.CalendarColumn()
        Me.CalendarColumn5 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn6 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBoxMember = New System.Windows.Forms.PictureBox()
        Me.AuthorizeAndApprove = New System.Windows.Forms.TabPage()
        Me.GroupBoxApprove = New System.Windows.Forms.GroupBox()
        Me.ButtonApprove = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBoxApprovedByDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBoxAuthorize = New System.Windows.Forms.GroupBox()
        Me.ButtonAuthorize = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizationByDetails = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizationBy = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabDisease.SuspendLayout()
        Me.MemberPersonal.SuspendLayout()
        Me.GroupBoxDeathInfo.SuspendLayout()
        CType(Me.DataGridViewChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxReferredBy.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxNominee.SuspendLayout()
        Me.MemberEducationAndTraining.SuspendLayout()
        CType(Me.DataGridViewMemberTraining, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMemberEducation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemberJobExperience.SuspendLayout()
        CType(Me.DataGridViewMemberJobExperience, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemberReference.SuspendLayout()
        CType(Me.DataGridViewMemberReference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemberPoliceCaseRecords.SuspendLayout()
        CType(Me.DataGridViewMemberAllegations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMemberPoliceCaseRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemberDiseases.SuspendLayout()
        CType(Me.DataGridViewMemberDiseases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AuthorizeAndApprove.SuspendLayout()
        Me.GroupBoxApprove.SuspendLayout()
        Me.GroupBoxAuthorize.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelMemberID
        '
        Me.LabelMemberID.AutoSize = True
        Me.LabelMemberID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMemberID.Location = New System.Drawing.Point(69, 12)
        Me.LabelMemberID.Name = "LabelMemberID"
        Me.LabelMemberID.Size = New System.Drawing.Size(64, 13)
        Me.LabelMemberID.TabIndex = 111
        Me.LabelMemberID.Text = "MemberID"
        '
        'LabelMemberName
        '
        Me.LabelMemberName.AutoSize = True
        Me.LabelMemberName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMemberName.Location = New System.Drawing.Point(342, 12)
        Me.LabelMemberName.Name = "LabelMemberName"
        Me.LabelMemberName.Size = New System.Drawing.Size(87, 13)
        Me.LabelMemberName.TabIndex = 222
        Me.LabelMemberName.Text = "Member Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(1, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MemberID :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(261, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Member Name:"
        '
        'TabDisease
        '
        Me.TabDisease.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabDisease.Controls.Add(Me.MemberPersonal)
        Me.TabDisease.Controls.Add(Me.MemberEducationAndTraining)
        Me.TabDisease.Controls.Add(Me.MemberJobExperience)
        Me.TabDisease.Controls.Add(Me.MemberReference)
        Me.TabDisease.Controls.Add(Me.MemberPoliceCaseRecords)
        Me.TabDisease.Controls.Add(Me.MemberDiseases)
        Me.TabDisease.Controls.Add(Me.AuthorizeAndApprove)
        Me.TabDisease.Location = New System.Drawing.Point(1, 36)
        Me.TabDisease.Name = "TabDisease"
        Me.TabDisease.SelectedIndex = 0
        Me.TabDisease.Size = New System.Drawing.Size(1279, 502)
        Me.TabDisease.TabIndex = 333
        '
        'MemberPersonal
        '
        Me.MemberPersonal.Controls.Add(Me.Label48)
        Me.MemberPersonal.Controls.Add(Me.Label47)
        Me.MemberPersonal.Controls.Add(Me.TextBoxOccupation1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxArmLicenseNumber1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxEmergencyContact1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxDrivingLicenseNo1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxTaxID1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxBirthCertificateNo1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxBirthPlace1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxPassportNo1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxNationalID1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxSpouseName1)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxGender1)
        Me.MemberPersonal.Controls.Add(Me.Label46)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxBloodGroup1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxIdentificationSymbol1)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxReligion1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxNationality1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxMothersName1)
        Me.MemberPersonal.Controls.Add(Me.TextBoxFathersName1)
        Me.MemberPersonal.Controls.Add(Me.Label45)
        Me.MemberPersonal.Controls.Add(Me.TextBoxWeightKg)
        Me.MemberPersonal.Controls.Add(Me.Label44)
        Me.MemberPersonal.Controls.Add(Me.Label43)
        Me.MemberPersonal.Controls.Add(Me.TextBoxOtherDiseases)
        Me.MemberPersonal.Controls.Add(Me.CheckBoxHepatitisC)
        Me.MemberPersonal.Controls.Add(Me.CheckBoxHepatitisB)
        Me.MemberPersonal.Controls.Add(Me.CheckBoxHIV)
        Me.MemberPersonal.Controls.Add(Me.Label39)
        Me.MemberPersonal.Controls.Add(Me.TextBoxOccupation)
        Me.MemberPersonal.Controls.Add(Me.CheckBoxIsDead)
        Me.MemberPersonal.Controls.Add(Me.GroupBoxDeathInfo)
        Me.MemberPersonal.Controls.Add(Me.Label38)
        Me.MemberPersonal.Controls.Add(Me.TextBoxAnnualIncome)
        Me.MemberPersonal.Controls.Add(Me.Label37)
        Me.MemberPersonal.Controls.Add(Me.TextBoxArmLicenseNumber)
        Me.MemberPersonal.Controls.Add(Me.Label34)
        Me.MemberPersonal.Controls.Add(Me.TextBoxEmergencyContact)
        Me.MemberPersonal.Controls.Add(Me.Label26)
        Me.MemberPersonal.Controls.Add(Me.TextBoxNote)
        Me.MemberPersonal.Controls.Add(Me.DataGridViewChildren)
        Me.MemberPersonal.Controls.Add(Me.GroupBoxReferredBy)
        Me.MemberPersonal.Controls.Add(Me.GroupBox1)
        Me.MemberPersonal.Controls.Add(Me.GroupBoxNominee)
        Me.MemberPersonal.Controls.Add(Me.Label22)
        Me.MemberPersonal.Controls.Add(Me.TextBoxDrivingLicenseNo)
        Me.MemberPersonal.Controls.Add(Me.Label21)
        Me.MemberPersonal.Controls.Add(Me.TextBoxTaxID)
        Me.MemberPersonal.Controls.Add(Me.Label20)
        Me.MemberPersonal.Controls.Add(Me.TextBoxBirthCertificateNo)
        Me.MemberPersonal.Controls.Add(Me.Label19)
        Me.MemberPersonal.Controls.Add(Me.TextBoxBirthPlace)
        Me.MemberPersonal.Controls.Add(Me.Label18)
        Me.MemberPersonal.Controls.Add(Me.TextBoxPassportNo)
        Me.MemberPersonal.Controls.Add(Me.Label17)
        Me.MemberPersonal.Controls.Add(Me.TextBoxNationalID)
        Me.MemberPersonal.Controls.Add(Me.Label16)
        Me.MemberPersonal.Controls.Add(Me.TextBoxSpouseName)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxGender)
        Me.MemberPersonal.Controls.Add(Me.Label15)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxBloodGroup)
        Me.MemberPersonal.Controls.Add(Me.Label13)
        Me.MemberPersonal.Controls.Add(Me.Label12)
        Me.MemberPersonal.Controls.Add(Me.TextBoxIdentificationSymbol)
        Me.MemberPersonal.Controls.Add(Me.Label11)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxReligion)
        Me.MemberPersonal.Controls.Add(Me.Label10)
        Me.MemberPersonal.Controls.Add(Me.Label9)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxHeightInch)
        Me.MemberPersonal.Controls.Add(Me.Label8)
        Me.MemberPersonal.Controls.Add(Me.ComboBoxHeightFT)
        Me.MemberPersonal.Controls.Add(Me.TextBoxNationality)
        Me.MemberPersonal.Controls.Add(Me.Label7)
        Me.MemberPersonal.Controls.Add(Me.TextBoxMothersName)
        Me.MemberPersonal.Controls.Add(Me.TextBoxFathersName)
        Me.MemberPersonal.Controls.Add(Me.Label6)
        Me.MemberPersonal.Controls.Add(Me.Label5)
        Me.MemberPersonal.Location = New System.Drawing.Point(4, 22)
        Me.MemberPersonal.Name = "MemberPersonal"
        Me.MemberPersonal.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberPersonal.Size = New System.Drawing.Size(1271, 476)
        Me.MemberPersonal.TabIndex = 0
        Me.MemberPersonal.Text = "Personal"
        Me.MemberPersonal.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(467, 2)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 13)
        Me.Label48.TabIndex = 85
        Me.Label48.Text = "In Local Language"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(204, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "In English"
        '
        'TextBoxOccupation1
        '
        Me.TextBoxOccupation1.Location = New System.Drawing.Point(383, 213)
        Me.TextBoxOccupation1.Name = "TextBoxOccupation1"
        Me.TextBoxOccupation1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxOccupation1.TabIndex = 83
        '
        'TextBoxArmLicenseNumber1
        '
        Me.TextBoxArmLicenseNumber1.Location = New System.Drawing.Point(383, 380)
        Me.TextBoxArmLicenseNumber1.Name = "TextBoxArmLicenseNumber1"
        Me.TextBoxArmLicenseNumber1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxArmLicenseNumber1.TabIndex = 81
        '
        'TextBoxEmergencyContact1
        '
        Me.TextBoxEmergencyContact1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmergencyContact1.Location = New System.Drawing.Point(383, 430)
        Me.TextBoxEmergencyContact1.Multiline = True
        Me.TextBoxEmergencyContact1.Name = "TextBoxEmergencyContact1"
        Me.TextBoxEmergencyContact1.Size = New System.Drawing.Size(250, 40)
        Me.TextBoxEmergencyContact1.TabIndex = 79
        '
        'TextBoxDrivingLicenseNo1
        '
        Me.TextBoxDrivingLicenseNo1.Location = New System.Drawing.Point(383, 356)
        Me.TextBoxDrivingLicenseNo1.Name = "TextBoxDrivingLicenseNo1"
        Me.TextBoxDrivingLicenseNo1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxDrivingLicenseNo1.TabIndex = 78
        '
        'TextBoxTaxID1
        '
        Me.TextBoxTaxID1.Location = New System.Drawing.Point(383, 332)
        Me.TextBoxTaxID1.Name = "TextBoxTaxID1"
        Me.TextBoxTaxID1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxTaxID1.TabIndex = 77
        '
        'TextBoxBirthCertificateNo1
        '
        Me.TextBoxBirthCertificateNo1.Location = New System.Drawing.Point(383, 164)
        Me.TextBoxBirthCertificateNo1.Name = "TextBoxBirthCertificateNo1"
        Me.TextBoxBirthCertificateNo1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxBirthCertificateNo1.TabIndex = 71
        '
        'TextBoxBirthPlace1
        '
        Me.TextBoxBirthPlace1.Location = New System.Drawing.Point(383, 140)
        Me.TextBoxBirthPlace1.Name = "TextBoxBirthPlace1"
        Me.TextBoxBirthPlace1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxBirthPlace1.TabIndex = 70
        '
        'TextBoxPassportNo1
        '
        Me.TextBoxPassportNo1.Location = New System.Drawing.Point(383, 308)
        Me.TextBoxPassportNo1.Name = "TextBoxPassportNo1"
        Me.TextBoxPassportNo1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxPassportNo1.TabIndex = 76
        '
        'TextBoxNationalID1
        '
        Me.TextBoxNationalID1.Location = New System.Drawing.Point(383, 284)
        Me.TextBoxNationalID1.Name = "TextBoxNationalID1"
        Me.TextBoxNationalID1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxNationalID1.TabIndex = 75
        '
        'TextBoxSpouseName1
        '
        Me.TextBoxSpouseName1.Location = New System.Drawing.Point(383, 236)
        Me.TextBoxSpouseName1.Name = "TextBoxSpouseName1"
        Me.TextBoxSpouseName1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxSpouseName1.TabIndex = 73
        '
        'ComboBoxGender1
        '
        Me.ComboBoxGender1.FormattingEnabled = True
        Me.ComboBoxGender1.Location = New System.Drawing.Point(517, 115)
        Me.ComboBoxGender1.Name = "ComboBoxGender1"
        Me.ComboBoxGender1.Size = New System.Drawing.Size(83, 21)
        Me.ComboBoxGender1.TabIndex = 69
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(468, 119)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 13)
        Me.Label46.TabIndex = 80
        Me.Label46.Text = "Gender:"
        '
        'ComboBoxBloodGroup1
        '
        Me.ComboBoxBloodGroup1.FormattingEnabled = True
        Me.ComboBoxBloodGroup1.Location = New System.Drawing.Point(383, 115)
        Me.ComboBoxBloodGroup1.Name = "ComboBoxBloodGroup1"
        Me.ComboBoxBloodGroup1.Size = New System.Drawing.Size(77, 21)
        Me.ComboBoxBloodGroup1.TabIndex = 68
        '
        'TextBoxIdentificationSymbol1
        '
        Me.TextBoxIdentificationSymbol1.Location = New System.Drawing.Point(383, 91)
        Me.TextBoxIdentificationSymbol1.Name = "TextBoxIdentificationSymbol1"
        Me.TextBoxIdentificationSymbol1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxIdentificationSymbol1.TabIndex = 67
        '
        'ComboBoxReligion1
        '
        Me.ComboBoxReligion1.FormattingEnabled = True
        Me.ComboBoxReligion1.Location = New System.Drawing.Point(383, 188)
        Me.ComboBoxReligion1.Name = "ComboBoxReligion1"
        Me.ComboBoxReligion1.Size = New System.Drawing.Size(149, 21)
        Me.ComboBoxReligion1.TabIndex = 72
        '
        'TextBoxNationality1
        '
        Me.TextBoxNationality1.Location = New System.Drawing.Point(383, 260)
        Me.TextBoxNationality1.Name = "TextBoxNationality1"
        Me.TextBoxNationality1.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxNationality1.TabIndex = 74
        '
        'TextBoxMothersName1
        '
        Me.TextBoxMothersName1.Location = New System.Drawing.Point(383, 43)
        Me.TextBoxMothersName1.Name = "TextBoxMothersName1"
        Me.TextBoxMothersName1.Size = New System.Drawing.Size(257, 20)
        Me.TextBoxMothersName1.TabIndex = 66
        '
        'TextBoxFathersName1
        '
        Me.TextBoxFathersName1.Location = New System.Drawing.Point(383, 18)
        Me.TextBoxFathersName1.Name = "TextBoxFathersName1"
        Me.TextBoxFathersName1.Size = New System.Drawing.Size(257, 20)
        Me.TextBoxFathersName1.TabIndex = 65
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(356, 70)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 13)
        Me.Label45.TabIndex = 64
        Me.Label45.Text = "Kg"
        '
        'TextBoxWeightKg
        '
        Me.TextBoxWeightKg.Location = New System.Drawing.Point(303, 66)
        Me.TextBoxWeightKg.Name = "TextBoxWeightKg"
        Me.TextBoxWeightKg.Size = New System.Drawing.Size(47, 20)
        Me.TextBoxWeightKg.TabIndex = 63
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(260, 70)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 13)
        Me.Label44.TabIndex = 62
        Me.Label44.Text = "Weight"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(652, 429)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(82, 13)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "Other Diseases:"
        '
        'TextBoxOtherDiseases
        '
        Me.TextBoxOtherDiseases.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherDiseases.Location = New System.Drawing.Point(652, 449)
        Me.TextBoxOtherDiseases.Name = "TextBoxOtherDiseases"
        Me.TextBoxOtherDiseases.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxOtherDiseases.TabIndex = 60
        '
        'CheckBoxHepatitisC
        '
        Me.CheckBoxHepatitisC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHepatitisC.AutoSize = True
        Me.CheckBoxHepatitisC.Location = New System.Drawing.Point(652, 402)
        Me.CheckBoxHepatitisC.Name = "CheckBoxHepatitisC"
        Me.CheckBoxHepatitisC.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxHepatitisC.TabIndex = 59
        Me.CheckBoxHepatitisC.Text = "Hepatitis C"
        Me.CheckBoxHepatitisC.UseVisualStyleBackColor = True
        '
        'CheckBoxHepatitisB
        '
        Me.CheckBoxHepatitisB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHepatitisB.AutoSize = True
        Me.CheckBoxHepatitisB.Location = New System.Drawing.Point(652, 382)
        Me.CheckBoxHepatitisB.Name = "CheckBoxHepatitisB"
        Me.CheckBoxHepatitisB.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxHepatitisB.TabIndex = 58
        Me.CheckBoxHepatitisB.Text = "Hepatitis B"
        Me.CheckBoxHepatitisB.UseVisualStyleBackColor = True
        '
        'CheckBoxHIV
        '
        Me.CheckBoxHIV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHIV.AutoSize = True
        Me.CheckBoxHIV.Location = New System.Drawing.Point(652, 363)
        Me.CheckBoxHIV.Name = "CheckBoxHIV"
        Me.CheckBoxHIV.Size = New System.Drawing.Size(44, 17)
        Me.CheckBoxHIV.TabIndex = 57
        Me.CheckBoxHIV.Text = "HIV"
        Me.CheckBoxHIV.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 214)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 13)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = "Occupation:"
        '
        'TextBoxOccupation
        '
        Me.TextBoxOccupation.Location = New System.Drawing.Point(119, 213)
        Me.TextBoxOccupation.Name = "TextBoxOccupation"
        Me.TextBoxOccupation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxOccupation.TabIndex = 55
        '
        'CheckBoxIsDead
        '
        Me.CheckBoxIsDead.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIsDead.AutoSize = True
        Me.CheckBoxIsDead.Location = New System.Drawing.Point(776, 452)
        Me.CheckBoxIsDead.Name = "CheckBoxIsDead"
        Me.CheckBoxIsDead.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxIsDead.TabIndex = 54
        Me.CheckBoxIsDead.Text = "Member is Dead"
        Me.CheckBoxIsDead.UseVisualStyleBackColor = True
        '
        'GroupBoxDeathInfo
        '
        Me.GroupBoxDeathInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxDeathInfo.BackColor = System.Drawing.Color.LightGray
        Me.GroupBoxDeathInfo.Controls.Add(Me.TextBoxDeathPlace1)
        Me.GroupBoxDeathInfo.Controls.Add(Me.TextBoxDeathReason1)
        Me.GroupBoxDeathInfo.Controls.Add(Me.CheckBoxIsHospitalized)
        Me.GroupBoxDeathInfo.Controls.Add(Me.Label41)
        Me.GroupBoxDeathInfo.Controls.Add(Me.DeathTime)
        Me.GroupBoxDeathInfo.Controls.Add(Me.DeathDate)
        Me.GroupBoxDeathInfo.Controls.Add(Me.TextBoxDeathPlace)
        Me.GroupBoxDeathInfo.Controls.Add(Me.Label40)
        Me.GroupBoxDeathInfo.Controls.Add(Me.TextBoxDeathReason)
        Me.GroupBoxDeathInfo.Controls.Add(Me.Label42)
        Me.GroupBoxDeathInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDeathInfo.Location = New System.Drawing.Point(893, 359)
        Me.GroupBoxDeathInfo.Name = "GroupBoxDeathInfo"
        Me.GroupBoxDeathInfo.Size = New System.Drawing.Size(371, 112)
        Me.GroupBoxDeathInfo.TabIndex = 53
        Me.GroupBoxDeathInfo.TabStop = False
        Me.GroupBoxDeathInfo.Text = "Death Information"
        Me.GroupBoxDeathInfo.Visible = False
        '
        'TextBoxDeathPlace1
        '
        Me.TextBoxDeathPlace1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDeathPlace1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDeathPlace1.Location = New System.Drawing.Point(275, 65)
        Me.TextBoxDeathPlace1.Multiline = True
        Me.TextBoxDeathPlace1.Name = "TextBoxDeathPlace1"
        Me.TextBoxDeathPlace1.Size = New System.Drawing.Size(89, 42)
        Me.TextBoxDeathPlace1.TabIndex = 61
        '
        'TextBoxDeathReason1
        '
        Me.TextBoxDeathReason1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDeathReason1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDeathReason1.Location = New System.Drawing.Point(275, 44)
        Me.TextBoxDeathReason1.Name = "TextBoxDeathReason1"
        Me.TextBoxDeathReason1.Size = New System.Drawing.Size(89, 20)
        Me.TextBoxDeathReason1.TabIndex = 60
        '
        'CheckBoxIsHospitalized
        '
        Me.CheckBoxIsHospitalized.AutoSize = True
        Me.CheckBoxIsHospitalized.Location = New System.Drawing.Point(260, 23)
        Me.CheckBoxIsHospitalized.Name = "CheckBoxIsHospitalized"
        Me.CheckBoxIsHospitalized.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxIsHospitalized.TabIndex = 59
        Me.CheckBoxIsHospitalized.Text = "Hospitalized"
        Me.CheckBoxIsHospitalized.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(7, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 13)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "Date && Time:"
        '
        'DeathTime
        '
        Me.DeathTime.CustomFormat = "hh:mm tt"
        Me.DeathTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DeathTime.Location = New System.Drawing.Point(176, 21)
        Me.DeathTime.Name = "DeathTime"
        Me.DeathTime.ShowUpDown = True
        Me.DeathTime.Size = New System.Drawing.Size(79, 20)
        Me.DeathTime.TabIndex = 57
        '
        'DeathDate
        '
        Me.DeathDate.CustomFormat = "dd/MM/yyyy"
        Me.DeathDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DeathDate.Location = New System.Drawing.Point(83, 21)
        Me.DeathDate.Name = "DeathDate"
        Me.DeathDate.Size = New System.Drawing.Size(89, 20)
        Me.DeathDate.TabIndex = 56
        '
        'TextBoxDeathPlace
        '
        Me.TextBoxDeathPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDeathPlace.Location = New System.Drawing.Point(83, 65)
        Me.TextBoxDeathPlace.Multiline = True
        Me.TextBoxDeathPlace.Name = "TextBoxDeathPlace"
        Me.TextBoxDeathPlace.Size = New System.Drawing.Size(187, 42)
        Me.TextBoxDeathPlace.TabIndex = 23
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 41
        Me.Label40.Text = "Place"
        '
        'TextBoxDeathReason
        '
        Me.TextBoxDeathReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDeathReason.Location = New System.Drawing.Point(83, 44)
        Me.TextBoxDeathReason.Name = "TextBoxDeathReason"
        Me.TextBoxDeathReason.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxDeathReason.TabIndex = 22
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "Reason:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 406)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(81, 13)
        Me.Label38.TabIndex = 52
        Me.Label38.Text = "Annual Income:"
        '
        'TextBoxAnnualIncome
        '
        Me.TextBoxAnnualIncome.Location = New System.Drawing.Point(119, 405)
        Me.TextBoxAnnualIncome.Name = "TextBoxAnnualIncome"
        Me.TextBoxAnnualIncome.Size = New System.Drawing.Size(149, 20)
        Me.TextBoxAnnualIncome.TabIndex = 51
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 381)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 13)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "Arm License No.:"
        '
        'TextBoxArmLicenseNumber
        '
        Me.TextBoxArmLicenseNumber.Location = New System.Drawing.Point(119, 380)
        Me.TextBoxArmLicenseNumber.Name = "TextBoxArmLicenseNumber"
        Me.TextBoxArmLicenseNumber.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxArmLicenseNumber.TabIndex = 49
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(5, 430)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(103, 13)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "Emergency Contact:"
        '
        'TextBoxEmergencyContact
        '
        Me.TextBoxEmergencyContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmergencyContact.Location = New System.Drawing.Point(119, 430)
        Me.TextBoxEmergencyContact.Multiline = True
        Me.TextBoxEmergencyContact.Name = "TextBoxEmergencyContact"
        Me.TextBoxEmergencyContact.Size = New System.Drawing.Size(250, 40)
        Me.TextBoxEmergencyContact.TabIndex = 16
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(730, 363)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "Note:"
        '
        'TextBoxNote
        '
        Me.TextBoxNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNote.Location = New System.Drawing.Point(766, 360)
        Me.TextBoxNote.Multiline = True
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(119, 84)
        Me.TextBoxNote.TabIndex = 17
        '
        'DataGridViewChildren
        '
        Me.DataGridViewChildren.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewChildren.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewChildren.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildrenName, Me.ChildrenGender, Me.ChildrenBirthDate, Me.ChildrenNote})
        Me.DataGridViewChildren.Location = New System.Drawing.Point(651, 215)
        Me.DataGridViewChildren.Name = "DataGridViewChildren"
        Me.DataGridViewChildren.Size = New System.Drawing.Size(614, 140)
        Me.DataGridViewChildren.TabIndex = 29
        '
        'ChildrenName
        '
        Me.ChildrenName.HeaderText = "Children Name"
        Me.ChildrenName.Name = "ChildrenName"
        Me.ChildrenName.Width = 150
        '
        'ChildrenGender
        '
        Me.ChildrenGender.HeaderText = "Gender"
        Me.ChildrenGender.Items.AddRange(New Object() {"Male", "Female", "Other"})
        Me.ChildrenGender.Name = "ChildrenGender"
        '
        'ChildrenBirthDate
        '
        Me.ChildrenBirthDate.HeaderText = "Birth Date"
        Me.ChildrenBirthDate.Name = "ChildrenBirthDate"
        Me.ChildrenBirthDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChildrenBirthDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ChildrenNote
        '
        Me.ChildrenNote.HeaderText = "Note"
        Me.ChildrenNote.Name = "ChildrenNote"
        Me.ChildrenNote.Width = 200
        '
        'GroupBoxReferredBy
        '
        Me.GroupBoxReferredBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxReferredBy.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBoxReferredBy.Controls.Add(Me.Label25)
        Me.GroupBoxReferredBy.Controls.Add(Me.TextBoxReferredByPhone)
        Me.GroupBoxReferredBy.Controls.Add(Me.Label24)
        Me.GroupBoxReferredBy.Controls.Add(Me.Label14)
        Me.GroupBoxReferredBy.Controls.Add(Me.TextBoxReferredByName)
        Me.GroupBoxReferredBy.Controls.Add(Me.TextBoxReferredByAddress)
        Me.GroupBoxReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxReferredBy.Location = New System.Drawing.Point(652, 143)
        Me.GroupBoxReferredBy.Name = "GroupBoxReferredBy"
        Me.GroupBoxReferredBy.Size = New System.Drawing.Size(611, 69)
        Me.GroupBoxReferredBy.TabIndex = 39
        Me.GroupBoxReferredBy.TabStop = False
        Me.GroupBoxReferredBy.Text = "Referred By"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(332, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "Phone:"
        '
        'TextBoxReferredByPhone
        '
        Me.TextBoxReferredByPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReferredByPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferredByPhone.Location = New System.Drawing.Point(411, 15)
        Me.TextBoxReferredByPhone.Name = "TextBoxReferredByPhone"
        Me.TextBoxReferredByPhone.Size = New System.Drawing.Size(193, 20)
        Me.TextBoxReferredByPhone.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Address:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Name:"
        '
        'TextBoxReferredByName
        '
        Me.TextBoxReferredByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferredByName.Location = New System.Drawing.Point(83, 15)
        Me.TextBoxReferredByName.Name = "TextBoxReferredByName"
        Me.TextBoxReferredByName.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxReferredByName.TabIndex = 26
        '
        'TextBoxReferredByAddress
        '
        Me.TextBoxReferredByAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReferredByAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferredByAddress.Location = New System.Drawing.Point(83, 38)
        Me.TextBoxReferredByAddress.Multiline = True
        Me.TextBoxReferredByAddress.Name = "TextBoxReferredByAddress"
        Me.TextBoxReferredByAddress.Size = New System.Drawing.Size(522, 28)
        Me.TextBoxReferredByAddress.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox1.Controls.Add(Me.TextBoxNominatedByPhone)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TextBoxNominatedByRelation)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.TextBoxNominatedByAddress)
        Me.GroupBox1.Controls.Add(Me.TextBoxNominatedByName)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(651, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 137)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Nominated By"
        '
        'TextBoxNominatedByPhone
        '
        Me.TextBoxNominatedByPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNominatedByPhone.Location = New System.Drawing.Point(83, 110)
        Me.TextBoxNominatedByPhone.Name = "TextBoxNominatedByPhone"
        Me.TextBoxNominatedByPhone.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxNominatedByPhone.TabIndex = 21
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 114)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 13)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Phone:"
        '
        'TextBoxNominatedByRelation
        '
        Me.TextBoxNominatedByRelation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNominatedByRelation.Location = New System.Drawing.Point(83, 42)
        Me.TextBoxNominatedByRelation.Name = "TextBoxNominatedByRelation"
        Me.TextBoxNominatedByRelation.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxNominatedByRelation.TabIndex = 19
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 46)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 13)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "Relation:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 70)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 13)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = "Address:"
        '
        'TextBoxNominatedByAddress
        '
        Me.TextBoxNominatedByAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNominatedByAddress.Location = New System.Drawing.Point(83, 64)
        Me.TextBoxNominatedByAddress.Multiline = True
        Me.TextBoxNominatedByAddress.Name = "TextBoxNominatedByAddress"
        Me.TextBoxNominatedByAddress.Size = New System.Drawing.Size(225, 43)
        Me.TextBoxNominatedByAddress.TabIndex = 20
        '
        'TextBoxNominatedByName
        '
        Me.TextBoxNominatedByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNominatedByName.Location = New System.Drawing.Point(83, 19)
        Me.TextBoxNominatedByName.Name = "TextBoxNominatedByName"
        Me.TextBoxNominatedByName.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxNominatedByName.TabIndex = 18
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 13)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "Name:"
        '
        'GroupBoxNominee
        '
        Me.GroupBoxNominee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxNominee.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBoxNominee.Controls.Add(Me.TextBoxNomineePhone)
        Me.GroupBoxNominee.Controls.Add(Me.Label29)
        Me.GroupBoxNominee.Controls.Add(Me.TextBoxNomineeFathersName)
        Me.GroupBoxNominee.Controls.Add(Me.Label28)
        Me.GroupBoxNominee.Controls.Add(Me.Label27)
        Me.GroupBoxNominee.Controls.Add(Me.TextBoxNomineeAddress)
        Me.GroupBoxNominee.Controls.Add(Me.TextBoxNomineeName)
        Me.GroupBoxNominee.Controls.Add(Me.Label23)
        Me.GroupBoxNominee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxNominee.Location = New System.Drawing.Point(974, 3)
        Me.GroupBoxNominee.Name = "GroupBoxNominee"
        Me.GroupBoxNominee.Size = New System.Drawing.Size(291, 137)
        Me.GroupBoxNominee.TabIndex = 42
        Me.GroupBoxNominee.TabStop = False
        Me.GroupBoxNominee.Text = "Nominee"
        '
        'TextBoxNomineePhone
        '
        Me.TextBoxNomineePhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNomineePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNomineePhone.Location = New System.Drawing.Point(83, 110)
        Me.TextBoxNomineePhone.Name = "TextBoxNomineePhone"
        Me.TextBoxNomineePhone.Size = New System.Drawing.Size(202, 20)
        Me.TextBoxNomineePhone.TabIndex = 25
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 114)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Phone:"
        '
        'TextBoxNomineeFathersName
        '
        Me.TextBoxNomineeFathersName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNomineeFathersName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNomineeFathersName.Location = New System.Drawing.Point(83, 42)
        Me.TextBoxNomineeFathersName.Name = "TextBoxNomineeFathersName"
        Me.TextBoxNomineeFathersName.Size = New System.Drawing.Size(202, 20)
        Me.TextBoxNomineeFathersName.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 13)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "Father's Name:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 70)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Address:"
        '
        'TextBoxNomineeAddress
        '
        Me.TextBoxNomineeAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNomineeAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNomineeAddress.Location = New System.Drawing.Point(83, 64)
        Me.TextBoxNomineeAddress.Multiline = True
        Me.TextBoxNomineeAddress.Name = "TextBoxNomineeAddress"
        Me.TextBoxNomineeAddress.Size = New System.Drawing.Size(202, 43)
        Me.TextBoxNomineeAddress.TabIndex = 24
        '
        'TextBoxNomineeName
        '
        Me.TextBoxNomineeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNomineeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNomineeName.Location = New System.Drawing.Point(83, 19)
        Me.TextBoxNomineeName.Name = "TextBoxNomineeName"
        Me.TextBoxNomineeName.Size = New System.Drawing.Size(202, 20)
        Me.TextBoxNomineeName.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Name:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 357)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 13)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Driving License No.:"
        '
        'TextBoxDrivingLicenseNo
        '
        Me.TextBoxDrivingLicenseNo.Location = New System.Drawing.Point(119, 356)
        Me.TextBoxDrivingLicenseNo.Name = "TextBoxDrivingLicenseNo"
        Me.TextBoxDrivingLicenseNo.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxDrivingLicenseNo.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 333)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "TAX ID:"
        '
        'TextBoxTaxID
        '
        Me.TextBoxTaxID.Location = New System.Drawing.Point(119, 332)
        Me.TextBoxTaxID.Name = "TextBoxTaxID"
        Me.TextBoxTaxID.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxTaxID.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 166)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Birth Certificate No.:"
        '
        'TextBoxBirthCertificateNo
        '
        Me.TextBoxBirthCertificateNo.Location = New System.Drawing.Point(119, 164)
        Me.TextBoxBirthCertificateNo.Name = "TextBoxBirthCertificateNo"
        Me.TextBoxBirthCertificateNo.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxBirthCertificateNo.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Birth Place:"
        '
        'TextBoxBirthPlace
        '
        Me.TextBoxBirthPlace.Location = New System.Drawing.Point(119, 140)
        Me.TextBoxBirthPlace.Name = "TextBoxBirthPlace"
        Me.TextBoxBirthPlace.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxBirthPlace.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 309)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Passport No.:"
        '
        'TextBoxPassportNo
        '
        Me.TextBoxPassportNo.Location = New System.Drawing.Point(119, 308)
        Me.TextBoxPassportNo.Name = "TextBoxPassportNo"
        Me.TextBoxPassportNo.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxPassportNo.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 285)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "National ID:"
        '
        'TextBoxNationalID
        '
        Me.TextBoxNationalID.Location = New System.Drawing.Point(119, 284)
        Me.TextBoxNationalID.Name = "TextBoxNationalID"
        Me.TextBoxNationalID.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxNationalID.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 237)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Spouse Name:"
        '
        'TextBoxSpouseName
        '
        Me.TextBoxSpouseName.Location = New System.Drawing.Point(119, 236)
        Me.TextBoxSpouseName.Name = "TextBoxSpouseName"
        Me.TextBoxSpouseName.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxSpouseName.TabIndex = 10
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"Male", "Female", "Other"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(253, 115)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(83, 21)
        Me.ComboBoxGender.TabIndex = 6
        Me.ComboBoxGender.Text = "Male"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(204, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Gender:"
        '
        'ComboBoxBloodGroup
        '
        Me.ComboBoxBloodGroup.FormattingEnabled = True
        Me.ComboBoxBloodGroup.Items.AddRange(New Object() {"N/A", "A+", "A-", "B+", "B-", "O+", "O-", "AB+", "AB-"})
        Me.ComboBoxBloodGroup.Location = New System.Drawing.Point(119, 115)
        Me.ComboBoxBloodGroup.Name = "ComboBoxBloodGroup"
        Me.ComboBoxBloodGroup.Size = New System.Drawing.Size(77, 21)
        Me.ComboBoxBloodGroup.TabIndex = 5
        Me.ComboBoxBloodGroup.Text = "N/A"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Blood Group:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Identification Symbol:"
        '
        'TextBoxIdentificationSymbol
        '
        Me.TextBoxIdentificationSymbol.Location = New System.Drawing.Point(119, 91)
        Me.TextBoxIdentificationSymbol.Name = "TextBoxIdentificationSymbol"
        Me.TextBoxIdentificationSymbol.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxIdentificationSymbol.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 261)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Nationality:"
        '
        'ComboBoxReligion
        '
        Me.ComboBoxReligion.FormattingEnabled = True
        Me.ComboBoxReligion.Items.AddRange(New Object() {"", "Islam", "Buddhist", "Christian", "Hinduism", "Other"})
        Me.ComboBoxReligion.Location = New System.Drawing.Point(119, 188)
        Me.ComboBoxReligion.Name = "ComboBoxReligion"
        Me.ComboBoxReligion.Size = New System.Drawing.Size(149, 21)
        Me.ComboBoxReligion.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 190)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Religion:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(230, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "inch"
        '
        'ComboBoxHeightInch
        '
        Me.ComboBoxHeightInch.FormattingEnabled = True
        Me.ComboBoxHeightInch.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.ComboBoxHeightInch.Location = New System.Drawing.Point(190, 66)
        Me.ComboBoxHeightInch.Name = "ComboBoxHeightInch"
        Me.ComboBoxHeightInch.Size = New System.Drawing.Size(36, 21)
        Me.ComboBoxHeightInch.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(159, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "feet"
        '
        'ComboBoxHeightFT
        '
        Me.ComboBoxHeightFT.FormattingEnabled = True
        Me.ComboBoxHeightFT.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBoxHeightFT.Location = New System.Drawing.Point(119, 66)
        Me.ComboBoxHeightFT.Name = "ComboBoxHeightFT"
        Me.ComboBoxHeightFT.Size = New System.Drawing.Size(35, 21)
        Me.ComboBoxHeightFT.TabIndex = 2
        '
        'TextBoxNationality
        '
        Me.TextBoxNationality.Location = New System.Drawing.Point(119, 260)
        Me.TextBoxNationality.Name = "TextBoxNationality"
        Me.TextBoxNationality.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxNationality.TabIndex = 11
        Me.TextBoxNationality.Text = "Bangladeshi"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Height:"
        '
        'TextBoxMothersName
        '
        Me.TextBoxMothersName.Location = New System.Drawing.Point(119, 42)
        Me.TextBoxMothersName.Name = "TextBoxMothersName"
        Me.TextBoxMothersName.Size = New System.Drawing.Size(257, 20)
        Me.TextBoxMothersName.TabIndex = 1
        '
        'TextBoxFathersName
        '
        Me.TextBoxFathersName.Location = New System.Drawing.Point(119, 18)
        Me.TextBoxFathersName.Name = "TextBoxFathersName"
        Me.TextBoxFathersName.Size = New System.Drawing.Size(257, 20)
        Me.TextBoxFathersName.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Mother's Name:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Father's Name:"
        '
        'MemberEducationAndTraining
        '
        Me.MemberEducationAndTraining.Controls.Add(Me.DataGridViewMemberTraining)
        Me.MemberEducationAndTraining.Controls.Add(Me.Label4)
        Me.MemberEducationAndTraining.Controls.Add(Me.Label3)
        Me.MemberEducationAndTraining.Controls.Add(Me.DataGridViewMemberEducation)
        Me.MemberEducationAndTraining.Location = New System.Drawing.Point(4, 22)
        Me.MemberEducationAndTraining.Name = "MemberEducationAndTraining"
        Me.MemberEducationAndTraining.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberEducationAndTraining.Size = New System.Drawing.Size(1271, 476)
        Me.MemberEducationAndTraining.TabIndex = 1
        Me.MemberEducationAndTraining.Text = "Education & Training"
        Me.MemberEducationAndTraining.UseVisualStyleBackColor = True
        '
        'DataGridViewMemberTraining
        '
        Me.DataGridViewMemberTraining.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberTraining.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberTraining.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrainingTitle, Me.TrainingStartDate, Me.TrainingEndDate, Me.TrainingInstituteNameAndAddress})
        Me.DataGridViewMemberTraining.Location = New System.Drawing.Point(0, 265)
        Me.DataGridViewMemberTraining.Name = "DataGridViewMemberTraining"
        Me.DataGridViewMemberTraining.Size = New System.Drawing.Size(1178, 194)
        Me.DataGridViewMemberTraining.TabIndex = 3
        '
        'TrainingTitle
        '
        Me.TrainingTitle.HeaderText = "Training Title"
        Me.TrainingTitle.Name = "TrainingTitle"
        Me.TrainingTitle.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TrainingTitle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrainingTitle.Width = 200
        '
        'TrainingStartDate
        '
        Me.TrainingStartDate.HeaderText = "Start Date"
        Me.TrainingStartDate.Name = "TrainingStartDate"
        Me.TrainingStartDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TrainingStartDate.Width = 150
        '
        'TrainingEndDate
        '
        Me.TrainingEndDate.HeaderText = "End Date"
        Me.TrainingEndDate.Name = "TrainingEndDate"
        Me.TrainingEndDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'TrainingInstituteNameAndAddress
        '
        Me.TrainingInstituteNameAndAddress.HeaderText = "Institute Name & Address"
        Me.TrainingInstituteNameAndAddress.Name = "TrainingInstituteNameAndAddress"
        Me.TrainingInstituteNameAndAddress.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TrainingInstituteNameAndAddress.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrainingInstituteNameAndAddress.Width = 300
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Training"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Education"
        '
        'DataGridViewMemberEducation
        '
        Me.DataGridViewMemberEducation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberEducation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberEducation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EducationExamName, Me.EducationExamResult, Me.EducationPassingYear, Me.EducationBoard})
        Me.DataGridViewMemberEducation.Location = New System.Drawing.Point(0, 28)
        Me.DataGridViewMemberEducation.Name = "DataGridViewMemberEducation"
        Me.DataGridViewMemberEducation.Size = New System.Drawing.Size(1178, 202)
        Me.DataGridViewMemberEducation.TabIndex = 0
        '
        'EducationExamName
        '
        Me.EducationExamName.HeaderText = "Examination Name"
        Me.EducationExamName.Items.AddRange(New Object() {"S.S.C", "H.S.C", "Graduate", "Masters", "Others"})
        Me.EducationExamName.Name = "EducationExamName"
        Me.EducationExamName.Width = 200
        '
        'EducationExamResult
        '
        Me.EducationExamResult.HeaderText = "Result"
        Me.EducationExamResult.Name = "EducationExamResult"
        Me.EducationExamResult.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EducationExamResult.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EducationExamResult.Width = 150
        '
        'EducationPassingYear
        '
        Me.EducationPassingYear.HeaderText = "Passing Year"
        Me.EducationPassingYear.Name = "EducationPassingYear"
        Me.EducationPassingYear.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EducationPassingYear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EducationBoard
        '
        Me.EducationBoard.HeaderText = "Education Board"
        Me.EducationBoard.Name = "EducationBoard"
        Me.EducationBoard.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EducationBoard.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EducationBoard.Width = 300
        '
        'MemberJobExperience
        '
        Me.MemberJobExperience.Controls.Add(Me.DataGridViewMemberJobExperience)
        Me.MemberJobExperience.Location = New System.Drawing.Point(4, 22)
        Me.MemberJobExperience.Name = "MemberJobExperience"
        Me.MemberJobExperience.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberJobExperience.Size = New System.Drawing.Size(1271, 476)
        Me.MemberJobExperience.TabIndex = 3
        Me.MemberJobExperience.Text = "Job Experience"
        Me.MemberJobExperience.UseVisualStyleBackColor = True
        '
        'DataGridViewMemberJobExperience
        '
        Me.DataGridViewMemberJobExperience.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberJobExperience.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberJobExperience.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.JobOrganizationName, Me.JobDesignation, Me.JobAddressingAuthority, Me.JobJoiningDate, Me.JobWorkTill, Me.JobReward, Me.JobPunishment, Me.JobOrganizationAddress, Me.JobNote})
        Me.DataGridViewMemberJobExperience.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewMemberJobExperience.Name = "DataGridViewMemberJobExperience"
        Me.DataGridViewMemberJobExperience.Size = New System.Drawing.Size(1183, 460)
        Me.DataGridViewMemberJobExperience.TabIndex = 2
        '
        'JobOrganizationName
        '
        Me.JobOrganizationName.HeaderText = "Organization Name"
        Me.JobOrganizationName.Name = "JobOrganizationName"
        Me.JobOrganizationName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.JobOrganizationName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JobOrganizationName.Width = 150
        '
        'JobDesignation
        '
        Me.JobDesignation.HeaderText = "Designation"
        Me.JobDesignation.Name = "JobDesignation"
        Me.JobDesignation.Width = 150
        '
        'JobAddressingAuthority
        '
        Me.JobAddressingAuthority.HeaderText = "Addressing Authority"
        Me.JobAddressingAuthority.Name = "JobAddressingAuthority"
        Me.JobAddressingAuthority.Width = 150
        '
        'JobJoiningDate
        '
        Me.JobJoiningDate.HeaderText = "Joining Date"
        Me.JobJoiningDate.Name = "JobJoiningDate"
        Me.JobJoiningDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'JobWorkTill
        '
        Me.JobWorkTill.HeaderText = "Work Till"
        Me.JobWorkTill.Name = "JobWorkTill"
        Me.JobWorkTill.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'JobReward
        '
        Me.JobReward.HeaderText = "Reward"
        Me.JobReward.Name = "JobReward"
        '
        'JobPunishment
        '
        Me.JobPunishment.HeaderText = "Punishment"
        Me.JobPunishment.Name = "JobPunishment"
        '
        'JobOrganizationAddress
        '
        Me.JobOrganizationAddress.HeaderText = "Address"
        Me.JobOrganizationAddress.Name = "JobOrganizationAddress"
        Me.JobOrganizationAddress.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.JobOrganizationAddress.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'JobNote
        '
        Me.JobNote.HeaderText = "Note"
        Me.JobNote.Name = "JobNote"
        '
        'MemberReference
        '
        Me.MemberReference.Controls.Add(Me.DataGridViewMemberReference)
        Me.MemberReference.Location = New System.Drawing.Point(4, 22)
        Me.MemberReference.Name = "MemberReference"
        Me.MemberReference.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberReference.Size = New System.Drawing.Size(1271, 476)
        Me.MemberReference.TabIndex = 2
        Me.MemberReference.Text = "Reference"
        Me.MemberReference.UseVisualStyleBackColor = True
        '
        'DataGridViewMemberReference
        '
        Me.DataGridViewMemberReference.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberReference.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberReference.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReferenceName, Me.ReferenceRelation, Me.ReferencePhone, Me.ReferenceAddress})
        Me.DataGridViewMemberReference.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewMemberReference.Name = "DataGridViewMemberReference"
        Me.DataGridViewMemberReference.Size = New System.Drawing.Size(1184, 431)
        Me.DataGridViewMemberReference.TabIndex = 1
        '
        'ReferenceName
        '
        Me.ReferenceName.HeaderText = "Name"
        Me.ReferenceName.Name = "ReferenceName"
        Me.ReferenceName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReferenceName.Width = 200
        '
        'ReferenceRelation
        '
        Me.ReferenceRelation.HeaderText = "Relation"
        Me.ReferenceRelation.Name = "ReferenceRelation"
        Me.ReferenceRelation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceRelation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReferenceRelation.Width = 150
        '
        'ReferencePhone
        '
        Me.ReferencePhone.HeaderText = "Phone"
        Me.ReferencePhone.Name = "ReferencePhone"
        Me.ReferencePhone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferencePhone.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReferencePhone.Width = 200
        '
        'ReferenceAddress
        '
        Me.ReferenceAddress.HeaderText = "Address"
        Me.ReferenceAddress.Name = "ReferenceAddress"
        Me.ReferenceAddress.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceAddress.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReferenceAddress.Width = 300
        '
        'MemberPoliceCaseRecords
        '
        Me.MemberPoliceCaseRecords.Controls.Add(Me.Label36)
        Me.MemberPoliceCaseRecords.Controls.Add(Me.Label35)
        Me.MemberPoliceCaseRecords.Controls.Add(Me.DataGridViewMemberAllegations)
        Me.MemberPoliceCaseRecords.Controls.Add(Me.DataGridViewMemberPoliceCaseRecords)
        Me.MemberPoliceCaseRecords.Location = New System.Drawing.Point(4, 22)
        Me.MemberPoliceCaseRecords.Name = "MemberPoliceCaseRecords"
        Me.MemberPoliceCaseRecords.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberPoliceCaseRecords.Size = New System.Drawing.Size(1271, 476)
        Me.MemberPoliceCaseRecords.TabIndex = 4
        Me.MemberPoliceCaseRecords.Text = "Allegation & Police Case"
        Me.MemberPoliceCaseRecords.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(3, 215)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 13)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Police Cases"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Allegations"
        '
        'DataGridViewMemberAllegations
        '
        Me.DataGridViewMemberAllegations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberAllegations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberAllegations.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AllegationDateTime, Me.AllegationType, Me.AllegationBy, Me.AllegationDescription})
        Me.DataGridViewMemberAllegations.Location = New System.Drawing.Point(0, 24)
        Me.DataGridViewMemberAllegations.Name = "DataGridViewMemberAllegations"
        Me.DataGridViewMemberAllegations.Size = New System.Drawing.Size(1183, 175)
        Me.DataGridViewMemberAllegations.TabIndex = 7
        '
        'AllegationDateTime
        '
        DataGridViewCellStyle1.NullValue = Nothing
        Me.AllegationDateTime.DefaultCellStyle = DataGridViewCellStyle1
        Me.AllegationDateTime.HeaderText = "DateTime"
        Me.AllegationDateTime.Name = "AllegationDateTime"
        Me.AllegationDateTime.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'AllegationType
        '
        Me.AllegationType.HeaderText = "Allegation Type"
        Me.AllegationType.Name = "AllegationType"
        Me.AllegationType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AllegationType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AllegationBy
        '
        Me.AllegationBy.HeaderText = "Allegation By"
        Me.AllegationBy.Name = "AllegationBy"
        Me.AllegationBy.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AllegationBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AllegationBy.Width = 200
        '
        'AllegationDescription
        '
        Me.AllegationDescription.HeaderText = "Description"
        Me.AllegationDescription.Name = "AllegationDescription"
        Me.AllegationDescription.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AllegationDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AllegationDescription.Width = 500
        '
        'DataGridViewMemberPoliceCaseRecords
        '
        Me.DataGridViewMemberPoliceCaseRecords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberPoliceCaseRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberPoliceCaseRecords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PoliceCaseNo, Me.PoliceCaseDate, Me.PoliceCaseArticleNo, Me.PoliceCaseNoOfCriminals, Me.PoliceCaseShortDescription, Me.PoliceCaseResult})
        Me.DataGridViewMemberPoliceCaseRecords.Location = New System.Drawing.Point(0, 235)
        Me.DataGridViewMemberPoliceCaseRecords.Name = "DataGridViewMemberPoliceCaseRecords"
        Me.DataGridViewMemberPoliceCaseRecords.Size = New System.Drawing.Size(1183, 224)
        Me.DataGridViewMemberPoliceCaseRecords.TabIndex = 2
        '
        'PoliceCaseNo
        '
        Me.PoliceCaseNo.HeaderText = "Case Number"
        Me.PoliceCaseNo.Name = "PoliceCaseNo"
        Me.PoliceCaseNo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PoliceCaseNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PoliceCaseDate
        '
        Me.PoliceCaseDate.HeaderText = "Case Date"
        Me.PoliceCaseDate.Name = "PoliceCaseDate"
        Me.PoliceCaseDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'PoliceCaseArticleNo
        '
        Me.PoliceCaseArticleNo.HeaderText = "Articles "
        Me.PoliceCaseArticleNo.Name = "PoliceCaseArticleNo"
        Me.PoliceCaseArticleNo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PoliceCaseArticleNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PoliceCaseArticleNo.Width = 200
        '
        'PoliceCaseNoOfCriminals
        '
        Me.PoliceCaseNoOfCriminals.HeaderText = "NoOfCriminals"
        Me.PoliceCaseNoOfCriminals.Name = "PoliceCaseNoOfCriminals"
        Me.PoliceCaseNoOfCriminals.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PoliceCaseNoOfCriminals.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PoliceCaseShortDescription
        '
        Me.PoliceCaseShortDescription.HeaderText = "Short Description"
        Me.PoliceCaseShortDescription.Name = "PoliceCaseShortDescription"
        Me.PoliceCaseShortDescription.Width = 250
        '
        'PoliceCaseResult
        '
        Me.PoliceCaseResult.HeaderText = "Case Result"
        Me.PoliceCaseResult.Name = "PoliceCaseResult"
        Me.PoliceCaseResult.Width = 200
        '
        'MemberDiseases
        '
        Me.MemberDiseases.Controls.Add(Me.DataGridViewMemberDiseases)
        Me.MemberDiseases.Location = New System.Drawing.Point(4, 22)
        Me.MemberDiseases.Name = "MemberDiseases"
        Me.MemberDiseases.Padding = New System.Windows.Forms.Padding(3)
        Me.MemberDiseases.Size = New System.Drawing.Size(1271, 476)
        Me.MemberDiseases.TabIndex = 5
        Me.MemberDiseases.Text = "Diseases & Treatment"
        Me.MemberDiseases.UseVisualStyleBackColor = True
        '
        'DataGridViewMemberDiseases
        '
        Me.DataGridViewMemberDiseases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMemberDiseases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMemberDiseases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DiseaseName, Me.DiagnosisDate, Me.FamilyHistory, Me.FactorLevel, Me.SeverityLevel, Me.Inhibitor, Me.DeificitFactor, Me.DiseaseClass, Me.AffectedOrgans, Me.CarrierOffspring, Me.Treatment, Me.Medicines, Me.Note})
        Me.DataGridViewMemberDiseases.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewMemberDiseases.Name = "DataGridViewMemberDiseases"
        Me.DataGridViewMemberDiseases.Size = New System.Drawing.Size(1184, 472)
        Me.DataGridViewMemberDiseases.TabIndex = 2
        '
        'DiseaseName
        '
        Me.DiseaseName.HeaderText = "Disease Name"
        Me.DiseaseName.Name = "DiseaseName"
        Me.DiseaseName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DiseaseName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DiseaseName.Width = 200
        '
        'DiagnosisDate
        '
        Me.DiagnosisDate.HeaderText = "1st Diagnosis Date"
        Me.DiagnosisDate.Name = "DiagnosisDate"
        Me.DiagnosisDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DiagnosisDate.Width = 80
        '
        'FamilyHistory
        '
        Me.FamilyHistory.HeaderText = "Family History"
        Me.FamilyHistory.Name = "FamilyHistory"
        Me.FamilyHistory.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FamilyHistory.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FactorLevel
        '
        Me.FactorLevel.HeaderText = "Factor Level"
        Me.FactorLevel.Name = "FactorLevel"
        '
        'SeverityLevel
        '
        Me.SeverityLevel.HeaderText = "Severity Level"
        Me.SeverityLevel.Items.AddRange(New Object() {"", "Severe", "Moderate", "Mild"})
        Me.SeverityLevel.Name = "SeverityLevel"
        Me.SeverityLevel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SeverityLevel.Width = 80
        '
        'Inhibitor
        '
        Me.Inhibitor.HeaderText = "Inhibitor"
        Me.Inhibitor.Name = "Inhibitor"
        '
        'DeificitFactor
        '
        Me.DeificitFactor.HeaderText = "Deificit Factor"
        Me.DeificitFactor.Items.AddRange(New Object() {"", "VWD", "VIII", "Other", "0", "V", "IX"})
        Me.DeificitFactor.Name = "DeificitFactor"
        Me.DeificitFactor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeificitFactor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DeificitFactor.Width = 80
        '
        'DiseaseClass
        '
        Me.DiseaseClass.HeaderText = "Disease Class"
        Me.DiseaseClass.Items.AddRange(New Object() {"", "A", "B"})
        Me.DiseaseClass.Name = "DiseaseClass"
        Me.DiseaseClass.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DiseaseClass.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'AffectedOrgans
        '
        Me.AffectedOrgans.HeaderText = "Affected Organs"
        Me.AffectedOrgans.Name = "AffectedOrgans"
        '
        'CarrierOffspring
        '
        Me.CarrierOffspring.HeaderText = "Carrier Offspring"
        Me.CarrierOffspring.Name = "CarrierOffspring"
        '
        'Treatment
        '
        Me.Treatment.HeaderText = "Treatment"
        Me.Treatment.Name = "Treatment"
        Me.Treatment.Width = 200
        '
        'Medicines
        '
        Me.Medicines.HeaderText = "Medicines"
        Me.Medicines.Name = "Medicines"
        Me.Medicines.Width = 200
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        '
        'ButtonSavePersonal
        '
        Me.ButtonSavePersonal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSavePersonal.Location = New System.Drawing.Point(1130, 547)
        Me.ButtonSavePersonal.Name = "ButtonSavePersonal"
        Me.ButtonSavePersonal.Size = New System.Drawing.Size(144, 36)
        Me.ButtonSavePersonal.TabIndex = 30
        Me.ButtonSavePersonal.Text = "&Save"
        Me.ButtonSavePersonal.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Children Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Birth Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Training Title"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'CalendarColumn2
        '
        Me.CalendarColumn2.HeaderText = "Start Date"
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn2.Width = 150
        '
        'CalendarColumn3
        '
        Me.CalendarColumn3.HeaderText = "End Date"
        Me.CalendarColumn3.Name = "CalendarColumn3"
        Me.CalendarColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Institute Name & Address"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 300
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Result"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Passing Year"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Education Board"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Organization Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Designation"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Addressing Authority"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'CalendarColumn4
        '
        Me.CalendarColumn4.HeaderText = "Joining Date"
        Me.CalendarColumn4.Name = "CalendarColumn4"
        Me.CalendarColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'CalendarColumn5
        '
        Me.CalendarColumn5.HeaderText = "Work Till"
        Me.CalendarColumn5.Name = "CalendarColumn5"
        Me.CalendarColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Reward/Punishment"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Relation"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Phone"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 200
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 300
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Case Number"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CalendarColumn6
        '
        Me.CalendarColumn6.HeaderText = "Case Date"
        Me.CalendarColumn6.Name = "CalendarColumn6"
        Me.CalendarColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Articles "
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 200
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "NoOfCriminals"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Short Description"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 250
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Case Result"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 200
        '
        'PictureBoxMember
        '
        Me.PictureBoxMember.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxMember.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxMember.Location = New System.Drawing.Point(1221, 1)
        Me.PictureBoxMember.Name = "PictureBoxMember"
        Me.PictureBoxMember.Size = New System.Drawing.Size(57, 56)
        Me.PictureBoxMember.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMember.TabIndex = 331
        Me.PictureBoxMember.TabStop = False
        '
        'AuthorizeAndApprove
        '
        Me.AuthorizeAndApprove.Controls.Add(Me.GroupBoxApprove)
        Me.AuthorizeAndApprove.Controls.Add(Me.GroupBoxAuthorize)
        Me.AuthorizeAndApprove.Location = New System.Drawing.Point(4, 22)
        Me.AuthorizeAndApprove.Name = "AuthorizeAndApprove"
        Me.AuthorizeAndApprove.Padding = New System.Windows.Forms.Padding(3)
        Me.AuthorizeAndApprove.Size = New System.Drawing.Size(1271, 476)
        Me.AuthorizeAndApprove.TabIndex = 6
        Me.AuthorizeAndApprove.Text = "Authorize && Approve"
        Me.AuthorizeAndApprove.UseVisualStyleBackColor = True
        '
        'GroupBoxApprove
        '
        Me.GroupBoxApprove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxApprove.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBoxApprove.Controls.Add(Me.ButtonApprove)
        Me.GroupBoxApprove.Controls.Add(Me.Label49)
        Me.GroupBoxApprove.Controls.Add(Me.TextBoxApprovedByDetails)
        Me.GroupBoxApprove.Controls.Add(Me.TextBoxApprovedBy)
        Me.GroupBoxApprove.Controls.Add(Me.Label50)
        Me.GroupBoxApprove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxApprove.Location = New System.Drawing.Point(432, 17)
        Me.GroupBoxApprove.Name = "GroupBoxApprove"
        Me.GroupBoxApprove.Size = New System.Drawing.Size(404, 222)
        Me.GroupBoxApprove.TabIndex = 614
        Me.GroupBoxApprove.TabStop = False
        Me.GroupBoxApprove.Text = "Approve By"
        Me.GroupBoxApprove.Visible = False
        '
        'ButtonApprove
        '
        Me.ButtonApprove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonApprove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApprove.Location = New System.Drawing.Point(323, 194)
        Me.ButtonApprove.Name = "ButtonApprove"
        Me.ButtonApprove.Size = New System.Drawing.Size(73, 24)
        Me.ButtonApprove.TabIndex = 381
        Me.ButtonApprove.Text = "Approve"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(3, 54)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(42, 13)
        Me.Label49.TabIndex = 39
        Me.Label49.Text = "Details:"
        '
        'TextBoxApprovedByDetails
        '
        Me.TextBoxApprovedByDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxApprovedByDetails.Location = New System.Drawing.Point(47, 48)
        Me.TextBoxApprovedByDetails.Multiline = True
        Me.TextBoxApprovedByDetails.Name = "TextBoxApprovedByDetails"
        Me.TextBoxApprovedByDetails.Size = New System.Drawing.Size(347, 122)
        Me.TextBoxApprovedByDetails.TabIndex = 20
        '
        'TextBoxApprovedBy
        '
        Me.TextBoxApprovedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxApprovedBy.Location = New System.Drawing.Point(47, 25)
        Me.TextBoxApprovedBy.Name = "TextBoxApprovedBy"
        Me.TextBoxApprovedBy.Size = New System.Drawing.Size(347, 20)
        Me.TextBoxApprovedBy.TabIndex = 18
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(3, 29)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 13)
        Me.Label50.TabIndex = 37
        Me.Label50.Text = "By:"
        '
        'GroupBoxAuthorize
        '
        Me.GroupBoxAuthorize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAuthorize.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBoxAuthorize.Controls.Add(Me.ButtonAuthorize)
        Me.GroupBoxAuthorize.Controls.Add(Me.Label51)
        Me.GroupBoxAuthorize.Controls.Add(Me.TextBoxAuthorizationByDetails)
        Me.GroupBoxAuthorize.Controls.Add(Me.TextBoxAuthorizationBy)
        Me.GroupBoxAuthorize.Controls.Add(Me.Label52)
        Me.GroupBoxAuthorize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAuthorize.Location = New System.Drawing.Point(7, 17)
        Me.GroupBoxAuthorize.Name = "GroupBoxAuthorize"
        Me.GroupBoxAuthorize.Size = New System.Drawing.Size(404, 222)
        Me.GroupBoxAuthorize.TabIndex = 613
        Me.GroupBoxAuthorize.TabStop = False
        Me.GroupBoxAuthorize.Text = "Authorize By"
        Me.GroupBoxAuthorize.Visible = False
        '
        'ButtonAuthorize
        '
        Me.ButtonAuthorize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAuthorize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAuthorize.Location = New System.Drawing.Point(327, 195)
        Me.ButtonAuthorize.Name = "ButtonAuthorize"
        Me.ButtonAuthorize.Size = New System.Drawing.Size(73, 24)
        Me.ButtonAuthorize.TabIndex = 380
        Me.ButtonAuthorize.Text = "Authorize"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(3, 56)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(42, 13)
        Me.Label51.TabIndex = 39
        Me.Label51.Text = "Details:"
        '
        'TextBoxAuthorizationByDetails
        '
        Me.TextBoxAuthorizationByDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAuthorizationByDetails.Location = New System.Drawing.Point(47, 50)
        Me.TextBoxAuthorizationByDetails.Multiline = True
        Me.TextBoxAuthorizationByDetails.Name = "TextBoxAuthorizationByDetails"
        Me.TextBoxAuthorizationByDetails.Size = New System.Drawing.Size(351, 97)
        Me.TextBoxAuthorizationByDetails.TabIndex = 20
        '
        'TextBoxAuthorizationBy
        '
        Me.TextBoxAuthorizationBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAuthorizationBy.Location = New System.Drawing.Point(47, 27)
        Me.TextBoxAuthorizationBy.Name = "TextBoxAuthorizationBy"
        Me.TextBoxAuthorizationBy.Size = New System.Drawing.Size(351, 20)
        Me.TextBoxAuthorizationBy.TabIndex = 18
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(3, 31)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 37
        Me.Label52.Text = "By:"
        '
        'MemberDetails
        '
        Me.AcceptButton = Me.ButtonSavePersonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1278, 589)
        Me.Controls.Add(Me.PictureBoxMember)
        Me.Controls.Add(Me.TabDisease)
        Me.Controls.Add(Me.ButtonSavePersonal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelMemberName)
        Me.Controls.Add(Me.LabelMemberID)
        Me.Name = "MemberDetails"
        Me.Text = "MemberDetails"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabDisease.ResumeLayout(False)
        Me.MemberPersonal.ResumeLayout(False)
        Me.MemberPersonal.PerformLayout()
        Me.GroupBoxDeathInfo.ResumeLayout(False)
        Me.GroupBoxDeathInfo.PerformLayout()
        CType(Me.DataGridViewChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxReferredBy.ResumeLayout(False)
        Me.GroupBoxReferredBy.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxNominee.ResumeLayout(False)
        Me.GroupBoxNominee.PerformLayout()
        Me.MemberEducationAndTraining.ResumeLayout(False)
        Me.MemberEducationAndTraining.PerformLayout()
        CType(Me.DataGridViewMemberTraining, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMemberEducation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemberJobExperience.ResumeLayout(False)
        CType(Me.DataGridViewMemberJobExperience, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemberReference.ResumeLayout(False)
        CType(Me.DataGridViewMemberReference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemberPoliceCaseRecords.ResumeLayout(False)
        Me.MemberPoliceCaseRecords.PerformLayout()
        CType(Me.DataGridViewMemberAllegations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMemberPoliceCaseRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemberDiseases.ResumeLayout(False)
        CType(Me.DataGridViewMemberDiseases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AuthorizeAndApprove.ResumeLayout(False)
        Me.GroupBoxApprove.ResumeLayout(False)
        Me.GroupBoxApprove.PerformLayout()
        Me.GroupBoxAuthorize.ResumeLayout(False)
        Me.GroupBoxAuthorize.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
