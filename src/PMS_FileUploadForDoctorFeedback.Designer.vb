<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_FileUploadForDoctorFeedback
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PMS_FileUploadForDoctorFeedback))
        Me.ButtonSendImage = New System.Windows.Forms.Button()
        Me.LabelFile = New System.Windows.Forms.Label()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.ButtonAddTrack = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Sent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FileLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientDistrict = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientPS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientWard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientBed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientCabin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientHealthCardNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxPatientID = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ButtonSearchService = New System.Windows.Forms.Button()
        Me.TextBoxServiceCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxTests = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSearchReferBy = New System.Windows.Forms.Button()
        Me.TextBoxDoctorCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPatientEmail = New System.Windows.Forms.TextBox()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientDistrict = New System.Windows.Forms.ComboBox()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxAge = New System.Windows.Forms.TextBox()
        Me.RichTextBoxDoctorFeedback = New System.Windows.Forms.RichTextBox()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxServerName = New System.Windows.Forms.TextBox()
        Me.TextBoxServerPort = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadUserPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadUserName = New System.Windows.Forms.TextBox()
        Me.PictureBoxDicom = New System.Windows.Forms.PictureBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxFeedbackBy = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ButtonSaveFeedback = New System.Windows.Forms.Button()
        Me.DateTimePickerFeedBackOn = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxFileType = New System.Windows.Forms.ComboBox()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.LabelClearGrid = New System.Windows.Forms.Label()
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDicom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSendImage
        '
        Me.ButtonSendImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendImage.Location = New System.Drawing.Point(1010, 400)
        Me.ButtonSendImage.Name = "ButtonSendImage"
        Me.ButtonSendImage.Size = New System.Drawing.Size(156, 43)
        Me.ButtonSendImage.TabIndex = 674
        Me.ButtonSendImage.Text = "Send File"
        Me.ButtonSendImage.UseVisualStyleBackColor = True
        '
        'LabelFile
        '
        Me.LabelFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFile.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelFile.Location = New System.Drawing.Point(598, 6)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(56, 20)
        Me.LabelFile.TabIndex = 672
        Me.LabelFile.Text = "File"
        Me.LabelFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxFile
        '
        Me.TextBoxFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFile.Enabled = False
        Me.TextBoxFile.Location = New System.Drawing.Point(93, 6)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.Size = New System.Drawing.Size(497, 20)
        Me.TextBoxFile.TabIndex = 673
        '
        'ButtonAddTrack
        '
        Me.ButtonAddTrack.Location = New System.Drawing.Point(704, 252)
        Me.ButtonAddTrack.Name = "ButtonAddTrack"
        Me.ButtonAddTrack.Size = New System.Drawing.Size(104, 49)
        Me.ButtonAddTrack.TabIndex = 676
        Me.ButtonAddTrack.Text = "Add Patient"
        Me.ButtonAddTrack.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sent, Me.FileLocation, Me.TrackNumber, Me.PatientName, Me.PatientAge, Me.PatientSex, Me.PatientAddress, Me.PatientDistrict, Me.PatientPS, Me.PatientEmail, Me.PatientPhone, Me.PatientWard, Me.PatientBed, Me.PatientCabin, Me.PatientHealthCardNo, Me.TestName, Me.ReferBy, Me.FileName, Me.FileType, Me.Remarks})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(5, 303)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(1170, 90)
        Me.DataGridView1.TabIndex = 677
        '
        'Sent
        '
        Me.Sent.HeaderText = "Sent"
        Me.Sent.Name = "Sent"
        Me.Sent.ReadOnly = True
        Me.Sent.Width = 40
        '
        'FileLocation
        '
        Me.FileLocation.HeaderText = "File"
        Me.FileLocation.Name = "FileLocation"
        Me.FileLocation.ReadOnly = True
        Me.FileLocation.Width = 200
        '
        'TrackNumber
        '
        Me.TrackNumber.HeaderText = "Track Number"
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.ReadOnly = True
        '
        'PatientName
        '
        Me.PatientName.HeaderText = "Patient Name"
        Me.PatientName.Name = "PatientName"
        Me.PatientName.ReadOnly = True
        Me.PatientName.Width = 200
        '
        'PatientAge
        '
        Me.PatientAge.HeaderText = "Patient Age"
        Me.PatientAge.Name = "PatientAge"
        Me.PatientAge.ReadOnly = True
        '
        'PatientSex
        '
        Me.PatientSex.HeaderText = "PatientSex"
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.ReadOnly = True
        '
        'PatientAddress
        '
        Me.PatientAddress.HeaderText = "Address"
        Me.PatientAddress.Name = "PatientAddress"
        Me.PatientAddress.ReadOnly = True
        '
        'PatientDistrict
        '
        Me.PatientDistrict.HeaderText = "PatientDistrict"
        Me.PatientDistrict.Name = "PatientDistrict"
        Me.PatientDistrict.ReadOnly = True
        '
        'PatientPS
        '
        Me.PatientPS.HeaderText = "PS"
        Me.PatientPS.Name = "PatientPS"
        Me.PatientPS.ReadOnly = True
        '
        'PatientEmail
        '
        Me.PatientEmail.HeaderText = "Email"
        Me.PatientEmail.Name = "PatientEmail"
        Me.PatientEmail.ReadOnly = True
        '
        'PatientPhone
        '
        Me.PatientPhone.HeaderText = "Phone"
        Me.PatientPhone.Name = "PatientPhone"
        Me.PatientPhone.ReadOnly = True
        '
        'PatientWard
        '
        Me.PatientWard.HeaderText = "Ward"
        Me.PatientWard.Name = "PatientWard"
        Me.PatientWard.ReadOnly = True
        '
        'PatientBed
        '
        Me.PatientBed.HeaderText = "Bed"
        Me.PatientBed.Name = "PatientBed"
        Me.PatientBed.ReadOnly = True
        '
        'PatientCabin
        '
        Me.PatientCabin.HeaderText = "Cabin"
        Me.PatientCabin.Name = "PatientCabin"
        Me.PatientCabin.ReadOnly = True
        '
        'PatientHealthCardNo
        '
        Me.PatientHealthCardNo.HeaderText = "HealthCard No"
        Me.PatientHealthCardNo.Name = "PatientHealthCardNo"
        Me.PatientHealthCardNo.ReadOnly = True
        '
        'TestName
        '
        Me.TestName.HeaderText = "TestName"
        Me.TestName.Name = "TestName"
        Me.TestName.ReadOnly = True
        Me.TestName.Width = 400
        '
        'ReferBy
        '
        Me.ReferBy.HeaderText = "Referred By"
        Me.ReferBy.Name = "ReferBy"
        Me.ReferBy.ReadOnly = True
        '
        'FileName
        '
        Me.FileName.HeaderText = "File Name"
        Me.FileName.Name = "FileName"
        Me.FileName.ReadOnly = True
        '
        'FileType
        '
        Me.FileType.HeaderText = "File Type"
        Me.FileType.Name = "FileType"
        Me.FileType.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'TextBoxHealthCard
        '
        Me.TextBoxHealthCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHealthCard.Location = New System.Drawing.Point(598, 17)
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.TextBoxHealthCard.Size = New System.Drawing.Size(206, 20)
        Me.TextBoxHealthCard.TabIndex = 679
        '
        'TextBoxTrackNumber
        '
        Me.TextBoxTrackNumber.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxTrackNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTrackNumber.Location = New System.Drawing.Point(92, 35)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(98, 20)
        Me.TextBoxTrackNumber.TabIndex = 678
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(514, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 13)
        Me.Label23.TabIndex = 681
        Me.Label23.Text = "Health Card No"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(11, 39)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 13)
        Me.Label52.TabIndex = 680
        Me.Label52.Text = "Track No."
        '
        'TextBoxPatientID
        '
        Me.TextBoxPatientID.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxPatientID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPatientID.Location = New System.Drawing.Point(412, 17)
        Me.TextBoxPatientID.Name = "TextBoxPatientID"
        Me.TextBoxPatientID.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxPatientID.TabIndex = 683
        '
        'TextBoxPatientName
        '
        Me.TextBoxPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPatientName.Location = New System.Drawing.Point(86, 17)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.TextBoxPatientName.Size = New System.Drawing.Size(322, 20)
        Me.TextBoxPatientName.TabIndex = 682
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(9, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 684
        Me.Label56.Text = "Name:"
        '
        'ButtonSearchService
        '
        Me.ButtonSearchService.BackgroundImage = My.Resources.Resources.Search
        Me.ButtonSearchService.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSearchService.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSearchService.Location = New System.Drawing.Point(704, 197)
        Me.ButtonSearchService.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSearchService.Name = "ButtonSearchService"
        Me.ButtonSearchService.Size = New System.Drawing.Size(27, 24)
        Me.ButtonSearchService.TabIndex = 688
        Me.ButtonSearchService.UseVisualStyleBackColor = True
        '
        'TextBoxServiceCode
        '
        Me.TextBoxServiceCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxServiceCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxServiceCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxServiceCode.Location = New System.Drawing.Point(734, 199)
        Me.TextBoxServiceCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxServiceCode.Name = "TextBoxServiceCode"
        Me.TextBoxServiceCode.Size = New System.Drawing.Size(74, 20)
        Me.TextBoxServiceCode.TabIndex = 687
        '
        'ComboBoxTests
        '
        Me.ComboBoxTests.AccessibleDescription = ""
        Me.ComboBoxTests.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxTests.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxTests.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxTests.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTests.FormattingEnabled = True
        Me.ComboBoxTests.Location = New System.Drawing.Point(88, 199)
        Me.ComboBoxTests.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxTests.Name = "ComboBoxTests"
        Me.ComboBoxTests.Size = New System.Drawing.Size(610, 21)
        Me.ComboBoxTests.Sorted = True
        Me.ComboBoxTests.TabIndex = 685
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 689
        Me.Label1.Text = "Test Name"
        '
        'ButtonSearchReferBy
        '
        Me.ButtonSearchReferBy.BackgroundImage = My.Resources.Resources.Search
        Me.ButtonSearchReferBy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSearchReferBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSearchReferBy.Location = New System.Drawing.Point(704, 223)
        Me.ButtonSearchReferBy.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSearchReferBy.Name = "ButtonSearchReferBy"
        Me.ButtonSearchReferBy.Size = New System.Drawing.Size(27, 24)
        Me.ButtonSearchReferBy.TabIndex = 693
        Me.ButtonSearchReferBy.UseVisualStyleBackColor = True
        '
        'TextBoxDoctorCode
        '
        Me.TextBoxDoctorCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxDoctorCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDoctorCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDoctorCode.Location = New System.Drawing.Point(734, 225)
        Me.TextBoxDoctorCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDoctorCode.Name = "TextBoxDoctorCode"
        Me.TextBoxDoctorCode.Size = New System.Drawing.Size(74, 20)
        Me.TextBoxDoctorCode.TabIndex = 691
        '
        'ComboBoxRefferedBy
        '
        Me.ComboBoxRefferedBy.AccessibleDescription = ""
        Me.ComboBoxRefferedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRefferedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRefferedBy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxRefferedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRefferedBy.FormattingEnabled = True
        Me.ComboBoxRefferedBy.Location = New System.Drawing.Point(88, 225)
        Me.ComboBoxRefferedBy.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.ComboBoxRefferedBy.Size = New System.Drawing.Size(610, 21)
        Me.ComboBoxRefferedBy.Sorted = True
        Me.ComboBoxRefferedBy.TabIndex = 690
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 229)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 694
        Me.Label2.Text = "Refer By:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 695
        Me.Label3.Text = "File "
        '
        'TextBoxPatientEmail
        '
        Me.TextBoxPatientEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPatientEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPatientEmail.Location = New System.Drawing.Point(598, 44)
        Me.TextBoxPatientEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxPatientEmail.Name = "TextBoxPatientEmail"
        Me.TextBoxPatientEmail.Size = New System.Drawing.Size(206, 20)
        Me.TextBoxPatientEmail.TabIndex = 717
        '
        'TextBoxMobile
        '
        Me.TextBoxMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMobile.Location = New System.Drawing.Point(598, 94)
        Me.TextBoxMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.TextBoxMobile.Size = New System.Drawing.Size(206, 20)
        Me.TextBoxMobile.TabIndex = 704
        '
        'ComboBoxPoliceStation
        '
        Me.ComboBoxPoliceStation.AccessibleDescription = ""
        Me.ComboBoxPoliceStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPoliceStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPoliceStation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxPoliceStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPoliceStation.FormattingEnabled = True
        Me.ComboBoxPoliceStation.Location = New System.Drawing.Point(310, 98)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.ComboBoxPoliceStation.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxPoliceStation.Sorted = True
        Me.ComboBoxPoliceStation.TabIndex = 703
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(283, 102)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 13)
        Me.Label19.TabIndex = 715
        Me.Label19.Text = "PS:"
        '
        'TextBoxCabin
        '
        Me.TextBoxCabin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCabin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCabin.Location = New System.Drawing.Point(762, 69)
        Me.TextBoxCabin.MaxLength = 5
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.TextBoxCabin.Size = New System.Drawing.Size(42, 20)
        Me.TextBoxCabin.TabIndex = 713
        '
        'ComboBoxPatientDistrict
        '
        Me.ComboBoxPatientDistrict.AccessibleDescription = ""
        Me.ComboBoxPatientDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPatientDistrict.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPatientDistrict.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxPatientDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPatientDistrict.FormattingEnabled = True
        Me.ComboBoxPatientDistrict.Items.AddRange(New Object() {"", "Bagherhat", "Bandarban", "Barguna", "Barisal", "Bhola", "Bogra", "Brahmanbaria", "Chandpur", "Chapainababganj", "Chittagong", "Chuadanga", "Comilla", "Cox's Bazar", "Dhaka", "Dinajpur", "Faridpur", "Feni", "Gaibandha", "Gazipur", "Gopalganj", "Habiganj", "Jamalpur", "Jessore", "Jhalokati", "Jhenaidah", "Joypurhat", "Khagrachhari", "Khulna", "Kishoregomj", "Kurigram", "Kushtia", "Lakshmipur", "Lalmonirhat", "Madaripur", "Magura", "Manikganj", "Maulvibazar", "Meherpur", "Munshiganj", "Mymensingh", "Naogaon", "Narail", "Narayanganj", "Narsingdi", "Natore", "Netrakona", "Nilphamari", "Noakhali", "Pabna", "Panchagarh", "Patuakhali", "Pirojpur", "Rajbari", "Rajshahi", "Rangamati", "Rangpur", "Satkhira", "Shariatpur", "Sherpur", "Sirajganj", "Sunamganj", "Sylhet", "Tangail", "Thakurgaon"})
        Me.ComboBoxPatientDistrict.Location = New System.Drawing.Point(86, 99)
        Me.ComboBoxPatientDistrict.Name = "ComboBoxPatientDistrict"
        Me.ComboBoxPatientDistrict.Size = New System.Drawing.Size(190, 21)
        Me.ComboBoxPatientDistrict.Sorted = True
        Me.ComboBoxPatientDistrict.TabIndex = 702
        '
        'TextBoxBed
        '
        Me.TextBoxBed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBed.Location = New System.Drawing.Point(686, 69)
        Me.TextBoxBed.MaxLength = 5
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.TextBoxBed.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxBed.TabIndex = 699
        '
        'TextBoxWard
        '
        Me.TextBoxWard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxWard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWard.Location = New System.Drawing.Point(598, 69)
        Me.TextBoxWard.MaxLength = 5
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.TextBoxWard.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxWard.TabIndex = 698
        '
        'ComboBoxSex
        '
        Me.ComboBoxSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSex.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSex.FormattingEnabled = True
        Me.ComboBoxSex.Items.AddRange(New Object() {"", "M", "F", "O"})
        Me.ComboBoxSex.Location = New System.Drawing.Point(412, 44)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Size = New System.Drawing.Size(84, 21)
        Me.ComboBoxSex.TabIndex = 697
        '
        'TextBoxPatientAddress
        '
        Me.TextBoxPatientAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPatientAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPatientAddress.Location = New System.Drawing.Point(86, 71)
        Me.TextBoxPatientAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.TextBoxPatientAddress.Size = New System.Drawing.Size(416, 20)
        Me.TextBoxPatientAddress.TabIndex = 700
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(365, 48)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 13)
        Me.Label18.TabIndex = 709
        Me.Label18.Text = "Sex:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 102)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 705
        Me.Label5.Text = "District:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 75)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 701
        Me.Label4.Text = "Address:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(725, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 714
        Me.Label12.Text = "Cabin:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(655, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 712
        Me.Label30.Text = "Bed:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(514, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 719
        Me.Label6.Text = "Ward:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 720
        Me.Label7.Text = "Age:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(514, 48)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 721
        Me.Label8.Text = "Email:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(514, 98)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 722
        Me.Label9.Text = "Mobile Number:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GroupBox1.Controls.Add(Me.TextBoxAge)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBoxPatientName)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxPatientID)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBoxHealthCard)
        Me.GroupBox1.Controls.Add(Me.TextBoxPatientEmail)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBoxMobile)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPoliceStation)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TextBoxCabin)
        Me.GroupBox1.Controls.Add(Me.TextBoxPatientAddress)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPatientDistrict)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSex)
        Me.GroupBox1.Controls.Add(Me.TextBoxBed)
        Me.GroupBox1.Controls.Add(Me.TextBoxWard)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(828, 131)
        Me.GroupBox1.TabIndex = 723
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Patient Details"
        '
        'TextBoxAge
        '
        Me.TextBoxAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAge.Location = New System.Drawing.Point(86, 44)
        Me.TextBoxAge.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAge.Name = "TextBoxAge"
        Me.TextBoxAge.Size = New System.Drawing.Size(224, 20)
        Me.TextBoxAge.TabIndex = 723
        '
        'RichTextBoxDoctorFeedback
        '
        Me.RichTextBoxDoctorFeedback.AcceptsTab = True
        Me.RichTextBoxDoctorFeedback.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxDoctorFeedback.EnableAutoDragDrop = True
        Me.RichTextBoxDoctorFeedback.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxDoctorFeedback.Location = New System.Drawing.Point(839, 32)
        Me.RichTextBoxDoctorFeedback.Name = "RichTextBoxDoctorFeedback"
        Me.RichTextBoxDoctorFeedback.Size = New System.Drawing.Size(333, 222)
        Me.RichTextBoxDoctorFeedback.TabIndex = 724
        Me.RichTextBoxDoctorFeedback.Text = ""
        Me.RichTextBoxDoctorFeedback.WordWrap = False
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFileName.Location = New System.Drawing.Point(839, 6)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(332, 20)
        Me.TextBoxFileName.TabIndex = 725
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Location = New System.Drawing.Point(688, 6)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(69, 55)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 726
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxServerName
        '
        Me.TextBoxServerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxServerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxServerName.Location = New System.Drawing.Point(505, 400)
        Me.TextBoxServerName.Name = "TextBoxServerName"
        Me.TextBoxServerName.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxServerName.TabIndex = 727
        Me.TextBoxServerName.Visible = False
        '
        'TextBoxServerPort
        '
        Me.TextBoxServerPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxServerPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxServerPort.Location = New System.Drawing.Point(505, 422)
        Me.TextBoxServerPort.Name = "TextBoxServerPort"
        Me.TextBoxServerPort.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxServerPort.TabIndex = 728
        Me.TextBoxServerPort.Visible = False
        '
        'TextBoxUploadUserPassword
        '
        Me.TextBoxUploadUserPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUploadUserPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUploadUserPassword.Location = New System.Drawing.Point(628, 422)
        Me.TextBoxUploadUserPassword.Name = "TextBoxUploadUserPassword"
        Me.TextBoxUploadUserPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxUploadUserPassword.Size = New System.Drawing.Size(98, 20)
        Me.TextBoxUploadUserPassword.TabIndex = 730
        Me.TextBoxUploadUserPassword.Visible = False
        '
        'TextBoxUploadUserName
        '
        Me.TextBoxUploadUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUploadUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUploadUserName.Location = New System.Drawing.Point(628, 400)
        Me.TextBoxUploadUserName.Name = "TextBoxUploadUserName"
        Me.TextBoxUploadUserName.Size = New System.Drawing.Size(98, 20)
        Me.TextBoxUploadUserName.TabIndex = 729
        Me.TextBoxUploadUserName.Visible = False
        '
        'PictureBoxDicom
        '
        Me.PictureBoxDicom.Image = CType(resources.GetObject("PictureBoxDicom.Image"), System.Drawing.Image)
        Me.PictureBoxDicom.Location = New System.Drawing.Point(660, 6)
        Me.PictureBoxDicom.Name = "PictureBoxDicom"
        Me.PictureBoxDicom.Size = New System.Drawing.Size(23, 22)
        Me.PictureBoxDicom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDicom.TabIndex = 731
        Me.PictureBoxDicom.TabStop = False
        Me.PictureBoxDicom.Visible = False
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Location = New System.Drawing.Point(88, 252)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(610, 20)
        Me.TextBoxRemarks.TabIndex = 732
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 733
        Me.Label10.Text = "Remarks:"
        '
        'TextBoxFeedbackBy
        '
        Me.TextBoxFeedbackBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFeedbackBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFeedbackBy.Location = New System.Drawing.Point(839, 257)
        Me.TextBoxFeedbackBy.Name = "TextBoxFeedbackBy"
        Me.TextBoxFeedbackBy.Size = New System.Drawing.Size(334, 20)
        Me.TextBoxFeedbackBy.TabIndex = 735
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(812, 259)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 737
        Me.Label11.Text = "By:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(812, 284)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 738
        Me.Label13.Text = "On:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(771, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 739
        Me.Label14.Text = "Feedback:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(771, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 13)
        Me.Label15.TabIndex = 740
        Me.Label15.Text = "File Name:"
        '
        'ButtonSaveFeedback
        '
        Me.ButtonSaveFeedback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveFeedback.Location = New System.Drawing.Point(1077, 279)
        Me.ButtonSaveFeedback.Name = "ButtonSaveFeedback"
        Me.ButtonSaveFeedback.Size = New System.Drawing.Size(96, 22)
        Me.ButtonSaveFeedback.TabIndex = 741
        Me.ButtonSaveFeedback.Text = "Save Feedback"
        Me.ButtonSaveFeedback.UseVisualStyleBackColor = True
        '
        'DateTimePickerFeedBackOn
        '
        Me.DateTimePickerFeedBackOn.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFeedBackOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerFeedBackOn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFeedBackOn.Location = New System.Drawing.Point(839, 280)
        Me.DateTimePickerFeedBackOn.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerFeedBackOn.Name = "DateTimePickerFeedBackOn"
        Me.DateTimePickerFeedBackOn.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerFeedBackOn.TabIndex = 742
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(356, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 744
        Me.Label16.Text = "File Type"
        '
        'ComboBoxFileType
        '
        Me.ComboBoxFileType.AccessibleDescription = ""
        Me.ComboBoxFileType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxFileType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxFileType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxFileType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFileType.FormattingEnabled = True
        Me.ComboBoxFileType.Location = New System.Drawing.Point(422, 32)
        Me.ComboBoxFileType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxFileType.Name = "ComboBoxFileType"
        Me.ComboBoxFileType.Size = New System.Drawing.Size(170, 21)
        Me.ComboBoxFileType.Sorted = True
        Me.ComboBoxFileType.TabIndex = 743
        '
        'LabelClear
        '
        Me.LabelClear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClear.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelClear.Location = New System.Drawing.Point(598, 30)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.Size = New System.Drawing.Size(56, 20)
        Me.LabelClear.TabIndex = 745
        Me.LabelClear.Text = "Clear"
        Me.LabelClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelClearGrid
        '
        Me.LabelClearGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClearGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelClearGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelClearGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClearGrid.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelClearGrid.Location = New System.Drawing.Point(851, 401)
        Me.LabelClearGrid.Name = "LabelClearGrid"
        Me.LabelClearGrid.Size = New System.Drawing.Size(156, 41)
        Me.LabelClearGrid.TabIndex = 746
        Me.LabelClearGrid.Text = "Clear"
        Me.LabelClearGrid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "File"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Patient Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Patient Age"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "PatientSex"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "PatientDistrict"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "PS"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Phone"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Ward"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Bed"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cabin"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "HealthCard No"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "TestName"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 400
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Referred By"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "File Name"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "File Type"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'PMS_FileUploadForDoctorFeedback
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 450)
        Me.Controls.Add(Me.LabelClearGrid)
        Me.Controls.Add(Me.LabelClear)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBoxFileType)
        Me.Controls.Add(Me.DateTimePickerFeedBackOn)
        Me.Controls.Add(Me.ButtonSaveFeedback)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxFeedbackBy)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.PictureBoxDicom)
        Me.Controls.Add(Me.TextBoxUploadUserPassword)
        Me.Controls.Add(Me.TextBoxUploadUserName)
        Me.Controls.Add(Me.TextBoxServerPort)
        Me.Controls.Add(Me.TextBoxServerName)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.TextBoxFileName)
        Me.Controls.Add(Me.RichTextBoxDoctorFeedback)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonSearchReferBy)
        Me.Controls.Add(Me.TextBoxDoctorCode)
        Me.Controls.Add(Me.ComboBoxRefferedBy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonSearchService)
        Me.Controls.Add(Me.TextBoxServiceCode)
        Me.Controls.Add(Me.ComboBoxTests)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonAddTrack)
        Me.Controls.Add(Me.ButtonSendImage)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.TextBoxFile)
        Me.Name = "PMS_FileUploadForDoctorFeedback"
        Me.Text = "File Upload For Doctor Feedback"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDicom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonSendImage As Button
    Friend WithEvents LabelFile As Label
    Friend WithEvents TextBoxFile As TextBox
    Friend WithEvents ButtonAddTrack As Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxHealthCard As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearchService As System.Windows.Forms.Button
    Friend WithEvents TextBoxServiceCode As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTests As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearchReferBy As System.Windows.Forms.Button
    Friend WithEvents TextBoxDoctorCode As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRefferedBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientEmail As TextBox
    Friend WithEvents TextBoxMobile As TextBox
    Friend WithEvents ComboBoxPoliceStation As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBoxCabin As TextBox
    Friend WithEvents ComboBoxPatientDistrict As ComboBox
    Friend WithEvents TextBoxBed As TextBox
    Friend WithEvents TextBoxWard As TextBox
    Friend WithEvents ComboBoxSex As ComboBox
    Friend WithEvents TextBoxPatientAddress As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RichTextBoxDoctorFeedback As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxServerName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxServerPort As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUploadUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUploadUserName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxDicom As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFeedbackBy As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveFeedback As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerFeedBackOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFileType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxAge As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelClear As System.Windows.Forms.Label
    Friend WithEvents Sent As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FileLocation As DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber As DataGridViewTextBoxColumn
    Friend WithEvents PatientName As DataGridViewTextBoxColumn
    Friend WithEvents PatientAge As DataGridViewTextBoxColumn
    Friend WithEvents PatientSex As DataGridViewTextBoxColumn
    Friend WithEvents PatientAddress As DataGridViewTextBoxColumn
    Friend WithEvents PatientDistrict As DataGridViewTextBoxColumn
    Friend WithEvents PatientPS As DataGridViewTextBoxColumn
    Friend WithEvents PatientEmail As DataGridViewTextBoxColumn
    Friend WithEvents PatientPhone As DataGridViewTextBoxColumn
    Friend WithEvents PatientWard As DataGridViewTextBoxColumn
    Friend WithEvents PatientBed As DataGridViewTextBoxColumn
    Friend WithEvents PatientCabin As DataGridViewTextBoxColumn
    Friend WithEvents PatientHealthCardNo As DataGridViewTextBoxColumn
    Friend WithEvents TestName As DataGridViewTextBoxColumn
    Friend WithEvents ReferBy As DataGridViewTextBoxColumn
    Friend WithEvents FileName As DataGridViewTextBoxColumn
    Friend WithEvents FileType As DataGridViewTextBoxColumn
    Friend WithEvents Remarks As DataGridViewTextBoxColumn
    Friend WithEvents LabelClearGrid As Label
End Class
