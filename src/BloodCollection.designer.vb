Partial Class BloodCollection
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.LabelDonorName = New System.Windows.Forms.Label()
        Me.TextBoxDonorID = New System.Windows.Forms.TextBox()
        Me.DateTimePickerCollectionTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerCollectionDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxDonateTo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonPrintDonationReceipt = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DonorID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonateTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HBsAgReactive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HCVReactive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HIVReactive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VDRLReactvie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MalarialReactive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BloodGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxHBsAgReactive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHCVReactive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHIVReactive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVDRLReactvie = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMalarialReactive = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxDonorBloodGroup = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerExpireTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBoxHepatitis = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMalaria = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEpilepsy = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHeartDisease = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiabetes = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVeneralDisease = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAsthma = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEczema = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHypertension = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKidneyDisease = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPiles = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCancer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPepticUlcer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTyphoid = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRheumaticFever = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSyphilis = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUndulantFever = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMumps = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAbortion = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRecentWeightLoss = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPregnancy = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBreastfeedingMother = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMenstruating = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMajorOT6Months = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBloodBornDiseases = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBloodDysentery = New System.Windows.Forms.CheckBox()
        Me.CheckBoxToothExtraction4Weeks = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVaccination4Weeks = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReceivedBlood = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIngestionAspirin1Week = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDrugAddict = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIntoxicantsOrDrugs = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTraveledAbroad = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMedicineTaken = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWillingToDonateBlood = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeelingWell = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReceivedFood = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAcupuncture = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxHemoglobin = New System.Windows.Forms.TextBox()
        Me.TextBoxWeight = New System.Windows.Forms.TextBox()
        Me.TextBoxBloodPressure = New System.Windows.Forms.TextBox()
        Me.TextBoxPulse = New System.Windows.Forms.TextBox()
        Me.TextBoxBodyTemperature = New System.Windows.Forms.TextBox()
        Me.CheckBoxBloodAccepted = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButtonFormPrint = New System.Windows.Forms.Button()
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
        Me.ButtonSearchAdmitUnder = New System.Windows.Forms.Button()
        Me.TextBoxAdmitUnderCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxAdmitUnder = New System.Windows.Forms.ComboBox()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(574, 506)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 394
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'LabelDonorName
        '
        Me.LabelDonorName.AutoSize = True
        Me.LabelDonorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDonorName.Location = New System.Drawing.Point(111, 38)
        Me.LabelDonorName.Name = "LabelDonorName"
        Me.LabelDonorName.Size = New System.Drawing.Size(0, 13)
        Me.LabelDonorName.TabIndex = 393
        '
        'TextBoxDonorID
        '
        Me.TextBoxDonorID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDonorID.Location = New System.Drawing.Point(111, 9)
        Me.TextBoxDonorID.MaxLength = 10
        Me.TextBoxDonorID.Name = "TextBoxDonorID"
        Me.TextBoxDonorID.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxDonorID.TabIndex = 392
        '
        'DateTimePickerCollectionTime
        '
        Me.DateTimePickerCollectionTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerCollectionTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerCollectionTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerCollectionTime.Location = New System.Drawing.Point(229, 88)
        Me.DateTimePickerCollectionTime.Name = "DateTimePickerCollectionTime"
        Me.DateTimePickerCollectionTime.ShowUpDown = True
        Me.DateTimePickerCollectionTime.Size = New System.Drawing.Size(100, 22)
        Me.DateTimePickerCollectionTime.TabIndex = 383
        '
        'DateTimePickerCollectionDate
        '
        Me.DateTimePickerCollectionDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerCollectionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerCollectionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerCollectionDate.Location = New System.Drawing.Point(111, 88)
        Me.DateTimePickerCollectionDate.Name = "DateTimePickerCollectionDate"
        Me.DateTimePickerCollectionDate.Size = New System.Drawing.Size(112, 22)
        Me.DateTimePickerCollectionDate.TabIndex = 382
        '
        'TextBoxDonateTo
        '
        Me.TextBoxDonateTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDonateTo.Location = New System.Drawing.Point(111, 141)
        Me.TextBoxDonateTo.Multiline = True
        Me.TextBoxDonateTo.Name = "TextBoxDonateTo"
        Me.TextBoxDonateTo.Size = New System.Drawing.Size(257, 25)
        Me.TextBoxDonateTo.TabIndex = 381
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 380
        Me.Label5.Text = "Donate To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "Donate By"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 374
        Me.Label1.Text = "Collection Date"
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(542, 2)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(81, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 370
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(451, 26)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePickerDateTo.TabIndex = 369
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(451, 2)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(87, 22)
        Me.DateTimePickerDateFrom.TabIndex = 367
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(625, 1)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(52, 47)
        Me.ButtonShow.TabIndex = 372
        Me.ButtonShow.Text = "&Show"
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(542, 26)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(81, 22)
        Me.DateTimePickerTimeTo.TabIndex = 371
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(376, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 16)
        Me.Label13.TabIndex = 368
        Me.Label13.Text = "Date To"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(376, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 366
        Me.Label3.Text = "Date From"
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(824, 2)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(145, 43)
        Me.GroupBoxSearch.TabIndex = 364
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
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(134, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ButtonPrintDonationReceipt
        '
        Me.ButtonPrintDonationReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintDonationReceipt.Location = New System.Drawing.Point(649, 502)
        Me.ButtonPrintDonationReceipt.Name = "ButtonPrintDonationReceipt"
        Me.ButtonPrintDonationReceipt.Size = New System.Drawing.Size(105, 24)
        Me.ButtonPrintDonationReceipt.TabIndex = 360
        Me.ButtonPrintDonationReceipt.Text = "&Donation Receipt"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(867, 502)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(106, 24)
        Me.btnSave.TabIndex = 359
        Me.btnSave.Text = "&Save"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(0, 490)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(980, 2)
        Me.Label14.TabIndex = 362
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DonorID, Me.CollectionDate, Me.DonateTo, Me.ExpireDate, Me.HBsAgReactive, Me.HCVReactive, Me.HIVReactive, Me.VDRLReactvie, Me.MalarialReactive, Me.BloodGroup, Me.EntryOn})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(379, 53)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(592, 83)
        Me.DataGridView1.TabIndex = 361
        '
        'DonorID
        '
        Me.DonorID.HeaderText = "Donor"
        Me.DonorID.Name = "DonorID"
        Me.DonorID.ReadOnly = True
        '
        'CollectionDate
        '
        DataGridViewCellStyle1.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.CollectionDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.CollectionDate.HeaderText = "Collection Date"
        Me.CollectionDate.Name = "CollectionDate"
        Me.CollectionDate.ReadOnly = True
        Me.CollectionDate.Width = 140
        '
        'DonateTo
        '
        Me.DonateTo.HeaderText = "Donate To"
        Me.DonateTo.Name = "DonateTo"
        Me.DonateTo.ReadOnly = True
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "ExpireDate"
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.ReadOnly = True
        '
        'HBsAgReactive
        '
        Me.HBsAgReactive.HeaderText = "HBsAgReactive"
        Me.HBsAgReactive.Name = "HBsAgReactive"
        Me.HBsAgReactive.ReadOnly = True
        '
        'HCVReactive
        '
        Me.HCVReactive.HeaderText = "HCVReactive"
        Me.HCVReactive.Name = "HCVReactive"
        Me.HCVReactive.ReadOnly = True
        '
        'HIVReactive
        '
        Me.HIVReactive.HeaderText = "HIVReactive"
        Me.HIVReactive.Name = "HIVReactive"
        Me.HIVReactive.ReadOnly = True
        '
        'VDRLReactvie
        '
        Me.VDRLReactvie.HeaderText = "VDRLReactive"
        Me.VDRLReactvie.Name = "VDRLReactvie"
        Me.VDRLReactvie.ReadOnly = True
        '
        'MalarialReactive
        '
        Me.MalarialReactive.HeaderText = "MalarialReactive"
        Me.MalarialReactive.Name = "MalarialReactive"
        Me.MalarialReactive.ReadOnly = True
        '
        'BloodGroup
        '
        Me.BloodGroup.HeaderText = "BloodGroup"
        Me.BloodGroup.Name = "BloodGroup"
        Me.BloodGroup.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'CheckBoxHBsAgReactive
        '
        Me.CheckBoxHBsAgReactive.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CheckBoxHBsAgReactive.AutoSize = True
        Me.CheckBoxHBsAgReactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxHBsAgReactive.Location = New System.Drawing.Point(181, 468)
        Me.CheckBoxHBsAgReactive.Name = "CheckBoxHBsAgReactive"
        Me.CheckBoxHBsAgReactive.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxHBsAgReactive.TabIndex = 395
        Me.CheckBoxHBsAgReactive.Text = "HBsAg Reactive"
        Me.CheckBoxHBsAgReactive.UseVisualStyleBackColor = True
        '
        'CheckBoxHCVReactive
        '
        Me.CheckBoxHCVReactive.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CheckBoxHCVReactive.AutoSize = True
        Me.CheckBoxHCVReactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxHCVReactive.Location = New System.Drawing.Point(300, 468)
        Me.CheckBoxHCVReactive.Name = "CheckBoxHCVReactive"
        Me.CheckBoxHCVReactive.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxHCVReactive.TabIndex = 396
        Me.CheckBoxHCVReactive.Text = "HCV Reactive"
        Me.CheckBoxHCVReactive.UseVisualStyleBackColor = True
        '
        'CheckBoxHIVReactive
        '
        Me.CheckBoxHIVReactive.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CheckBoxHIVReactive.AutoSize = True
        Me.CheckBoxHIVReactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxHIVReactive.Location = New System.Drawing.Point(406, 468)
        Me.CheckBoxHIVReactive.Name = "CheckBoxHIVReactive"
        Me.CheckBoxHIVReactive.Size = New System.Drawing.Size(102, 17)
        Me.CheckBoxHIVReactive.TabIndex = 397
        Me.CheckBoxHIVReactive.Text = "HIV Reactive"
        Me.CheckBoxHIVReactive.UseVisualStyleBackColor = True
        '
        'CheckBoxVDRLReactvie
        '
        Me.CheckBoxVDRLReactvie.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CheckBoxVDRLReactvie.AutoSize = True
        Me.CheckBoxVDRLReactvie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVDRLReactvie.Location = New System.Drawing.Point(508, 468)
        Me.CheckBoxVDRLReactvie.Name = "CheckBoxVDRLReactvie"
        Me.CheckBoxVDRLReactvie.Size = New System.Drawing.Size(114, 17)
        Me.CheckBoxVDRLReactvie.TabIndex = 398
        Me.CheckBoxVDRLReactvie.Text = "VDRL Reactvie"
        Me.CheckBoxVDRLReactvie.UseVisualStyleBackColor = True
        '
        'CheckBoxMalarialReactive
        '
        Me.CheckBoxMalarialReactive.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CheckBoxMalarialReactive.AutoSize = True
        Me.CheckBoxMalarialReactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMalarialReactive.Location = New System.Drawing.Point(622, 468)
        Me.CheckBoxMalarialReactive.Name = "CheckBoxMalarialReactive"
        Me.CheckBoxMalarialReactive.Size = New System.Drawing.Size(125, 17)
        Me.CheckBoxMalarialReactive.TabIndex = 399
        Me.CheckBoxMalarialReactive.Text = "Malarial Reactive"
        Me.CheckBoxMalarialReactive.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 400
        Me.Label2.Text = "Blood Group"
        '
        'ComboBoxDonorBloodGroup
        '
        Me.ComboBoxDonorBloodGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxDonorBloodGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDonorBloodGroup.FormattingEnabled = True
        Me.ComboBoxDonorBloodGroup.Items.AddRange(New Object() {"", "A+", "A-", "B+", "B-", "O+", "O-", "AB+", "AB-"})
        Me.ComboBoxDonorBloodGroup.Location = New System.Drawing.Point(111, 58)
        Me.ComboBoxDonorBloodGroup.Name = "ComboBoxDonorBloodGroup"
        Me.ComboBoxDonorBloodGroup.Size = New System.Drawing.Size(101, 24)
        Me.ComboBoxDonorBloodGroup.TabIndex = 703
        '
        'DateTimePickerExpireTime
        '
        Me.DateTimePickerExpireTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerExpireTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerExpireTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireTime.Location = New System.Drawing.Point(229, 114)
        Me.DateTimePickerExpireTime.Name = "DateTimePickerExpireTime"
        Me.DateTimePickerExpireTime.ShowUpDown = True
        Me.DateTimePickerExpireTime.Size = New System.Drawing.Size(100, 22)
        Me.DateTimePickerExpireTime.TabIndex = 706
        '
        'DateTimePickerExpireDate
        '
        Me.DateTimePickerExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireDate.Location = New System.Drawing.Point(111, 114)
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
        Me.DateTimePickerExpireDate.Size = New System.Drawing.Size(112, 22)
        Me.DateTimePickerExpireDate.TabIndex = 705
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 704
        Me.Label6.Text = "Expire Date"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(188, 13)
        Me.Label7.TabIndex = 380
        Me.Label7.Text = "Before or Now donor is affected"
        '
        'CheckBoxHepatitis
        '
        Me.CheckBoxHepatitis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHepatitis.AutoSize = True
        Me.CheckBoxHepatitis.Location = New System.Drawing.Point(12, 198)
        Me.CheckBoxHepatitis.Name = "CheckBoxHepatitis"
        Me.CheckBoxHepatitis.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxHepatitis.TabIndex = 722
        Me.CheckBoxHepatitis.Text = "Hepatitis (Jaundice)"
        Me.CheckBoxHepatitis.UseVisualStyleBackColor = True
        '
        'CheckBoxMalaria
        '
        Me.CheckBoxMalaria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMalaria.AutoSize = True
        Me.CheckBoxMalaria.Location = New System.Drawing.Point(12, 223)
        Me.CheckBoxMalaria.Name = "CheckBoxMalaria"
        Me.CheckBoxMalaria.Size = New System.Drawing.Size(60, 17)
        Me.CheckBoxMalaria.TabIndex = 732
        Me.CheckBoxMalaria.Text = "Malaria"
        Me.CheckBoxMalaria.UseVisualStyleBackColor = True
        '
        'CheckBoxEpilepsy
        '
        Me.CheckBoxEpilepsy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxEpilepsy.AutoSize = True
        Me.CheckBoxEpilepsy.Location = New System.Drawing.Point(12, 248)
        Me.CheckBoxEpilepsy.Name = "CheckBoxEpilepsy"
        Me.CheckBoxEpilepsy.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxEpilepsy.TabIndex = 733
        Me.CheckBoxEpilepsy.Text = "Epilepsy"
        Me.CheckBoxEpilepsy.UseVisualStyleBackColor = True
        '
        'CheckBoxHeartDisease
        '
        Me.CheckBoxHeartDisease.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHeartDisease.AutoSize = True
        Me.CheckBoxHeartDisease.Location = New System.Drawing.Point(12, 273)
        Me.CheckBoxHeartDisease.Name = "CheckBoxHeartDisease"
        Me.CheckBoxHeartDisease.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxHeartDisease.TabIndex = 734
        Me.CheckBoxHeartDisease.Text = "Heart-disease"
        Me.CheckBoxHeartDisease.UseVisualStyleBackColor = True
        '
        'CheckBoxDiabetes
        '
        Me.CheckBoxDiabetes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDiabetes.AutoSize = True
        Me.CheckBoxDiabetes.Location = New System.Drawing.Point(12, 298)
        Me.CheckBoxDiabetes.Name = "CheckBoxDiabetes"
        Me.CheckBoxDiabetes.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxDiabetes.TabIndex = 735
        Me.CheckBoxDiabetes.Text = "Diabetes"
        Me.CheckBoxDiabetes.UseVisualStyleBackColor = True
        '
        'CheckBoxVeneralDisease
        '
        Me.CheckBoxVeneralDisease.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxVeneralDisease.AutoSize = True
        Me.CheckBoxVeneralDisease.Location = New System.Drawing.Point(12, 323)
        Me.CheckBoxVeneralDisease.Name = "CheckBoxVeneralDisease"
        Me.CheckBoxVeneralDisease.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxVeneralDisease.TabIndex = 737
        Me.CheckBoxVeneralDisease.Text = "Veneral Disease"
        Me.CheckBoxVeneralDisease.UseVisualStyleBackColor = True
        '
        'CheckBoxAsthma
        '
        Me.CheckBoxAsthma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAsthma.AutoSize = True
        Me.CheckBoxAsthma.Location = New System.Drawing.Point(12, 348)
        Me.CheckBoxAsthma.Name = "CheckBoxAsthma"
        Me.CheckBoxAsthma.Size = New System.Drawing.Size(112, 17)
        Me.CheckBoxAsthma.TabIndex = 738
        Me.CheckBoxAsthma.Text = "Asthma/dyspnoea"
        Me.CheckBoxAsthma.UseVisualStyleBackColor = True
        '
        'CheckBoxEczema
        '
        Me.CheckBoxEczema.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxEczema.AutoSize = True
        Me.CheckBoxEczema.Location = New System.Drawing.Point(12, 373)
        Me.CheckBoxEczema.Name = "CheckBoxEczema"
        Me.CheckBoxEczema.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxEczema.TabIndex = 739
        Me.CheckBoxEczema.Text = "Eczema"
        Me.CheckBoxEczema.UseVisualStyleBackColor = True
        '
        'CheckBoxHypertension
        '
        Me.CheckBoxHypertension.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHypertension.AutoSize = True
        Me.CheckBoxHypertension.Location = New System.Drawing.Point(12, 398)
        Me.CheckBoxHypertension.Name = "CheckBoxHypertension"
        Me.CheckBoxHypertension.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxHypertension.TabIndex = 740
        Me.CheckBoxHypertension.Text = "Hypertension"
        Me.CheckBoxHypertension.UseVisualStyleBackColor = True
        '
        'CheckBoxKidneyDisease
        '
        Me.CheckBoxKidneyDisease.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxKidneyDisease.AutoSize = True
        Me.CheckBoxKidneyDisease.Location = New System.Drawing.Point(12, 423)
        Me.CheckBoxKidneyDisease.Name = "CheckBoxKidneyDisease"
        Me.CheckBoxKidneyDisease.Size = New System.Drawing.Size(99, 17)
        Me.CheckBoxKidneyDisease.TabIndex = 741
        Me.CheckBoxKidneyDisease.Text = "Kidney Disease"
        Me.CheckBoxKidneyDisease.UseVisualStyleBackColor = True
        '
        'CheckBoxTB
        '
        Me.CheckBoxTB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTB.AutoSize = True
        Me.CheckBoxTB.Location = New System.Drawing.Point(12, 448)
        Me.CheckBoxTB.Name = "CheckBoxTB"
        Me.CheckBoxTB.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxTB.TabIndex = 742
        Me.CheckBoxTB.Text = "TB"
        Me.CheckBoxTB.UseVisualStyleBackColor = True
        '
        'CheckBoxPiles
        '
        Me.CheckBoxPiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPiles.AutoSize = True
        Me.CheckBoxPiles.Location = New System.Drawing.Point(151, 198)
        Me.CheckBoxPiles.Name = "CheckBoxPiles"
        Me.CheckBoxPiles.Size = New System.Drawing.Size(48, 17)
        Me.CheckBoxPiles.TabIndex = 743
        Me.CheckBoxPiles.Text = "Piles"
        Me.CheckBoxPiles.UseVisualStyleBackColor = True
        '
        'CheckBoxCancer
        '
        Me.CheckBoxCancer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCancer.AutoSize = True
        Me.CheckBoxCancer.Location = New System.Drawing.Point(151, 223)
        Me.CheckBoxCancer.Name = "CheckBoxCancer"
        Me.CheckBoxCancer.Size = New System.Drawing.Size(60, 17)
        Me.CheckBoxCancer.TabIndex = 744
        Me.CheckBoxCancer.Text = "Cancer"
        Me.CheckBoxCancer.UseVisualStyleBackColor = True
        '
        'CheckBoxPepticUlcer
        '
        Me.CheckBoxPepticUlcer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPepticUlcer.AutoSize = True
        Me.CheckBoxPepticUlcer.Location = New System.Drawing.Point(151, 248)
        Me.CheckBoxPepticUlcer.Name = "CheckBoxPepticUlcer"
        Me.CheckBoxPepticUlcer.Size = New System.Drawing.Size(81, 17)
        Me.CheckBoxPepticUlcer.TabIndex = 745
        Me.CheckBoxPepticUlcer.Text = "PepticUlcer"
        Me.CheckBoxPepticUlcer.UseVisualStyleBackColor = True
        '
        'CheckBoxTyphoid
        '
        Me.CheckBoxTyphoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTyphoid.AutoSize = True
        Me.CheckBoxTyphoid.Location = New System.Drawing.Point(151, 273)
        Me.CheckBoxTyphoid.Name = "CheckBoxTyphoid"
        Me.CheckBoxTyphoid.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxTyphoid.TabIndex = 746
        Me.CheckBoxTyphoid.Text = "Typhoid"
        Me.CheckBoxTyphoid.UseVisualStyleBackColor = True
        '
        'CheckBoxRheumaticFever
        '
        Me.CheckBoxRheumaticFever.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRheumaticFever.AutoSize = True
        Me.CheckBoxRheumaticFever.Location = New System.Drawing.Point(151, 298)
        Me.CheckBoxRheumaticFever.Name = "CheckBoxRheumaticFever"
        Me.CheckBoxRheumaticFever.Size = New System.Drawing.Size(104, 17)
        Me.CheckBoxRheumaticFever.TabIndex = 747
        Me.CheckBoxRheumaticFever.Text = "RheumaticFever"
        Me.CheckBoxRheumaticFever.UseVisualStyleBackColor = True
        '
        'CheckBoxSyphilis
        '
        Me.CheckBoxSyphilis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSyphilis.AutoSize = True
        Me.CheckBoxSyphilis.Location = New System.Drawing.Point(150, 323)
        Me.CheckBoxSyphilis.Name = "CheckBoxSyphilis"
        Me.CheckBoxSyphilis.Size = New System.Drawing.Size(61, 17)
        Me.CheckBoxSyphilis.TabIndex = 748
        Me.CheckBoxSyphilis.Text = "Syphilis"
        Me.CheckBoxSyphilis.UseVisualStyleBackColor = True
        '
        'CheckBoxUndulantFever
        '
        Me.CheckBoxUndulantFever.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxUndulantFever.AutoSize = True
        Me.CheckBoxUndulantFever.Location = New System.Drawing.Point(150, 398)
        Me.CheckBoxUndulantFever.Name = "CheckBoxUndulantFever"
        Me.CheckBoxUndulantFever.Size = New System.Drawing.Size(99, 17)
        Me.CheckBoxUndulantFever.TabIndex = 749
        Me.CheckBoxUndulantFever.Text = "Undulant Fever"
        Me.CheckBoxUndulantFever.UseVisualStyleBackColor = True
        '
        'CheckBoxMumps
        '
        Me.CheckBoxMumps.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMumps.AutoSize = True
        Me.CheckBoxMumps.Location = New System.Drawing.Point(150, 423)
        Me.CheckBoxMumps.Name = "CheckBoxMumps"
        Me.CheckBoxMumps.Size = New System.Drawing.Size(104, 17)
        Me.CheckBoxMumps.TabIndex = 750
        Me.CheckBoxMumps.Text = "Measles/Mumps"
        Me.CheckBoxMumps.UseVisualStyleBackColor = True
        '
        'CheckBoxAbortion
        '
        Me.CheckBoxAbortion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAbortion.AutoSize = True
        Me.CheckBoxAbortion.Location = New System.Drawing.Point(312, 198)
        Me.CheckBoxAbortion.Name = "CheckBoxAbortion"
        Me.CheckBoxAbortion.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxAbortion.TabIndex = 751
        Me.CheckBoxAbortion.Text = "Abortion"
        Me.CheckBoxAbortion.UseVisualStyleBackColor = True
        '
        'CheckBoxRecentWeightLoss
        '
        Me.CheckBoxRecentWeightLoss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRecentWeightLoss.AutoSize = True
        Me.CheckBoxRecentWeightLoss.Location = New System.Drawing.Point(312, 223)
        Me.CheckBoxRecentWeightLoss.Name = "CheckBoxRecentWeightLoss"
        Me.CheckBoxRecentWeightLoss.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxRecentWeightLoss.TabIndex = 752
        Me.CheckBoxRecentWeightLoss.Text = "Recent weight loss"
        Me.CheckBoxRecentWeightLoss.UseVisualStyleBackColor = True
        '
        'CheckBoxPregnancy
        '
        Me.CheckBoxPregnancy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPregnancy.AutoSize = True
        Me.CheckBoxPregnancy.Location = New System.Drawing.Point(312, 248)
        Me.CheckBoxPregnancy.Name = "CheckBoxPregnancy"
        Me.CheckBoxPregnancy.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxPregnancy.TabIndex = 753
        Me.CheckBoxPregnancy.Text = "Pregnancy"
        Me.CheckBoxPregnancy.UseVisualStyleBackColor = True
        '
        'CheckBoxBreastfeedingMother
        '
        Me.CheckBoxBreastfeedingMother.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxBreastfeedingMother.AutoSize = True
        Me.CheckBoxBreastfeedingMother.Location = New System.Drawing.Point(312, 273)
        Me.CheckBoxBreastfeedingMother.Name = "CheckBoxBreastfeedingMother"
        Me.CheckBoxBreastfeedingMother.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxBreastfeedingMother.TabIndex = 754
        Me.CheckBoxBreastfeedingMother.Text = "Breast feeding Mother"
        Me.CheckBoxBreastfeedingMother.UseVisualStyleBackColor = True
        '
        'CheckBoxMenstruating
        '
        Me.CheckBoxMenstruating.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMenstruating.AutoSize = True
        Me.CheckBoxMenstruating.Location = New System.Drawing.Point(312, 298)
        Me.CheckBoxMenstruating.Name = "CheckBoxMenstruating"
        Me.CheckBoxMenstruating.Size = New System.Drawing.Size(87, 17)
        Me.CheckBoxMenstruating.TabIndex = 755
        Me.CheckBoxMenstruating.Text = "Menstruating"
        Me.CheckBoxMenstruating.UseVisualStyleBackColor = True
        '
        'CheckBoxMajorOT6Months
        '
        Me.CheckBoxMajorOT6Months.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMajorOT6Months.AutoSize = True
        Me.CheckBoxMajorOT6Months.Location = New System.Drawing.Point(312, 323)
        Me.CheckBoxMajorOT6Months.Name = "CheckBoxMajorOT6Months"
        Me.CheckBoxMajorOT6Months.Size = New System.Drawing.Size(175, 17)
        Me.CheckBoxMajorOT6Months.TabIndex = 756
        Me.CheckBoxMajorOT6Months.Text = "Major operation within 6 months"
        Me.CheckBoxMajorOT6Months.UseVisualStyleBackColor = True
        '
        'CheckBoxBloodBornDiseases
        '
        Me.CheckBoxBloodBornDiseases.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxBloodBornDiseases.AutoSize = True
        Me.CheckBoxBloodBornDiseases.Location = New System.Drawing.Point(150, 373)
        Me.CheckBoxBloodBornDiseases.Name = "CheckBoxBloodBornDiseases"
        Me.CheckBoxBloodBornDiseases.Size = New System.Drawing.Size(127, 17)
        Me.CheckBoxBloodBornDiseases.TabIndex = 757
        Me.CheckBoxBloodBornDiseases.Text = "Blood-borne diseases"
        Me.CheckBoxBloodBornDiseases.UseVisualStyleBackColor = True
        '
        'CheckBoxBloodDysentery
        '
        Me.CheckBoxBloodDysentery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxBloodDysentery.AutoSize = True
        Me.CheckBoxBloodDysentery.Location = New System.Drawing.Point(150, 348)
        Me.CheckBoxBloodDysentery.Name = "CheckBoxBloodDysentery"
        Me.CheckBoxBloodDysentery.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxBloodDysentery.TabIndex = 758
        Me.CheckBoxBloodDysentery.Text = "Blood Dysentery"
        Me.CheckBoxBloodDysentery.UseVisualStyleBackColor = True
        '
        'CheckBoxToothExtraction4Weeks
        '
        Me.CheckBoxToothExtraction4Weeks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxToothExtraction4Weeks.AutoSize = True
        Me.CheckBoxToothExtraction4Weeks.Location = New System.Drawing.Point(312, 345)
        Me.CheckBoxToothExtraction4Weeks.Name = "CheckBoxToothExtraction4Weeks"
        Me.CheckBoxToothExtraction4Weeks.Size = New System.Drawing.Size(176, 17)
        Me.CheckBoxToothExtraction4Weeks.TabIndex = 759
        Me.CheckBoxToothExtraction4Weeks.Text = "Tooth extraction within 4 weeks"
        Me.CheckBoxToothExtraction4Weeks.UseVisualStyleBackColor = True
        '
        'CheckBoxVaccination4Weeks
        '
        Me.CheckBoxVaccination4Weeks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxVaccination4Weeks.AutoSize = True
        Me.CheckBoxVaccination4Weeks.Location = New System.Drawing.Point(312, 370)
        Me.CheckBoxVaccination4Weeks.Name = "CheckBoxVaccination4Weeks"
        Me.CheckBoxVaccination4Weeks.Size = New System.Drawing.Size(155, 17)
        Me.CheckBoxVaccination4Weeks.TabIndex = 760
        Me.CheckBoxVaccination4Weeks.Text = "Vaccination within 4 weeks"
        Me.CheckBoxVaccination4Weeks.UseVisualStyleBackColor = True
        '
        'CheckBoxReceivedBlood
        '
        Me.CheckBoxReceivedBlood.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxReceivedBlood.AutoSize = True
        Me.CheckBoxReceivedBlood.Location = New System.Drawing.Point(312, 395)
        Me.CheckBoxReceivedBlood.Name = "CheckBoxReceivedBlood"
        Me.CheckBoxReceivedBlood.Size = New System.Drawing.Size(203, 17)
        Me.CheckBoxReceivedBlood.TabIndex = 761
        Me.CheckBoxReceivedBlood.Text = "Received blood or blood components"
        Me.CheckBoxReceivedBlood.UseVisualStyleBackColor = True
        '
        'CheckBoxIngestionAspirin1Week
        '
        Me.CheckBoxIngestionAspirin1Week.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIngestionAspirin1Week.AutoSize = True
        Me.CheckBoxIngestionAspirin1Week.Location = New System.Drawing.Point(312, 420)
        Me.CheckBoxIngestionAspirin1Week.Name = "CheckBoxIngestionAspirin1Week"
        Me.CheckBoxIngestionAspirin1Week.Size = New System.Drawing.Size(182, 17)
        Me.CheckBoxIngestionAspirin1Week.TabIndex = 762
        Me.CheckBoxIngestionAspirin1Week.Text = "Ingestion of aspirin within 1 week"
        Me.CheckBoxIngestionAspirin1Week.UseVisualStyleBackColor = True
        '
        'CheckBoxDrugAddict
        '
        Me.CheckBoxDrugAddict.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDrugAddict.AutoSize = True
        Me.CheckBoxDrugAddict.Location = New System.Drawing.Point(312, 445)
        Me.CheckBoxDrugAddict.Name = "CheckBoxDrugAddict"
        Me.CheckBoxDrugAddict.Size = New System.Drawing.Size(82, 17)
        Me.CheckBoxDrugAddict.TabIndex = 763
        Me.CheckBoxDrugAddict.Text = "Drug Addict"
        Me.CheckBoxDrugAddict.UseVisualStyleBackColor = True
        '
        'CheckBoxIntoxicantsOrDrugs
        '
        Me.CheckBoxIntoxicantsOrDrugs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIntoxicantsOrDrugs.AutoSize = True
        Me.CheckBoxIntoxicantsOrDrugs.Location = New System.Drawing.Point(517, 198)
        Me.CheckBoxIntoxicantsOrDrugs.Name = "CheckBoxIntoxicantsOrDrugs"
        Me.CheckBoxIntoxicantsOrDrugs.Size = New System.Drawing.Size(192, 17)
        Me.CheckBoxIntoxicantsOrDrugs.TabIndex = 764
        Me.CheckBoxIntoxicantsOrDrugs.Text = "Have taken any intoxicants / drugs"
        Me.CheckBoxIntoxicantsOrDrugs.UseVisualStyleBackColor = True
        '
        'CheckBoxTraveledAbroad
        '
        Me.CheckBoxTraveledAbroad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTraveledAbroad.AutoSize = True
        Me.CheckBoxTraveledAbroad.Location = New System.Drawing.Point(517, 223)
        Me.CheckBoxTraveledAbroad.Name = "CheckBoxTraveledAbroad"
        Me.CheckBoxTraveledAbroad.Size = New System.Drawing.Size(105, 17)
        Me.CheckBoxTraveledAbroad.TabIndex = 765
        Me.CheckBoxTraveledAbroad.Text = "Traveled Abroad"
        Me.CheckBoxTraveledAbroad.UseVisualStyleBackColor = True
        '
        'CheckBoxMedicineTaken
        '
        Me.CheckBoxMedicineTaken.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMedicineTaken.AutoSize = True
        Me.CheckBoxMedicineTaken.Location = New System.Drawing.Point(517, 248)
        Me.CheckBoxMedicineTaken.Name = "CheckBoxMedicineTaken"
        Me.CheckBoxMedicineTaken.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxMedicineTaken.TabIndex = 766
        Me.CheckBoxMedicineTaken.Text = "Take any medicine"
        Me.CheckBoxMedicineTaken.UseVisualStyleBackColor = True
        '
        'CheckBoxWillingToDonateBlood
        '
        Me.CheckBoxWillingToDonateBlood.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxWillingToDonateBlood.AutoSize = True
        Me.CheckBoxWillingToDonateBlood.Location = New System.Drawing.Point(517, 273)
        Me.CheckBoxWillingToDonateBlood.Name = "CheckBoxWillingToDonateBlood"
        Me.CheckBoxWillingToDonateBlood.Size = New System.Drawing.Size(176, 17)
        Me.CheckBoxWillingToDonateBlood.TabIndex = 767
        Me.CheckBoxWillingToDonateBlood.Text = "Willing to donate blood regularly"
        Me.CheckBoxWillingToDonateBlood.UseVisualStyleBackColor = True
        '
        'CheckBoxFeelingWell
        '
        Me.CheckBoxFeelingWell.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxFeelingWell.AutoSize = True
        Me.CheckBoxFeelingWell.Location = New System.Drawing.Point(517, 298)
        Me.CheckBoxFeelingWell.Name = "CheckBoxFeelingWell"
        Me.CheckBoxFeelingWell.Size = New System.Drawing.Size(141, 17)
        Me.CheckBoxFeelingWell.TabIndex = 768
        Me.CheckBoxFeelingWell.Text = "Now you are feeling well"
        Me.CheckBoxFeelingWell.UseVisualStyleBackColor = True
        '
        'CheckBoxReceivedFood
        '
        Me.CheckBoxReceivedFood.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxReceivedFood.AutoSize = True
        Me.CheckBoxReceivedFood.Location = New System.Drawing.Point(517, 323)
        Me.CheckBoxReceivedFood.Name = "CheckBoxReceivedFood"
        Me.CheckBoxReceivedFood.Size = New System.Drawing.Size(99, 17)
        Me.CheckBoxReceivedFood.TabIndex = 769
        Me.CheckBoxReceivedFood.Text = "Received Food"
        Me.CheckBoxReceivedFood.UseVisualStyleBackColor = True
        '
        'CheckBoxAcupuncture
        '
        Me.CheckBoxAcupuncture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAcupuncture.AutoSize = True
        Me.CheckBoxAcupuncture.Location = New System.Drawing.Point(517, 346)
        Me.CheckBoxAcupuncture.Name = "CheckBoxAcupuncture"
        Me.CheckBoxAcupuncture.Size = New System.Drawing.Size(158, 17)
        Me.CheckBoxAcupuncture.TabIndex = 770
        Me.CheckBoxAcupuncture.Text = "Acupuncture / ear puncture"
        Me.CheckBoxAcupuncture.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(782, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 13)
        Me.Label8.TabIndex = 771
        Me.Label8.Text = "Physical Fitness:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(718, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 772
        Me.Label9.Text = "Hemoglobin"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(718, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 773
        Me.Label10.Text = "Weight"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(718, 324)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 774
        Me.Label11.Text = "BloodPressure"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(718, 349)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 775
        Me.Label12.Text = "Pulse"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(718, 374)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 776
        Me.Label15.Text = "BodyTemperature"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(376, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 13)
        Me.Label17.TabIndex = 778
        Me.Label17.Text = "Doctor Name"
        '
        'TextBoxHemoglobin
        '
        Me.TextBoxHemoglobin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxHemoglobin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHemoglobin.Location = New System.Drawing.Point(818, 270)
        Me.TextBoxHemoglobin.MaxLength = 10
        Me.TextBoxHemoglobin.Name = "TextBoxHemoglobin"
        Me.TextBoxHemoglobin.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxHemoglobin.TabIndex = 779
        '
        'TextBoxWeight
        '
        Me.TextBoxWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxWeight.Location = New System.Drawing.Point(818, 296)
        Me.TextBoxWeight.MaxLength = 10
        Me.TextBoxWeight.Name = "TextBoxWeight"
        Me.TextBoxWeight.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxWeight.TabIndex = 780
        '
        'TextBoxBloodPressure
        '
        Me.TextBoxBloodPressure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBloodPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBloodPressure.Location = New System.Drawing.Point(818, 322)
        Me.TextBoxBloodPressure.MaxLength = 10
        Me.TextBoxBloodPressure.Name = "TextBoxBloodPressure"
        Me.TextBoxBloodPressure.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxBloodPressure.TabIndex = 781
        '
        'TextBoxPulse
        '
        Me.TextBoxPulse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPulse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPulse.Location = New System.Drawing.Point(818, 348)
        Me.TextBoxPulse.MaxLength = 10
        Me.TextBoxPulse.Name = "TextBoxPulse"
        Me.TextBoxPulse.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxPulse.TabIndex = 782
        '
        'TextBoxBodyTemperature
        '
        Me.TextBoxBodyTemperature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBodyTemperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBodyTemperature.Location = New System.Drawing.Point(818, 374)
        Me.TextBoxBodyTemperature.MaxLength = 10
        Me.TextBoxBodyTemperature.Name = "TextBoxBodyTemperature"
        Me.TextBoxBodyTemperature.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxBodyTemperature.TabIndex = 783
        '
        'CheckBoxBloodAccepted
        '
        Me.CheckBoxBloodAccepted.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxBloodAccepted.AutoSize = True
        Me.CheckBoxBloodAccepted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxBloodAccepted.Location = New System.Drawing.Point(847, 445)
        Me.CheckBoxBloodAccepted.Name = "CheckBoxBloodAccepted"
        Me.CheckBoxBloodAccepted.Size = New System.Drawing.Size(112, 17)
        Me.CheckBoxBloodAccepted.TabIndex = 785
        Me.CheckBoxBloodAccepted.Text = "BloodAccepted"
        Me.CheckBoxBloodAccepted.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label18.Location = New System.Drawing.Point(-2, 169)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(980, 2)
        Me.Label18.TabIndex = 786
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(312, 179)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 787
        Me.Label16.Text = "At present"
        '
        'ButtonFormPrint
        '
        Me.ButtonFormPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFormPrint.Location = New System.Drawing.Point(759, 502)
        Me.ButtonFormPrint.Name = "ButtonFormPrint"
        Me.ButtonFormPrint.Size = New System.Drawing.Size(106, 24)
        Me.ButtonFormPrint.TabIndex = 788
        Me.ButtonFormPrint.Text = "&Form Print"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Member ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "MembershipOf"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 140
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PaymentFor"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cheque Amount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cheque Details"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle3.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'ButtonSearchAdmitUnder
        '
        Me.ButtonSearchAdmitUnder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSearchAdmitUnder.BackgroundImage = My.Resources.Resources.Search
        Me.ButtonSearchAdmitUnder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSearchAdmitUnder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSearchAdmitUnder.Location = New System.Drawing.Point(869, 140)
        Me.ButtonSearchAdmitUnder.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSearchAdmitUnder.Name = "ButtonSearchAdmitUnder"
        Me.ButtonSearchAdmitUnder.Size = New System.Drawing.Size(30, 24)
        Me.ButtonSearchAdmitUnder.TabIndex = 791
        Me.ButtonSearchAdmitUnder.UseVisualStyleBackColor = True
        '
        'TextBoxAdmitUnderCode
        '
        Me.TextBoxAdmitUnderCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAdmitUnderCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxAdmitUnderCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAdmitUnderCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAdmitUnderCode.Location = New System.Drawing.Point(901, 142)
        Me.TextBoxAdmitUnderCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAdmitUnderCode.Name = "TextBoxAdmitUnderCode"
        Me.TextBoxAdmitUnderCode.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxAdmitUnderCode.TabIndex = 790
        '
        'ComboBoxAdmitUnder
        '
        Me.ComboBoxAdmitUnder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAdmitUnder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxAdmitUnder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAdmitUnder.FormattingEnabled = True
        Me.ComboBoxAdmitUnder.Location = New System.Drawing.Point(449, 141)
        Me.ComboBoxAdmitUnder.Name = "ComboBoxAdmitUnder"
        Me.ComboBoxAdmitUnder.Size = New System.Drawing.Size(415, 21)
        Me.ComboBoxAdmitUnder.TabIndex = 789
        '
        'BloodCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 536)
        Me.Controls.Add(Me.ButtonSearchAdmitUnder)
        Me.Controls.Add(Me.TextBoxAdmitUnderCode)
        Me.Controls.Add(Me.ComboBoxAdmitUnder)
        Me.Controls.Add(Me.ButtonFormPrint)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CheckBoxBloodAccepted)
        Me.Controls.Add(Me.TextBoxBodyTemperature)
        Me.Controls.Add(Me.TextBoxPulse)
        Me.Controls.Add(Me.TextBoxBloodPressure)
        Me.Controls.Add(Me.TextBoxWeight)
        Me.Controls.Add(Me.TextBoxHemoglobin)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CheckBoxAcupuncture)
        Me.Controls.Add(Me.CheckBoxReceivedFood)
        Me.Controls.Add(Me.CheckBoxFeelingWell)
        Me.Controls.Add(Me.CheckBoxWillingToDonateBlood)
        Me.Controls.Add(Me.CheckBoxMedicineTaken)
        Me.Controls.Add(Me.CheckBoxTraveledAbroad)
        Me.Controls.Add(Me.CheckBoxIntoxicantsOrDrugs)
        Me.Controls.Add(Me.CheckBoxDrugAddict)
        Me.Controls.Add(Me.CheckBoxIngestionAspirin1Week)
        Me.Controls.Add(Me.CheckBoxReceivedBlood)
        Me.Controls.Add(Me.CheckBoxVaccination4Weeks)
        Me.Controls.Add(Me.CheckBoxToothExtraction4Weeks)
        Me.Controls.Add(Me.CheckBoxBloodDysentery)
        Me.Controls.Add(Me.CheckBoxBloodBornDiseases)
        Me.Controls.Add(Me.CheckBoxMajorOT6Months)
        Me.Controls.Add(Me.CheckBoxMenstruating)
        Me.Controls.Add(Me.CheckBoxBreastfeedingMother)
        Me.Controls.Add(Me.CheckBoxPregnancy)
        Me.Controls.Add(Me.CheckBoxRecentWeightLoss)
        Me.Controls.Add(Me.CheckBoxAbortion)
        Me.Controls.Add(Me.CheckBoxMumps)
        Me.Controls.Add(Me.CheckBoxUndulantFever)
        Me.Controls.Add(Me.CheckBoxSyphilis)
        Me.Controls.Add(Me.CheckBoxRheumaticFever)
        Me.Controls.Add(Me.CheckBoxTyphoid)
        Me.Controls.Add(Me.CheckBoxPepticUlcer)
        Me.Controls.Add(Me.CheckBoxCancer)
        Me.Controls.Add(Me.CheckBoxPiles)
        Me.Controls.Add(Me.CheckBoxTB)
        Me.Controls.Add(Me.CheckBoxKidneyDisease)
        Me.Controls.Add(Me.CheckBoxHypertension)
        Me.Controls.Add(Me.CheckBoxEczema)
        Me.Controls.Add(Me.CheckBoxAsthma)
        Me.Controls.Add(Me.CheckBoxVeneralDisease)
        Me.Controls.Add(Me.CheckBoxDiabetes)
        Me.Controls.Add(Me.CheckBoxHeartDisease)
        Me.Controls.Add(Me.CheckBoxEpilepsy)
        Me.Controls.Add(Me.CheckBoxMalaria)
        Me.Controls.Add(Me.CheckBoxHepatitis)
        Me.Controls.Add(Me.DateTimePickerExpireTime)
        Me.Controls.Add(Me.DateTimePickerExpireDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxDonorBloodGroup)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CheckBoxMalarialReactive)
        Me.Controls.Add(Me.CheckBoxVDRLReactvie)
        Me.Controls.Add(Me.CheckBoxHIVReactive)
        Me.Controls.Add(Me.CheckBoxHCVReactive)
        Me.Controls.Add(Me.CheckBoxHBsAgReactive)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.LabelDonorName)
        Me.Controls.Add(Me.TextBoxDonorID)
        Me.Controls.Add(Me.DateTimePickerCollectionTime)
        Me.Controls.Add(Me.DateTimePickerCollectionDate)
        Me.Controls.Add(Me.TextBoxDonateTo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.ButtonPrintDonationReceipt)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "BloodCollection"
        Me.Text = "Blood Collection"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
