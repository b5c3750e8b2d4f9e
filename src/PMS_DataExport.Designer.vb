Partial Class PMS_DataExport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(PMS_DataExport))
        DTPTo = New DateTimePicker()
        Label2 = New Label()
        DTPFrom = New DateTimePicker()
        Label1 = New Label()
        GroupBoxSearch = New GroupBox()
        TextBoxSearchValue = New TextBox()
        DataGridView1 = New DataGridView()
        TrackNumber = New DataGridViewTextBoxColumn()
        PatientId = New DataGridViewTextBoxColumn()
        HealthCardNo = New DataGridViewTextBoxColumn()
        PatientName = New DataGridViewTextBoxColumn()
        TestCode = New DataGridViewTextBoxColumn()
        TestName = New DataGridViewTextBoxColumn()
        EntryOn = New DataGridViewTextBoxColumn()
        ReferredBy = New DataGridViewTextBoxColumn()
        DoctorName = New DataGridViewTextBoxColumn()
        PatientAge = New DataGridViewTextBoxColumn()
        PatientSex = New DataGridViewTextBoxColumn()
        Amount = New DataGridViewTextBoxColumn()
        Button1 = New Button()
        TextBoxFile1 = New TextBox()
        ButtonFile1 = New Button()
        ButtonFile2 = New Button()
        TextBoxFile2 = New TextBox()
        TextBoxFile1Col1 = New TextBox()
        Label3 = New Label()
        Label12 = New Label()
        Label10 = New Label()
        Label8 = New Label()
        Label6 = New Label()
        Label4 = New Label()
        TextBoxFile1Col10 = New TextBox()
        TextBoxFile1Col8 = New TextBox()
        TextBoxFile1Col6 = New TextBox()
        TextBoxFile1Col4 = New TextBox()
        TextBoxFile1Col2 = New TextBox()
        Label11 = New Label()
        Label9 = New Label()
        Label7 = New Label()
        Label5 = New Label()
        TextBoxFile1Col9 = New TextBox()
        TextBoxFile1Col7 = New TextBox()
        TextBoxFile1Col5 = New TextBox()
        TextBoxFile1Col3 = New TextBox()
        TextBoxFile2Col7 = New TextBox()
        TextBoxFile2Col5 = New TextBox()
        TextBoxFile2Col9 = New TextBox()
        TextBoxFile2Col3 = New TextBox()
        TextBoxFile2Col1 = New TextBox()
        Label13 = New Label()
        Label14 = New Label()
        Label15 = New Label()
        Label16 = New Label()
        Label17 = New Label()
        TextBoxFile2Col2 = New TextBox()
        TextBoxFile2Col4 = New TextBox()
        TextBoxFile2Col6 = New TextBox()
        TextBoxFile2Col8 = New TextBox()
        TextBoxFile2Col10 = New TextBox()
        Label18 = New Label()
        Label19 = New Label()
        Label20 = New Label()
        Label21 = New Label()
        Label22 = New Label()
        Label24 = New Label()
        Label25 = New Label()
        CheckBoxFile1CRLF = New CheckBox()
        CheckBoxFile1STX = New CheckBox()
        TextBoxFile1STX = New TextBox()
        CheckBoxFile1CheckSum = New CheckBox()
        ComboBoxCheckSum1Format = New ComboBox()
        TextBoxFile2STX = New TextBox()
        CheckBoxFile2CRLF = New CheckBox()
        CheckBoxFile2CheckSum = New CheckBox()
        CheckBoxFile2STX = New CheckBox()
        ComboBoxCheckSum2Format = New ComboBox()
        Label47 = New Label()
        TextBoxFile1Res1 = New TextBox()
        Label48 = New Label()
        TextBoxFile2Res1 = New TextBox()
        Label49 = New Label()
        ButtonSave = New Button()
        SaveFileDialogExport = New SaveFileDialog()
        DateTimePickerTimeTo = New DateTimePicker()
        DateTimePickerTimeFrom = New DateTimePicker()
        DataGridView2 = New DataGridView()
        Test_Code = New DataGridViewTextBoxColumn()
        TEST_MACHINE_1_EN = New DataGridViewCheckBoxColumn()
        TEST_TITLE = New DataGridViewTextBoxColumn()
        Label53 = New Label()
        TextBoxNoofselectedTests = New TextBox()
        GroupBoxSetUp = New GroupBox()
        ButtonDeleteRecord = New Button()
        LabelNumberofTests = New Label()
        TextBoxHealthCard = New TextBox()
        TextBoxTrackNumber = New TextBox()
        Label23 = New Label()
        Label52 = New Label()
        TextBoxPatientID = New TextBox()
        TextBoxPatientName = New TextBox()
        Label55 = New Label()
        Label56 = New Label()
        DataGridView3 = New DataGridView()
        Test_Code_DGV3 = New DataGridViewTextBoxColumn()
        TEST_MACHINE_1_EN_DGV3 = New DataGridViewCheckBoxColumn()
        Test_Title_DGV3 = New DataGridViewTextBoxColumn()
        ButtonAddTrack = New Button()
        Label26 = New Label()
        GroupBox1 = New GroupBox()
        ButtonShow = New Button()
        LabelSetupHide = New Label()
        ButtonExportWithDetails = New Button()
        CheckBoxIndividualTest = New CheckBox()
        CheckBoxPatientDetails = New CheckBox()
        CheckBoxAutoExport = New CheckBox()
        Timer1 = New Timer(components)
        LabelFile = New Label()
        PictureBoxLogo = New PictureBox()
        TextBoxFile = New TextBox()
        Label27 = New Label()
        TextBoxPort = New TextBox()
        Label28 = New Label()
        TextBoxIP = New TextBox()
        ButtonSendImage = New Button()
        GroupBox2 = New GroupBox()
        PictureBoxDicom = New PictureBox()
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        GroupBoxSearch.SuspendLayout()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView2, ComponentModel.ISupportInitialize).BeginInit()
        GroupBoxSetUp.SuspendLayout()
        CType(DataGridView3, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        CType(PictureBoxLogo, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        CType(PictureBoxDicom, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' DTPTo
        ' 
        DTPTo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DTPTo.CustomFormat = "dd/MM/yyyy"
        DTPTo.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DTPTo.Format = DateTimePickerFormat.Custom
        DTPTo.Location = New Point(437, 34)
        DTPTo.Name = "DTPTo"
        DTPTo.Size = New Size(101, 22)
        DTPTo.TabIndex = 7
        ' 
        ' Label2
        ' 
        Label2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label2.AutoSize = True
        Label2.BackColor = SystemColors.Control
        Label2.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(365, 37)
        Label2.Name = "Label2"
        Label2.Size = New Size(57, 16)
        Label2.TabIndex = 6
        Label2.Text = "Date To"
        ' 
        ' DTPFrom
        ' 
        DTPFrom.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DTPFrom.CustomFormat = "dd/MM/yyyy"
        DTPFrom.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DTPFrom.Format = DateTimePickerFormat.Custom
        DTPFrom.Location = New Point(437, 9)
        DTPFrom.Name = "DTPFrom"
        DTPFrom.Size = New Size(101, 22)
        DTPFrom.TabIndex = 5
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label1.AutoSize = True
        Label1.BackColor = SystemColors.Control
        Label1.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(365, 12)
        Label1.Name = "Label1"
        Label1.Size = New Size(71, 16)
        Label1.TabIndex = 4
        Label1.Text = "Date From"
        ' 
        ' GroupBoxSearch
        ' 
        GroupBoxSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        GroupBoxSearch.Controls.Add(TextBoxSearchValue)
        GroupBoxSearch.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupBoxSearch.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        GroupBoxSearch.Location = New Point(783, 8)
        GroupBoxSearch.Name = "GroupBoxSearch"
        GroupBoxSearch.Size = New Size(177, 43)
        GroupBoxSearch.TabIndex = 250
        GroupBoxSearch.TabStop = False
        GroupBoxSearch.Text = "Search"
        ' 
        ' TextBoxSearchValue
        ' 
        TextBoxSearchValue.BackColor = Color.AliceBlue
        TextBoxSearchValue.BorderStyle = BorderStyle.FixedSingle
        TextBoxSearchValue.Font = New Font("Microsoft Sans Serif", 11F)
        TextBoxSearchValue.ForeColor = Color.Black
        TextBoxSearchValue.Location = New Point(7, 14)
        TextBoxSearchValue.Margin = New Padding(0)
        TextBoxSearchValue.Name = "TextBoxSearchValue"
        TextBoxSearchValue.Size = New Size(165, 24)
        TextBoxSearchValue.TabIndex = 15
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {TrackNumber, PatientId, HealthCardNo, PatientName, TestCode, TestName, EntryOn, ReferredBy, DoctorName, PatientAge, PatientSex, Amount})
        DataGridView1.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New Point(374, 66)
        DataGridView1.Margin = New Padding(4)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.Size = New Size(591, 201)
        DataGridView1.TabIndex = 251
        ' 
        ' TrackNumber
        ' 
        TrackNumber.HeaderText = "Track Number"
        TrackNumber.Name = "TrackNumber"
        ' 
        ' PatientId
        ' 
        PatientId.HeaderText = "PatientID"
        PatientId.Name = "PatientId"
        ' 
        ' HealthCardNo
        ' 
        HealthCardNo.HeaderText = "HealthCard No"
        HealthCardNo.Name = "HealthCardNo"
        ' 
        ' PatientName
        ' 
        PatientName.HeaderText = "Patient Name"
        PatientName.Name = "PatientName"
        PatientName.Width = 200
        ' 
        ' TestCode
        ' 
        TestCode.HeaderText = "Test Code"
        TestCode.Name = "TestCode"
        TestCode.ReadOnly = True
        ' 
        ' TestName
        ' 
        TestName.HeaderText = "TestName"
        TestName.Name = "TestName"
        TestName.ReadOnly = True
        TestName.Width = 400
        ' 
        ' EntryOn
        ' 
        EntryOn.HeaderText = "EntryOn"
        EntryOn.Name = "EntryOn"
        ' 
        ' ReferredBy
        ' 
        ReferredBy.HeaderText = "Referred By"
        ReferredBy.Name = "ReferredBy"
        ' 
        ' DoctorName
        ' 
        DoctorName.HeaderText = "DoctorName"
        DoctorName.Name = "DoctorName"
        ' 
        ' PatientAge
        ' 
        PatientAge.HeaderText = "Patient Age"
        PatientAge.Name = "PatientAge"
        ' 
        ' PatientSex
        ' 
        PatientSex.HeaderText = "PatientSex"
        PatientSex.Name = "PatientSex"
        ' 
        ' Amount
        ' 
        Amount.HeaderText = "Amount"
        Amount.Name = "Amount"
        ' 
        ' Button1
        ' 
        Button1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Button1.Location = New Point(857, 454)
        Button1.Name = "Button1"
        Button1.Size = New Size(103, 30)
        Button1.TabIndex = 252
        Button1.Text = "Export Data"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' TextBoxFile1
        ' 
        TextBoxFile1.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1.Enabled = False
        TextBoxFile1.Location = New Point(80, 20)
        TextBoxFile1.Name = "TextBoxFile1"
        TextBoxFile1.Size = New Size(274, 20)
        TextBoxFile1.TabIndex = 253
        ' 
        ' ButtonFile1
        ' 
        ButtonFile1.Location = New Point(8, 19)
        ButtonFile1.Name = "ButtonFile1"
        ButtonFile1.Size = New Size(63, 23)
        ButtonFile1.TabIndex = 255
        ButtonFile1.Text = "File 1"
        ButtonFile1.UseVisualStyleBackColor = True
        ' 
        ' ButtonFile2
        ' 
        ButtonFile2.Location = New Point(8, 137)
        ButtonFile2.Name = "ButtonFile2"
        ButtonFile2.Size = New Size(63, 23)
        ButtonFile2.TabIndex = 257
        ButtonFile2.Text = "File 2"
        ButtonFile2.UseVisualStyleBackColor = True
        ' 
        ' TextBoxFile2
        ' 
        TextBoxFile2.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2.Enabled = False
        TextBoxFile2.Location = New Point(80, 138)
        TextBoxFile2.Name = "TextBoxFile2"
        TextBoxFile2.Size = New Size(274, 20)
        TextBoxFile2.TabIndex = 256
        ' 
        ' TextBoxFile1Col1
        ' 
        TextBoxFile1Col1.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col1.Location = New Point(13, 65)
        TextBoxFile1Col1.Name = "TextBoxFile1Col1"
        TextBoxFile1Col1.Size = New Size(28, 20)
        TextBoxFile1Col1.TabIndex = 258
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(13, 49)
        Label3.Name = "Label3"
        Label3.Size = New Size(28, 13)
        Label3.TabIndex = 259
        Label3.Text = "Col1"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(317, 49)
        Label12.Name = "Label12"
        Label12.Size = New Size(34, 13)
        Label12.TabIndex = 261
        Label12.Text = "Col10"
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(251, 49)
        Label10.Name = "Label10"
        Label10.Size = New Size(28, 13)
        Label10.TabIndex = 261
        Label10.Text = "Col8"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(183, 49)
        Label8.Name = "Label8"
        Label8.Size = New Size(28, 13)
        Label8.TabIndex = 261
        Label8.Text = "Col6"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(115, 49)
        Label6.Name = "Label6"
        Label6.Size = New Size(28, 13)
        Label6.TabIndex = 261
        Label6.Text = "Col4"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(47, 49)
        Label4.Name = "Label4"
        Label4.Size = New Size(28, 13)
        Label4.TabIndex = 261
        Label4.Text = "Col2"
        ' 
        ' TextBoxFile1Col10
        ' 
        TextBoxFile1Col10.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col10.Location = New Point(319, 65)
        TextBoxFile1Col10.Name = "TextBoxFile1Col10"
        TextBoxFile1Col10.Size = New Size(28, 20)
        TextBoxFile1Col10.TabIndex = 260
        ' 
        ' TextBoxFile1Col8
        ' 
        TextBoxFile1Col8.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col8.Location = New Point(251, 65)
        TextBoxFile1Col8.Name = "TextBoxFile1Col8"
        TextBoxFile1Col8.Size = New Size(28, 20)
        TextBoxFile1Col8.TabIndex = 260
        ' 
        ' TextBoxFile1Col6
        ' 
        TextBoxFile1Col6.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col6.Location = New Point(183, 65)
        TextBoxFile1Col6.Name = "TextBoxFile1Col6"
        TextBoxFile1Col6.Size = New Size(28, 20)
        TextBoxFile1Col6.TabIndex = 260
        ' 
        ' TextBoxFile1Col4
        ' 
        TextBoxFile1Col4.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col4.Location = New Point(115, 65)
        TextBoxFile1Col4.Name = "TextBoxFile1Col4"
        TextBoxFile1Col4.Size = New Size(28, 20)
        TextBoxFile1Col4.TabIndex = 260
        ' 
        ' TextBoxFile1Col2
        ' 
        TextBoxFile1Col2.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col2.Location = New Point(47, 65)
        TextBoxFile1Col2.Name = "TextBoxFile1Col2"
        TextBoxFile1Col2.Size = New Size(28, 20)
        TextBoxFile1Col2.TabIndex = 260
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(285, 49)
        Label11.Name = "Label11"
        Label11.Size = New Size(28, 13)
        Label11.TabIndex = 259
        Label11.Text = "Col9"
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(217, 49)
        Label9.Name = "Label9"
        Label9.Size = New Size(28, 13)
        Label9.TabIndex = 259
        Label9.Text = "Col7"
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(149, 49)
        Label7.Name = "Label7"
        Label7.Size = New Size(28, 13)
        Label7.TabIndex = 259
        Label7.Text = "Col5"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(81, 49)
        Label5.Name = "Label5"
        Label5.Size = New Size(28, 13)
        Label5.TabIndex = 259
        Label5.Text = "Col3"
        ' 
        ' TextBoxFile1Col9
        ' 
        TextBoxFile1Col9.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col9.Location = New Point(285, 65)
        TextBoxFile1Col9.Name = "TextBoxFile1Col9"
        TextBoxFile1Col9.Size = New Size(28, 20)
        TextBoxFile1Col9.TabIndex = 258
        ' 
        ' TextBoxFile1Col7
        ' 
        TextBoxFile1Col7.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col7.Location = New Point(217, 65)
        TextBoxFile1Col7.Name = "TextBoxFile1Col7"
        TextBoxFile1Col7.Size = New Size(28, 20)
        TextBoxFile1Col7.TabIndex = 258
        ' 
        ' TextBoxFile1Col5
        ' 
        TextBoxFile1Col5.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col5.Location = New Point(149, 65)
        TextBoxFile1Col5.Name = "TextBoxFile1Col5"
        TextBoxFile1Col5.Size = New Size(28, 20)
        TextBoxFile1Col5.TabIndex = 258
        ' 
        ' TextBoxFile1Col3
        ' 
        TextBoxFile1Col3.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Col3.Location = New Point(81, 65)
        TextBoxFile1Col3.Name = "TextBoxFile1Col3"
        TextBoxFile1Col3.Size = New Size(28, 20)
        TextBoxFile1Col3.TabIndex = 258
        ' 
        ' TextBoxFile2Col7
        ' 
        TextBoxFile2Col7.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col7.Location = New Point(218, 183)
        TextBoxFile2Col7.Name = "TextBoxFile2Col7"
        TextBoxFile2Col7.Size = New Size(28, 20)
        TextBoxFile2Col7.TabIndex = 258
        ' 
        ' TextBoxFile2Col5
        ' 
        TextBoxFile2Col5.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col5.Location = New Point(150, 183)
        TextBoxFile2Col5.Name = "TextBoxFile2Col5"
        TextBoxFile2Col5.Size = New Size(28, 20)
        TextBoxFile2Col5.TabIndex = 258
        ' 
        ' TextBoxFile2Col9
        ' 
        TextBoxFile2Col9.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col9.Location = New Point(286, 183)
        TextBoxFile2Col9.Name = "TextBoxFile2Col9"
        TextBoxFile2Col9.Size = New Size(28, 20)
        TextBoxFile2Col9.TabIndex = 258
        ' 
        ' TextBoxFile2Col3
        ' 
        TextBoxFile2Col3.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col3.Location = New Point(82, 183)
        TextBoxFile2Col3.Name = "TextBoxFile2Col3"
        TextBoxFile2Col3.Size = New Size(28, 20)
        TextBoxFile2Col3.TabIndex = 258
        ' 
        ' TextBoxFile2Col1
        ' 
        TextBoxFile2Col1.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col1.Location = New Point(14, 183)
        TextBoxFile2Col1.Name = "TextBoxFile2Col1"
        TextBoxFile2Col1.Size = New Size(28, 20)
        TextBoxFile2Col1.TabIndex = 258
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Location = New Point(82, 167)
        Label13.Name = "Label13"
        Label13.Size = New Size(28, 13)
        Label13.TabIndex = 259
        Label13.Text = "Col3"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(14, 167)
        Label14.Name = "Label14"
        Label14.Size = New Size(28, 13)
        Label14.TabIndex = 259
        Label14.Text = "Col1"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(150, 167)
        Label15.Name = "Label15"
        Label15.Size = New Size(28, 13)
        Label15.TabIndex = 259
        Label15.Text = "Col5"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(218, 167)
        Label16.Name = "Label16"
        Label16.Size = New Size(28, 13)
        Label16.TabIndex = 259
        Label16.Text = "Col7"
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(286, 167)
        Label17.Name = "Label17"
        Label17.Size = New Size(28, 13)
        Label17.TabIndex = 259
        Label17.Text = "Col9"
        ' 
        ' TextBoxFile2Col2
        ' 
        TextBoxFile2Col2.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col2.Location = New Point(48, 183)
        TextBoxFile2Col2.Name = "TextBoxFile2Col2"
        TextBoxFile2Col2.Size = New Size(28, 20)
        TextBoxFile2Col2.TabIndex = 260
        ' 
        ' TextBoxFile2Col4
        ' 
        TextBoxFile2Col4.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col4.Location = New Point(116, 183)
        TextBoxFile2Col4.Name = "TextBoxFile2Col4"
        TextBoxFile2Col4.Size = New Size(28, 20)
        TextBoxFile2Col4.TabIndex = 260
        ' 
        ' TextBoxFile2Col6
        ' 
        TextBoxFile2Col6.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col6.Location = New Point(184, 183)
        TextBoxFile2Col6.Name = "TextBoxFile2Col6"
        TextBoxFile2Col6.Size = New Size(28, 20)
        TextBoxFile2Col6.TabIndex = 260
        ' 
        ' TextBoxFile2Col8
        ' 
        TextBoxFile2Col8.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col8.Location = New Point(252, 183)
        TextBoxFile2Col8.Name = "TextBoxFile2Col8"
        TextBoxFile2Col8.Size = New Size(28, 20)
        TextBoxFile2Col8.TabIndex = 260
        ' 
        ' TextBoxFile2Col10
        ' 
        TextBoxFile2Col10.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Col10.Location = New Point(320, 183)
        TextBoxFile2Col10.Name = "TextBoxFile2Col10"
        TextBoxFile2Col10.Size = New Size(28, 20)
        TextBoxFile2Col10.TabIndex = 260
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(48, 167)
        Label18.Name = "Label18"
        Label18.Size = New Size(28, 13)
        Label18.TabIndex = 261
        Label18.Text = "Col2"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(116, 167)
        Label19.Name = "Label19"
        Label19.Size = New Size(28, 13)
        Label19.TabIndex = 261
        Label19.Text = "Col4"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(184, 167)
        Label20.Name = "Label20"
        Label20.Size = New Size(28, 13)
        Label20.TabIndex = 261
        Label20.Text = "Col6"
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(252, 167)
        Label21.Name = "Label21"
        Label21.Size = New Size(28, 13)
        Label21.TabIndex = 261
        Label21.Text = "Col8"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(318, 167)
        Label22.Name = "Label22"
        Label22.Size = New Size(34, 13)
        Label22.TabIndex = 261
        Label22.Text = "Col10"
        ' 
        ' Label24
        ' 
        Label24.BorderStyle = BorderStyle.Fixed3D
        Label24.Location = New Point(0, 124)
        Label24.Name = "Label24"
        Label24.Size = New Size(375, 2)
        Label24.TabIndex = 263
        ' 
        ' Label25
        ' 
        Label25.BorderStyle = BorderStyle.Fixed3D
        Label25.Location = New Point(0, 239)
        Label25.Name = "Label25"
        Label25.Size = New Size(375, 2)
        Label25.TabIndex = 264
        ' 
        ' CheckBoxFile1CRLF
        ' 
        CheckBoxFile1CRLF.AutoSize = True
        CheckBoxFile1CRLF.Location = New Point(98, 96)
        CheckBoxFile1CRLF.Name = "CheckBoxFile1CRLF"
        CheckBoxFile1CRLF.Size = New Size(46, 17)
        CheckBoxFile1CRLF.TabIndex = 265
        CheckBoxFile1CRLF.Text = "Line"
        CheckBoxFile1CRLF.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxFile1STX
        ' 
        CheckBoxFile1STX.AutoSize = True
        CheckBoxFile1STX.Location = New Point(14, 96)
        CheckBoxFile1STX.Name = "CheckBoxFile1STX"
        CheckBoxFile1STX.Size = New Size(47, 17)
        CheckBoxFile1STX.TabIndex = 266
        CheckBoxFile1STX.Text = "STX"
        CheckBoxFile1STX.UseVisualStyleBackColor = True
        ' 
        ' TextBoxFile1STX
        ' 
        TextBoxFile1STX.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1STX.Location = New Point(62, 94)
        TextBoxFile1STX.Name = "TextBoxFile1STX"
        TextBoxFile1STX.Size = New Size(28, 20)
        TextBoxFile1STX.TabIndex = 260
        ' 
        ' CheckBoxFile1CheckSum
        ' 
        CheckBoxFile1CheckSum.AutoSize = True
        CheckBoxFile1CheckSum.Location = New Point(145, 96)
        CheckBoxFile1CheckSum.Name = "CheckBoxFile1CheckSum"
        CheckBoxFile1CheckSum.Size = New Size(78, 17)
        CheckBoxFile1CheckSum.TabIndex = 265
        CheckBoxFile1CheckSum.Text = "CheckSum"
        CheckBoxFile1CheckSum.UseVisualStyleBackColor = True
        ' 
        ' ComboBoxCheckSum1Format
        ' 
        ComboBoxCheckSum1Format.FormattingEnabled = True
        ComboBoxCheckSum1Format.Items.AddRange(New Object() {"HEXADECIMAL", "ASCII"})
        ComboBoxCheckSum1Format.Location = New Point(223, 94)
        ComboBoxCheckSum1Format.Name = "ComboBoxCheckSum1Format"
        ComboBoxCheckSum1Format.Size = New Size(59, 21)
        ComboBoxCheckSum1Format.TabIndex = 267
        ' 
        ' TextBoxFile2STX
        ' 
        TextBoxFile2STX.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2STX.Location = New Point(62, 210)
        TextBoxFile2STX.Name = "TextBoxFile2STX"
        TextBoxFile2STX.Size = New Size(28, 20)
        TextBoxFile2STX.TabIndex = 260
        ' 
        ' CheckBoxFile2CRLF
        ' 
        CheckBoxFile2CRLF.AutoSize = True
        CheckBoxFile2CRLF.Location = New Point(98, 212)
        CheckBoxFile2CRLF.Name = "CheckBoxFile2CRLF"
        CheckBoxFile2CRLF.Size = New Size(46, 17)
        CheckBoxFile2CRLF.TabIndex = 265
        CheckBoxFile2CRLF.Text = "Line"
        CheckBoxFile2CRLF.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxFile2CheckSum
        ' 
        CheckBoxFile2CheckSum.AutoSize = True
        CheckBoxFile2CheckSum.Location = New Point(145, 212)
        CheckBoxFile2CheckSum.Name = "CheckBoxFile2CheckSum"
        CheckBoxFile2CheckSum.Size = New Size(78, 17)
        CheckBoxFile2CheckSum.TabIndex = 265
        CheckBoxFile2CheckSum.Text = "CheckSum"
        CheckBoxFile2CheckSum.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxFile2STX
        ' 
        CheckBoxFile2STX.AutoSize = True
        CheckBoxFile2STX.Location = New Point(13, 212)
        CheckBoxFile2STX.Name = "CheckBoxFile2STX"
        CheckBoxFile2STX.Size = New Size(47, 17)
        CheckBoxFile2STX.TabIndex = 266
        CheckBoxFile2STX.Text = "STX"
        CheckBoxFile2STX.UseVisualStyleBackColor = True
        ' 
        ' ComboBoxCheckSum2Format
        ' 
        ComboBoxCheckSum2Format.FormattingEnabled = True
        ComboBoxCheckSum2Format.Items.AddRange(New Object() {"HEXADECIMAL", "ASCII", "DECIMAL"})
        ComboBoxCheckSum2Format.Location = New Point(223, 210)
        ComboBoxCheckSum2Format.Name = "ComboBoxCheckSum2Format"
        ComboBoxCheckSum2Format.Size = New Size(59, 21)
        ComboBoxCheckSum2Format.TabIndex = 267
        ' 
        ' Label47
        ' 
        Label47.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label47.BorderStyle = BorderStyle.Fixed3D
        Label47.Location = New Point(1, 324)
        Label47.Name = "Label47"
        Label47.Size = New Size(374, 2)
        Label47.TabIndex = 264
        ' 
        ' TextBoxFile1Res1
        ' 
        TextBoxFile1Res1.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile1Res1.Location = New Point(319, 94)
        TextBoxFile1Res1.Name = "TextBoxFile1Res1"
        TextBoxFile1Res1.Size = New Size(28, 20)
        TextBoxFile1Res1.TabIndex = 260
        ' 
        ' Label48
        ' 
        Label48.AutoSize = True
        Label48.Location = New Point(287, 98)
        Label48.Name = "Label48"
        Label48.Size = New Size(26, 13)
        Label48.TabIndex = 261
        Label48.Text = "Res"
        ' 
        ' TextBoxFile2Res1
        ' 
        TextBoxFile2Res1.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile2Res1.Location = New Point(320, 210)
        TextBoxFile2Res1.Name = "TextBoxFile2Res1"
        TextBoxFile2Res1.Size = New Size(28, 20)
        TextBoxFile2Res1.TabIndex = 260
        ' 
        ' Label49
        ' 
        Label49.AutoSize = True
        Label49.Location = New Point(288, 214)
        Label49.Name = "Label49"
        Label49.Size = New Size(26, 13)
        Label49.TabIndex = 261
        Label49.Text = "Res"
        ' 
        ' ButtonSave
        ' 
        ButtonSave.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonSave.Location = New Point(283, 332)
        ButtonSave.Name = "ButtonSave"
        ButtonSave.Size = New Size(75, 36)
        ButtonSave.TabIndex = 268
        ButtonSave.Text = "Save Setup"
        ButtonSave.UseVisualStyleBackColor = True
        ' 
        ' DateTimePickerTimeTo
        ' 
        DateTimePickerTimeTo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        DateTimePickerTimeTo.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DateTimePickerTimeTo.Format = DateTimePickerFormat.Custom
        DateTimePickerTimeTo.Location = New Point(541, 34)
        DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        DateTimePickerTimeTo.ShowUpDown = True
        DateTimePickerTimeTo.Size = New Size(84, 22)
        DateTimePickerTimeTo.TabIndex = 271
        ' 
        ' DateTimePickerTimeFrom
        ' 
        DateTimePickerTimeFrom.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        DateTimePickerTimeFrom.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DateTimePickerTimeFrom.Format = DateTimePickerFormat.Custom
        DateTimePickerTimeFrom.Location = New Point(541, 9)
        DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        DateTimePickerTimeFrom.ShowUpDown = True
        DateTimePickerTimeFrom.Size = New Size(84, 22)
        DateTimePickerTimeFrom.TabIndex = 270
        ' 
        ' DataGridView2
        ' 
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AllowUserToDeleteRows = False
        DataGridView2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New DataGridViewColumn() {Test_Code, TEST_MACHINE_1_EN, TEST_TITLE})
        DataGridView2.Location = New Point(13, 249)
        DataGridView2.Name = "DataGridView2"
        DataGridView2.Size = New Size(341, 67)
        DataGridView2.TabIndex = 272
        ' 
        ' Test_Code
        ' 
        Test_Code.HeaderText = "Test Code"
        Test_Code.Name = "Test_Code"
        Test_Code.ReadOnly = True
        Test_Code.Resizable = DataGridViewTriState.True
        Test_Code.Width = 80
        ' 
        ' TEST_MACHINE_1_EN
        ' 
        TEST_MACHINE_1_EN.HeaderText = "Select"
        TEST_MACHINE_1_EN.Name = "TEST_MACHINE_1_EN"
        TEST_MACHINE_1_EN.SortMode = DataGridViewColumnSortMode.Automatic
        TEST_MACHINE_1_EN.Width = 40
        ' 
        ' TEST_TITLE
        ' 
        TEST_TITLE.HeaderText = "Test Title"
        TEST_TITLE.Name = "TEST_TITLE"
        TEST_TITLE.ReadOnly = True
        TEST_TITLE.Resizable = DataGridViewTriState.True
        TEST_TITLE.Width = 200
        ' 
        ' Label53
        ' 
        Label53.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label53.AutoSize = True
        Label53.Location = New Point(15, 346)
        Label53.Name = "Label53"
        Label53.Size = New Size(107, 13)
        Label53.TabIndex = 274
        Label53.Text = "No of Selected Tests"
        ' 
        ' TextBoxNoofselectedTests
        ' 
        TextBoxNoofselectedTests.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxNoofselectedTests.BorderStyle = BorderStyle.FixedSingle
        TextBoxNoofselectedTests.Enabled = False
        TextBoxNoofselectedTests.Location = New Point(131, 342)
        TextBoxNoofselectedTests.Name = "TextBoxNoofselectedTests"
        TextBoxNoofselectedTests.Size = New Size(42, 20)
        TextBoxNoofselectedTests.TabIndex = 273
        ' 
        ' GroupBoxSetUp
        ' 
        GroupBoxSetUp.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        GroupBoxSetUp.Controls.Add(ButtonFile1)
        GroupBoxSetUp.Controls.Add(Label53)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col7)
        GroupBoxSetUp.Controls.Add(TextBoxNoofselectedTests)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col5)
        GroupBoxSetUp.Controls.Add(DataGridView2)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col7)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col9)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col5)
        GroupBoxSetUp.Controls.Add(ButtonSave)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col3)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col9)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col1)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col3)
        GroupBoxSetUp.Controls.Add(ComboBoxCheckSum2Format)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col1)
        GroupBoxSetUp.Controls.Add(ComboBoxCheckSum1Format)
        GroupBoxSetUp.Controls.Add(Label5)
        GroupBoxSetUp.Controls.Add(Label13)
        GroupBoxSetUp.Controls.Add(Label47)
        GroupBoxSetUp.Controls.Add(Label3)
        GroupBoxSetUp.Controls.Add(CheckBoxFile2STX)
        GroupBoxSetUp.Controls.Add(Label14)
        GroupBoxSetUp.Controls.Add(Label7)
        GroupBoxSetUp.Controls.Add(Label15)
        GroupBoxSetUp.Controls.Add(CheckBoxFile2CheckSum)
        GroupBoxSetUp.Controls.Add(Label9)
        GroupBoxSetUp.Controls.Add(CheckBoxFile1STX)
        GroupBoxSetUp.Controls.Add(Label16)
        GroupBoxSetUp.Controls.Add(Label11)
        GroupBoxSetUp.Controls.Add(Label17)
        GroupBoxSetUp.Controls.Add(CheckBoxFile2CRLF)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col2)
        GroupBoxSetUp.Controls.Add(CheckBoxFile1CheckSum)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col2)
        GroupBoxSetUp.Controls.Add(CheckBoxFile1CRLF)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col4)
        GroupBoxSetUp.Controls.Add(TextBoxFile1STX)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col4)
        GroupBoxSetUp.Controls.Add(Label25)
        GroupBoxSetUp.Controls.Add(TextBoxFile2STX)
        GroupBoxSetUp.Controls.Add(Label24)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col6)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col6)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col8)
        GroupBoxSetUp.Controls.Add(Label22)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col8)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Col10)
        GroupBoxSetUp.Controls.Add(TextBoxFile1Res1)
        GroupBoxSetUp.Controls.Add(Label49)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Res1)
        GroupBoxSetUp.Controls.Add(Label48)
        GroupBoxSetUp.Controls.Add(TextBoxFile2Col10)
        GroupBoxSetUp.Controls.Add(Label12)
        GroupBoxSetUp.Controls.Add(TextBoxFile1)
        GroupBoxSetUp.Controls.Add(Label4)
        GroupBoxSetUp.Controls.Add(Label18)
        GroupBoxSetUp.Controls.Add(Label21)
        GroupBoxSetUp.Controls.Add(Label6)
        GroupBoxSetUp.Controls.Add(Label10)
        GroupBoxSetUp.Controls.Add(Label19)
        GroupBoxSetUp.Controls.Add(TextBoxFile2)
        GroupBoxSetUp.Controls.Add(Label8)
        GroupBoxSetUp.Controls.Add(Label20)
        GroupBoxSetUp.Controls.Add(ButtonFile2)
        GroupBoxSetUp.Location = New Point(2, 60)
        GroupBoxSetUp.Name = "GroupBoxSetUp"
        GroupBoxSetUp.Size = New Size(369, 378)
        GroupBoxSetUp.TabIndex = 275
        GroupBoxSetUp.TabStop = False
        GroupBoxSetUp.Text = "Setup"
        ' 
        ' ButtonDeleteRecord
        ' 
        ButtonDeleteRecord.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonDeleteRecord.Location = New Point(754, 345)
        ButtonDeleteRecord.Name = "ButtonDeleteRecord"
        ButtonDeleteRecord.Size = New Size(84, 30)
        ButtonDeleteRecord.TabIndex = 276
        ButtonDeleteRecord.Text = "Delete Record"
        ButtonDeleteRecord.UseVisualStyleBackColor = True
        ' 
        ' LabelNumberofTests
        ' 
        LabelNumberofTests.AutoSize = True
        LabelNumberofTests.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelNumberofTests.ForeColor = Color.Navy
        LabelNumberofTests.Location = New Point(4, 9)
        LabelNumberofTests.Name = "LabelNumberofTests"
        LabelNumberofTests.Size = New Size(196, 17)
        LabelNumberofTests.TabIndex = 277
        LabelNumberofTests.Text = "Number of Different Tests"
        ' 
        ' TextBoxHealthCard
        ' 
        TextBoxHealthCard.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxHealthCard.BorderStyle = BorderStyle.FixedSingle
        TextBoxHealthCard.Location = New Point(615, 290)
        TextBoxHealthCard.Name = "TextBoxHealthCard"
        TextBoxHealthCard.Size = New Size(99, 20)
        TextBoxHealthCard.TabIndex = 279
        ' 
        ' TextBoxTrackNumber
        ' 
        TextBoxTrackNumber.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTrackNumber.BorderStyle = BorderStyle.FixedSingle
        TextBoxTrackNumber.Location = New Point(415, 290)
        TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        TextBoxTrackNumber.Size = New Size(98, 20)
        TextBoxTrackNumber.TabIndex = 278
        ' 
        ' Label23
        ' 
        Label23.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label23.AutoSize = True
        Label23.Location = New Point(618, 272)
        Label23.Name = "Label23"
        Label23.Size = New Size(80, 13)
        Label23.TabIndex = 283
        Label23.Text = "Health Card No"
        ' 
        ' Label52
        ' 
        Label52.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label52.AutoSize = True
        Label52.Location = New Point(424, 272)
        Label52.Name = "Label52"
        Label52.Size = New Size(75, 13)
        Label52.TabIndex = 282
        Label52.Text = "Track Number"
        ' 
        ' TextBoxPatientID
        ' 
        TextBoxPatientID.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxPatientID.BorderStyle = BorderStyle.FixedSingle
        TextBoxPatientID.Location = New Point(515, 290)
        TextBoxPatientID.Name = "TextBoxPatientID"
        TextBoxPatientID.Size = New Size(99, 20)
        TextBoxPatientID.TabIndex = 286
        ' 
        ' TextBoxPatientName
        ' 
        TextBoxPatientName.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxPatientName.BorderStyle = BorderStyle.FixedSingle
        TextBoxPatientName.Location = New Point(717, 290)
        TextBoxPatientName.Name = "TextBoxPatientName"
        TextBoxPatientName.Size = New Size(124, 20)
        TextBoxPatientName.TabIndex = 285
        ' 
        ' Label55
        ' 
        Label55.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label55.AutoSize = True
        Label55.Location = New Point(520, 272)
        Label55.Name = "Label55"
        Label55.Size = New Size(51, 13)
        Label55.TabIndex = 289
        Label55.Text = "PatientID"
        ' 
        ' Label56
        ' 
        Label56.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label56.AutoSize = True
        Label56.Location = New Point(721, 272)
        Label56.Name = "Label56"
        Label56.Size = New Size(71, 13)
        Label56.TabIndex = 288
        Label56.Text = "Patient Name"
        ' 
        ' DataGridView3
        ' 
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.AllowUserToDeleteRows = False
        DataGridView3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView3.Columns.AddRange(New DataGridViewColumn() {Test_Code_DGV3, TEST_MACHINE_1_EN_DGV3, Test_Title_DGV3})
        DataGridView3.Location = New Point(846, 269)
        DataGridView3.Name = "DataGridView3"
        DataGridView3.Size = New Size(115, 137)
        DataGridView3.TabIndex = 290
        ' 
        ' Test_Code_DGV3
        ' 
        Test_Code_DGV3.HeaderText = "Test Code"
        Test_Code_DGV3.Name = "Test_Code_DGV3"
        Test_Code_DGV3.ReadOnly = True
        Test_Code_DGV3.Resizable = DataGridViewTriState.True
        Test_Code_DGV3.Visible = False
        Test_Code_DGV3.Width = 80
        ' 
        ' TEST_MACHINE_1_EN_DGV3
        ' 
        TEST_MACHINE_1_EN_DGV3.HeaderText = "Select"
        TEST_MACHINE_1_EN_DGV3.Name = "TEST_MACHINE_1_EN_DGV3"
        TEST_MACHINE_1_EN_DGV3.SortMode = DataGridViewColumnSortMode.Automatic
        TEST_MACHINE_1_EN_DGV3.Width = 40
        ' 
        ' Test_Title_DGV3
        ' 
        Test_Title_DGV3.HeaderText = "Test Title"
        Test_Title_DGV3.Name = "Test_Title_DGV3"
        Test_Title_DGV3.ReadOnly = True
        Test_Title_DGV3.Resizable = DataGridViewTriState.True
        Test_Title_DGV3.Width = 200
        ' 
        ' ButtonAddTrack
        ' 
        ButtonAddTrack.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonAddTrack.Location = New Point(754, 313)
        ButtonAddTrack.Name = "ButtonAddTrack"
        ButtonAddTrack.Size = New Size(84, 30)
        ButtonAddTrack.TabIndex = 291
        ButtonAddTrack.Text = "Add Record"
        ButtonAddTrack.UseVisualStyleBackColor = True
        ' 
        ' Label26
        ' 
        Label26.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label26.BorderStyle = BorderStyle.Fixed3D
        Label26.Location = New Point(0, 440)
        Label26.Name = "Label26"
        Label26.Size = New Size(962, 2)
        Label26.TabIndex = 292
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox1.Controls.Add(LabelNumberofTests)
        GroupBox1.Location = New Point(523, 450)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(329, 31)
        GroupBox1.TabIndex = 293
        GroupBox1.TabStop = False
        ' 
        ' ButtonShow
        ' 
        ButtonShow.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ButtonShow.Location = New Point(724, 8)
        ButtonShow.Name = "ButtonShow"
        ButtonShow.Size = New Size(55, 47)
        ButtonShow.TabIndex = 294
        ButtonShow.Text = "Show"
        ButtonShow.UseVisualStyleBackColor = True
        ' 
        ' LabelSetupHide
        ' 
        LabelSetupHide.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        LabelSetupHide.BackColor = Color.LightYellow
        LabelSetupHide.BorderStyle = BorderStyle.FixedSingle
        LabelSetupHide.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelSetupHide.Location = New Point(4, 66)
        LabelSetupHide.Name = "LabelSetupHide"
        LabelSetupHide.Size = New Size(368, 374)
        LabelSetupHide.TabIndex = 296
        LabelSetupHide.Text = "Belnelor Data Export System"
        LabelSetupHide.TextAlign = ContentAlignment.MiddleCenter
        LabelSetupHide.Visible = False
        ' 
        ' ButtonExportWithDetails
        ' 
        ButtonExportWithDetails.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonExportWithDetails.Location = New Point(374, 454)
        ButtonExportWithDetails.Name = "ButtonExportWithDetails"
        ButtonExportWithDetails.Size = New Size(143, 30)
        ButtonExportWithDetails.TabIndex = 297
        ButtonExportWithDetails.Text = "Export Details Data"
        ButtonExportWithDetails.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxIndividualTest
        ' 
        CheckBoxIndividualTest.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxIndividualTest.AutoSize = True
        CheckBoxIndividualTest.Checked = True
        CheckBoxIndividualTest.CheckState = CheckState.Checked
        CheckBoxIndividualTest.Location = New Point(630, 14)
        CheckBoxIndividualTest.Name = "CheckBoxIndividualTest"
        CheckBoxIndividualTest.Size = New Size(95, 17)
        CheckBoxIndividualTest.TabIndex = 298
        CheckBoxIndividualTest.Text = "Individual Test"
        CheckBoxIndividualTest.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxPatientDetails
        ' 
        CheckBoxPatientDetails.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxPatientDetails.AutoSize = True
        CheckBoxPatientDetails.Checked = True
        CheckBoxPatientDetails.CheckState = CheckState.Checked
        CheckBoxPatientDetails.Location = New Point(630, 35)
        CheckBoxPatientDetails.Name = "CheckBoxPatientDetails"
        CheckBoxPatientDetails.Size = New Size(94, 17)
        CheckBoxPatientDetails.TabIndex = 299
        CheckBoxPatientDetails.Text = "Patient Details"
        CheckBoxPatientDetails.UseVisualStyleBackColor = True
        ' 
        ' CheckBoxAutoExport
        ' 
        CheckBoxAutoExport.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        CheckBoxAutoExport.AutoSize = True
        CheckBoxAutoExport.Location = New Point(880, 416)
        CheckBoxAutoExport.Name = "CheckBoxAutoExport"
        CheckBoxAutoExport.Size = New Size(81, 17)
        CheckBoxAutoExport.TabIndex = 304
        CheckBoxAutoExport.Text = "Auto Export"
        CheckBoxAutoExport.UseVisualStyleBackColor = True
        ' 
        ' Timer1
        ' 
        Timer1.Interval = 120000
        ' 
        ' LabelFile
        ' 
        LabelFile.BorderStyle = BorderStyle.FixedSingle
        LabelFile.Cursor = Cursors.Hand
        LabelFile.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelFile.ForeColor = SystemColors.HotTrack
        LabelFile.Location = New Point(6, 77)
        LabelFile.Name = "LabelFile"
        LabelFile.Size = New Size(69, 20)
        LabelFile.TabIndex = 306
        LabelFile.Text = "File"
        LabelFile.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PictureBoxLogo
        ' 
        PictureBoxLogo.Location = New Point(6, 18)
        PictureBoxLogo.Name = "PictureBoxLogo"
        PictureBoxLogo.Size = New Size(69, 55)
        PictureBoxLogo.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxLogo.TabIndex = 305
        PictureBoxLogo.TabStop = False
        ' 
        ' TextBoxFile
        ' 
        TextBoxFile.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile.Location = New Point(79, 77)
        TextBoxFile.Name = "TextBoxFile"
        TextBoxFile.Size = New Size(176, 20)
        TextBoxFile.TabIndex = 307
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.BackColor = SystemColors.Control
        Label27.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label27.Location = New Point(112, 41)
        Label27.Name = "Label27"
        Label27.Size = New Size(32, 16)
        Label27.TabIndex = 669
        Label27.Text = "Port"
        ' 
        ' TextBoxPort
        ' 
        TextBoxPort.BorderStyle = BorderStyle.FixedSingle
        TextBoxPort.Location = New Point(170, 39)
        TextBoxPort.Name = "TextBoxPort"
        TextBoxPort.Size = New Size(135, 20)
        TextBoxPort.TabIndex = 668
        TextBoxPort.Text = "6000"
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.BackColor = SystemColors.Control
        Label28.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label28.Location = New Point(105, 18)
        Label28.Name = "Label28"
        Label28.Size = New Size(63, 16)
        Label28.TabIndex = 667
        Label28.Text = "Server IP"
        ' 
        ' TextBoxIP
        ' 
        TextBoxIP.BorderStyle = BorderStyle.FixedSingle
        TextBoxIP.Location = New Point(170, 17)
        TextBoxIP.Name = "TextBoxIP"
        TextBoxIP.Size = New Size(135, 20)
        TextBoxIP.TabIndex = 670
        ' 
        ' ButtonSendImage
        ' 
        ButtonSendImage.Location = New Point(256, 61)
        ButtonSendImage.Name = "ButtonSendImage"
        ButtonSendImage.Size = New Size(49, 38)
        ButtonSendImage.TabIndex = 671
        ButtonSendImage.Text = "Send File"
        ButtonSendImage.UseVisualStyleBackColor = True
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        GroupBox2.Controls.Add(PictureBoxDicom)
        GroupBox2.Controls.Add(PictureBoxLogo)
        GroupBox2.Controls.Add(ButtonSendImage)
        GroupBox2.Controls.Add(LabelFile)
        GroupBox2.Controls.Add(TextBoxIP)
        GroupBox2.Controls.Add(TextBoxFile)
        GroupBox2.Controls.Add(Label27)
        GroupBox2.Controls.Add(Label28)
        GroupBox2.Controls.Add(TextBoxPort)
        GroupBox2.Location = New Point(378, 334)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(310, 104)
        GroupBox2.TabIndex = 672
        GroupBox2.TabStop = False
        GroupBox2.Text = "Send Image"
        ' 
        ' PictureBoxDicom
        ' 
        PictureBoxDicom.Image = CType(resources.GetObject("PictureBoxDicom.Image"), Image)
        PictureBoxDicom.Location = New Point(83, 41)
        PictureBoxDicom.Name = "PictureBoxDicom"
        PictureBoxDicom.Size = New Size(23, 22)
        PictureBoxDicom.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxDicom.TabIndex = 672
        PictureBoxDicom.TabStop = False
        PictureBoxDicom.Visible = False
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.HeaderText = "Track Number"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.HeaderText = "Patient ID"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.HeaderText = "PatientName"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 200
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.HeaderText = "Patient Phone 1"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 150
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.HeaderText = "Patient Phone 2"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 150
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.HeaderText = "Total Charge"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn6.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn6.Width = 80
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.HeaderText = "Doctor Name"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn7.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn7.Width = 200
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.HeaderText = "Doctor Status"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn8.Width = 200
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.HeaderText = "Test Code"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn9.Visible = False
        DataGridViewTextBoxColumn9.Width = 80
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.HeaderText = "Test Title"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn10.Width = 200
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewTextBoxColumn11.HeaderText = "PatientSex"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.HeaderText = "Test Code"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn12.Width = 80
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "Test Title"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn13.Width = 200
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "Test Code"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn14.Visible = False
        DataGridViewTextBoxColumn14.Width = 80
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.HeaderText = "Test Title"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn15.Visible = False
        DataGridViewTextBoxColumn15.Width = 200
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewTextBoxColumn16.HeaderText = "Test Title"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.Resizable = DataGridViewTriState.True
        DataGridViewTextBoxColumn16.Width = 200
        ' 
        ' PMS_DataExport
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(964, 489)
        Controls.Add(GroupBox2)
        Controls.Add(CheckBoxAutoExport)
        Controls.Add(ButtonExportWithDetails)
        Controls.Add(LabelSetupHide)
        Controls.Add(ButtonShow)
        Controls.Add(GroupBox1)
        Controls.Add(Label26)
        Controls.Add(ButtonAddTrack)
        Controls.Add(DataGridView3)
        Controls.Add(TextBoxHealthCard)
        Controls.Add(TextBoxTrackNumber)
        Controls.Add(Label23)
        Controls.Add(Label52)
        Controls.Add(TextBoxPatientID)
        Controls.Add(TextBoxPatientName)
        Controls.Add(Label55)
        Controls.Add(Label56)
        Controls.Add(ButtonDeleteRecord)
        Controls.Add(GroupBoxSetUp)
        Controls.Add(DataGridView1)
        Controls.Add(DateTimePickerTimeTo)
        Controls.Add(DateTimePickerTimeFrom)
        Controls.Add(Button1)
        Controls.Add(GroupBoxSearch)
        Controls.Add(DTPTo)
        Controls.Add(Label2)
        Controls.Add(DTPFrom)
        Controls.Add(Label1)
        Controls.Add(CheckBoxPatientDetails)
        Controls.Add(CheckBoxIndividualTest)
        Name = "PMS_DataExport"
        Text = "SearchForm"
        WindowState = FormWindowState.Maximized
        GroupBoxSearch.ResumeLayout(False)
        GroupBoxSearch.PerformLayout()
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView2, ComponentModel.ISupportInitialize).EndInit()
        GroupBoxSetUp.ResumeLayout(False)
        GroupBoxSetUp.PerformLayout()
        CType(DataGridView3, ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(PictureBoxLogo, ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        CType(PictureBoxDicom, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
