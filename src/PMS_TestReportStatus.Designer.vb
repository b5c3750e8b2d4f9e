Partial Class PMS_TestReportStatus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DTPTo = New DateTimePicker()
        Label2 = New Label()
        DTPFrom = New DateTimePicker()
        Label1 = New Label()
        ButtonShow = New Button()
        DataGridView2 = New DataGridView()
        SelectRec = New DataGridViewCheckBoxColumn()
        TrackNumber = New DataGridViewTextBoxColumn()
        PatientName = New DataGridViewTextBoxColumn()
        PatientAge = New DataGridViewTextBoxColumn()
        PatientSex = New DataGridViewTextBoxColumn()
        ReportName = New DataGridViewTextBoxColumn()
        ReportStatus = New DataGridViewTextBoxColumn()
        StatusBy = New DataGridViewTextBoxColumn()
        StatusNote = New DataGridViewTextBoxColumn()
        StatusOn = New DataGridViewTextBoxColumn()
        TransferTo = New DataGridViewTextBoxColumn()
        PatientID = New DataGridViewTextBoxColumn()
        EntryOn = New DataGridViewTextBoxColumn()
        EntryBy = New DataGridViewTextBoxColumn()
        ReportFormat = New DataGridViewTextBoxColumn()
        ServiceList = New DataGridViewTextBoxColumn()
        PatientAddressLine1 = New DataGridViewTextBoxColumn()
        PatientCity = New DataGridViewTextBoxColumn()
        PatientPhone2 = New DataGridViewTextBoxColumn()
        ReportCode = New DataGridViewTextBoxColumn()
        ButtonReportApproved = New Button()
        ButtonTransfered = New Button()
        ButtonRejected = New Button()
        ComboBoxDepartment = New ComboBox()
        Label4 = New Label()
        RichTextBoxComments = New RichTextBox()
        RichTextBoxFindings = New RichTextBox()
        ComboBoxTestResults = New ComboBox()
        PictureBoxTrackNumberBarcode = New PictureBox()
        DataGridView1 = New DataGridView()
        TestCode = New DataGridViewTextBoxColumn()
        TEST_TYPE = New DataGridViewTextBoxColumn()
        TestName = New DataGridViewTextBoxColumn()
        EstimatedValue = New DataGridViewTextBoxColumn()
        NormalRange = New DataGridViewTextBoxColumn()
        TestDate = New DataGridViewTextBoxColumn()
        TestTime = New DataGridViewTextBoxColumn()
        TestBy = New DataGridViewTextBoxColumn()
        Charges = New DataGridViewTextBoxColumn()
        Remarks = New DataGridViewTextBoxColumn()
        TestMinValue = New DataGridViewTextBoxColumn()
        TestMaxValue = New DataGridViewTextBoxColumn()
        DataGridView3 = New DataGridView()
        field10 = New DataGridViewTextBoxColumn()
        field5 = New DataGridViewTextBoxColumn()
        DataFrom = New DataGridViewTextBoxColumn()
        ButtonShowReport = New Button()
        PrintDocument1 = New Printing.PrintDocument()
        PrintDialog1 = New PrintDialog()
        Label5 = New Label()
        Label6 = New Label()
        Label7 = New Label()
        ButtonShowTransfered = New Button()
        ButtonShowRejected = New Button()
        ComboBoxStatusNote = New ComboBox()
        ComboBoxTransferTo = New ComboBox()
        Label3 = New Label()
        TextBoxTransferToCode = New TextBox()
        ButtonShowApproved = New Button()
        ComboBoxComments = New ComboBox()
        ButtonClearComments = New Button()
        ButtonRemoveComments = New Button()
        ButtonAddComments = New Button()
        LabelSelectAl = New Label()
        LabelUnselectAll = New Label()
        ButtonRemoveStatusNote = New Button()
        ButtonAddStatusNote = New Button()
        LabelFooterTitle = New Label()
        ComboBoxDoctor = New ComboBox()
        Label8 = New Label()
        LabelTrackAndReport = New Label()
        ComboBoxTestComments = New ComboBox()
        GroupBoxSearch = New GroupBox()
        TextBoxSearchValue = New TextBox()
        TextBoxTrackNo = New TextBox()
        Label9 = New Label()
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
        DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn23 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn24 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn25 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn26 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn27 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn28 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn29 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn30 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn31 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn32 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn33 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn34 = New DataGridViewTextBoxColumn()
        LabelTotalTrack = New Label()
        ButtonSaveComment = New Button()
        RichTextBoxReportFooter = New RichTextBox()
        ButtonNonGeneratedReports = New Button()
        Label10 = New Label()
        CType(DataGridView2, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBoxTrackNumberBarcode, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView3, ComponentModel.ISupportInitialize).BeginInit()
        GroupBoxSearch.SuspendLayout()
        SuspendLayout()
        ' 
        ' DTPTo
        ' 
        DTPTo.CustomFormat = "dd/MM/yyyy"
        DTPTo.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DTPTo.Format = DateTimePickerFormat.Custom
        DTPTo.Location = New Point(286, 37)
        DTPTo.Name = "DTPTo"
        DTPTo.Size = New Size(104, 26)
        DTPTo.TabIndex = 990
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.BackColor = SystemColors.ActiveCaption
        Label2.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(211, 40)
        Label2.Name = "Label2"
        Label2.Size = New Size(66, 20)
        Label2.TabIndex = 989
        Label2.Text = "Date To"
        ' 
        ' DTPFrom
        ' 
        DTPFrom.CustomFormat = "dd/MM/yyyy"
        DTPFrom.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DTPFrom.Format = DateTimePickerFormat.Custom
        DTPFrom.Location = New Point(105, 37)
        DTPFrom.Name = "DTPFrom"
        DTPFrom.Size = New Size(104, 26)
        DTPFrom.TabIndex = 988
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = SystemColors.ActiveCaption
        Label1.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(3, 40)
        Label1.Name = "Label1"
        Label1.Size = New Size(85, 20)
        Label1.TabIndex = 987
        Label1.Text = "Date From"
        ' 
        ' ButtonShow
        ' 
        ButtonShow.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonShow.Location = New Point(394, 4)
        ButtonShow.Name = "ButtonShow"
        ButtonShow.Size = New Size(59, 61)
        ButtonShow.TabIndex = 992
        ButtonShow.Text = "&Show"
        ButtonShow.UseVisualStyleBackColor = True
        ' 
        ' DataGridView2
        ' 
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AllowUserToDeleteRows = False
        DataGridView2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New DataGridViewColumn() {SelectRec, TrackNumber, PatientName, PatientAge, PatientSex, ReportName, ReportStatus, StatusBy, StatusNote, StatusOn, TransferTo, PatientID, EntryOn, EntryBy, ReportFormat, ServiceList, PatientAddressLine1, PatientCity, PatientPhone2, ReportCode})
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = SystemColors.Window
        DataGridViewCellStyle1.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle1.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.[False]
        DataGridView2.DefaultCellStyle = DataGridViewCellStyle1
        DataGridView2.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView2.Location = New Point(6, 117)
        DataGridView2.Margin = New Padding(4)
        DataGridView2.Name = "DataGridView2"
        DataGridView2.Size = New Size(582, 180)
        DataGridView2.TabIndex = 991
        ' 
        ' SelectRec
        ' 
        SelectRec.HeaderText = ""
        SelectRec.Name = "SelectRec"
        SelectRec.Width = 40
        ' 
        ' TrackNumber
        ' 
        DataGridViewCellStyle2.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TrackNumber.DefaultCellStyle = DataGridViewCellStyle2
        TrackNumber.HeaderText = "TrackNumber"
        TrackNumber.Name = "TrackNumber"
        TrackNumber.ReadOnly = True
        ' 
        ' PatientName
        ' 
        DataGridViewCellStyle3.Font = New Font("Microsoft Sans Serif", 12F)
        PatientName.DefaultCellStyle = DataGridViewCellStyle3
        PatientName.HeaderText = "Patient Name"
        PatientName.Name = "PatientName"
        PatientName.ReadOnly = True
        ' 
        ' PatientAge
        ' 
        DataGridViewCellStyle4.Font = New Font("Microsoft Sans Serif", 12F)
        PatientAge.DefaultCellStyle = DataGridViewCellStyle4
        PatientAge.HeaderText = "PatientAge"
        PatientAge.Name = "PatientAge"
        PatientAge.ReadOnly = True
        ' 
        ' PatientSex
        ' 
        DataGridViewCellStyle5.Font = New Font("Microsoft Sans Serif", 12F)
        PatientSex.DefaultCellStyle = DataGridViewCellStyle5
        PatientSex.HeaderText = "Gender"
        PatientSex.Name = "PatientSex"
        PatientSex.ReadOnly = True
        ' 
        ' ReportName
        ' 
        DataGridViewCellStyle6.Font = New Font("Microsoft Sans Serif", 12F)
        ReportName.DefaultCellStyle = DataGridViewCellStyle6
        ReportName.HeaderText = "Report Name"
        ReportName.Name = "ReportName"
        ReportName.ReadOnly = True
        ' 
        ' ReportStatus
        ' 
        DataGridViewCellStyle7.Font = New Font("Microsoft Sans Serif", 12F)
        ReportStatus.DefaultCellStyle = DataGridViewCellStyle7
        ReportStatus.HeaderText = "Report Status"
        ReportStatus.Name = "ReportStatus"
        ' 
        ' StatusBy
        ' 
        DataGridViewCellStyle8.Font = New Font("Microsoft Sans Serif", 12F)
        StatusBy.DefaultCellStyle = DataGridViewCellStyle8
        StatusBy.HeaderText = "Status By"
        StatusBy.Name = "StatusBy"
        ' 
        ' StatusNote
        ' 
        DataGridViewCellStyle9.Font = New Font("Microsoft Sans Serif", 12F)
        StatusNote.DefaultCellStyle = DataGridViewCellStyle9
        StatusNote.HeaderText = "Status Note"
        StatusNote.Name = "StatusNote"
        ' 
        ' StatusOn
        ' 
        DataGridViewCellStyle10.Font = New Font("Microsoft Sans Serif", 12F)
        StatusOn.DefaultCellStyle = DataGridViewCellStyle10
        StatusOn.HeaderText = "Status On"
        StatusOn.Name = "StatusOn"
        ' 
        ' TransferTo
        ' 
        DataGridViewCellStyle11.Font = New Font("Microsoft Sans Serif", 12F)
        TransferTo.DefaultCellStyle = DataGridViewCellStyle11
        TransferTo.HeaderText = "Transfer To"
        TransferTo.Name = "TransferTo"
        ' 
        ' PatientID
        ' 
        DataGridViewCellStyle12.Font = New Font("Microsoft Sans Serif", 12F)
        PatientID.DefaultCellStyle = DataGridViewCellStyle12
        PatientID.HeaderText = "PatientID"
        PatientID.Name = "PatientID"
        PatientID.ReadOnly = True
        ' 
        ' EntryOn
        ' 
        DataGridViewCellStyle13.Font = New Font("Microsoft Sans Serif", 12F)
        EntryOn.DefaultCellStyle = DataGridViewCellStyle13
        EntryOn.HeaderText = "EntryOn"
        EntryOn.Name = "EntryOn"
        EntryOn.ReadOnly = True
        ' 
        ' EntryBy
        ' 
        DataGridViewCellStyle14.Font = New Font("Microsoft Sans Serif", 12F)
        EntryBy.DefaultCellStyle = DataGridViewCellStyle14
        EntryBy.HeaderText = "EntryBy"
        EntryBy.Name = "EntryBy"
        EntryBy.ReadOnly = True
        ' 
        ' ReportFormat
        ' 
        DataGridViewCellStyle15.Font = New Font("Microsoft Sans Serif", 12F)
        ReportFormat.DefaultCellStyle = DataGridViewCellStyle15
        ReportFormat.HeaderText = "Format"
        ReportFormat.Name = "ReportFormat"
        ReportFormat.ReadOnly = True
        ' 
        ' ServiceList
        ' 
        DataGridViewCellStyle16.Font = New Font("Microsoft Sans Serif", 12F)
        ServiceList.DefaultCellStyle = DataGridViewCellStyle16
        ServiceList.HeaderText = "ServiceList"
        ServiceList.Name = "ServiceList"
        ServiceList.ReadOnly = True
        ' 
        ' PatientAddressLine1
        ' 
        DataGridViewCellStyle17.Font = New Font("Microsoft Sans Serif", 12F)
        PatientAddressLine1.DefaultCellStyle = DataGridViewCellStyle17
        PatientAddressLine1.HeaderText = "Address"
        PatientAddressLine1.Name = "PatientAddressLine1"
        PatientAddressLine1.ReadOnly = True
        ' 
        ' PatientCity
        ' 
        DataGridViewCellStyle18.Font = New Font("Microsoft Sans Serif", 12F)
        PatientCity.DefaultCellStyle = DataGridViewCellStyle18
        PatientCity.HeaderText = "District"
        PatientCity.Name = "PatientCity"
        PatientCity.ReadOnly = True
        ' 
        ' PatientPhone2
        ' 
        DataGridViewCellStyle19.Font = New Font("Microsoft Sans Serif", 12F)
        PatientPhone2.DefaultCellStyle = DataGridViewCellStyle19
        PatientPhone2.HeaderText = "Mobile"
        PatientPhone2.Name = "PatientPhone2"
        PatientPhone2.ReadOnly = True
        ' 
        ' ReportCode
        ' 
        DataGridViewCellStyle20.Font = New Font("Microsoft Sans Serif", 12F)
        ReportCode.DefaultCellStyle = DataGridViewCellStyle20
        ReportCode.HeaderText = "ReportCode"
        ReportCode.Name = "ReportCode"
        ReportCode.ReadOnly = True
        ' 
        ' ButtonReportApproved
        ' 
        ButtonReportApproved.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonReportApproved.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonReportApproved.ForeColor = Color.Green
        ButtonReportApproved.Location = New Point(1039, 537)
        ButtonReportApproved.Name = "ButtonReportApproved"
        ButtonReportApproved.Size = New Size(102, 37)
        ButtonReportApproved.TabIndex = 986
        ButtonReportApproved.Text = "Approve"
        ButtonReportApproved.UseVisualStyleBackColor = True
        ' 
        ' ButtonTransfered
        ' 
        ButtonTransfered.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonTransfered.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonTransfered.ForeColor = Color.Navy
        ButtonTransfered.Location = New Point(1141, 537)
        ButtonTransfered.Name = "ButtonTransfered"
        ButtonTransfered.Size = New Size(102, 37)
        ButtonTransfered.TabIndex = 995
        ButtonTransfered.Text = "Transfer"
        ButtonTransfered.UseVisualStyleBackColor = True
        ' 
        ' ButtonRejected
        ' 
        ButtonRejected.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonRejected.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonRejected.ForeColor = Color.Maroon
        ButtonRejected.Location = New Point(1242, 537)
        ButtonRejected.Name = "ButtonRejected"
        ButtonRejected.Size = New Size(102, 37)
        ButtonRejected.TabIndex = 996
        ButtonRejected.Text = "Reject"
        ButtonRejected.UseVisualStyleBackColor = True
        ' 
        ' ComboBoxDepartment
        ' 
        ComboBoxDepartment.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxDepartment.FormattingEnabled = True
        ComboBoxDepartment.Location = New Point(105, 6)
        ComboBoxDepartment.Name = "ComboBoxDepartment"
        ComboBoxDepartment.Size = New Size(286, 28)
        ComboBoxDepartment.TabIndex = 998
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = SystemColors.ActiveCaption
        Label4.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label4.Location = New Point(3, 9)
        Label4.Name = "Label4"
        Label4.Size = New Size(94, 20)
        Label4.TabIndex = 999
        Label4.Text = "Department"
        ' 
        ' RichTextBoxComments
        ' 
        RichTextBoxComments.AcceptsTab = True
        RichTextBoxComments.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        RichTextBoxComments.BackColor = SystemColors.Window
        RichTextBoxComments.EnableAutoDragDrop = True
        RichTextBoxComments.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBoxComments.Location = New Point(595, 364)
        RichTextBoxComments.Name = "RichTextBoxComments"
        RichTextBoxComments.Size = New Size(747, 62)
        RichTextBoxComments.TabIndex = 1001
        RichTextBoxComments.Text = ""
        RichTextBoxComments.WordWrap = False
        ' 
        ' RichTextBoxFindings
        ' 
        RichTextBoxFindings.AcceptsTab = True
        RichTextBoxFindings.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        RichTextBoxFindings.EnableAutoDragDrop = True
        RichTextBoxFindings.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBoxFindings.Location = New Point(6, 335)
        RichTextBoxFindings.Name = "RichTextBoxFindings"
        RichTextBoxFindings.Size = New Size(582, 91)
        RichTextBoxFindings.TabIndex = 1000
        RichTextBoxFindings.Text = ""
        RichTextBoxFindings.WordWrap = False
        ' 
        ' ComboBoxTestResults
        ' 
        ComboBoxTestResults.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxTestResults.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxTestResults.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ComboBoxTestResults.ForeColor = Color.FromArgb(CByte(192), CByte(64), CByte(0))
        ComboBoxTestResults.FormattingEnabled = True
        ComboBoxTestResults.Location = New Point(676, 186)
        ComboBoxTestResults.Name = "ComboBoxTestResults"
        ComboBoxTestResults.Size = New Size(62, 26)
        ComboBoxTestResults.TabIndex = 1004
        ComboBoxTestResults.Text = "123"
        ComboBoxTestResults.Visible = False
        ' 
        ' PictureBoxTrackNumberBarcode
        ' 
        PictureBoxTrackNumberBarcode.Location = New Point(676, 219)
        PictureBoxTrackNumberBarcode.Margin = New Padding(4)
        PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        PictureBoxTrackNumberBarcode.Size = New Size(213, 21)
        PictureBoxTrackNumberBarcode.TabIndex = 1002
        PictureBoxTrackNumberBarcode.TabStop = False
        PictureBoxTrackNumberBarcode.Visible = False
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = Color.LightYellow
        DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {TestCode, TEST_TYPE, TestName, EstimatedValue, NormalRange, TestDate, TestTime, TestBy, Charges, Remarks, TestMinValue, TestMaxValue})
        DataGridView1.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New Point(591, 118)
        DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle22.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = SystemColors.Control
        DataGridViewCellStyle22.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle22.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = DataGridViewTriState.[True]
        DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        DataGridViewCellStyle23.Font = New Font("Calibri", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle23
        DataGridView1.RowTemplate.Height = 26
        DataGridView1.Size = New Size(755, 180)
        DataGridView1.TabIndex = 1003
        ' 
        ' TestCode
        ' 
        DataGridViewCellStyle24.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TestCode.DefaultCellStyle = DataGridViewCellStyle24
        TestCode.HeaderText = "Code"
        TestCode.Name = "TestCode"
        TestCode.ReadOnly = True
        TestCode.Visible = False
        TestCode.Width = 60
        ' 
        ' TEST_TYPE
        ' 
        DataGridViewCellStyle25.Font = New Font("Calibri", 12F)
        TEST_TYPE.DefaultCellStyle = DataGridViewCellStyle25
        TEST_TYPE.HeaderText = "Type"
        TEST_TYPE.Name = "TEST_TYPE"
        TEST_TYPE.Visible = False
        TEST_TYPE.Width = 150
        ' 
        ' TestName
        ' 
        DataGridViewCellStyle26.Font = New Font("Calibri", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TestName.DefaultCellStyle = DataGridViewCellStyle26
        TestName.HeaderText = "Test"
        TestName.Name = "TestName"
        TestName.ReadOnly = True
        TestName.Width = 200
        ' 
        ' EstimatedValue
        ' 
        DataGridViewCellStyle27.Font = New Font("Calibri", 12.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        EstimatedValue.DefaultCellStyle = DataGridViewCellStyle27
        EstimatedValue.HeaderText = "Results"
        EstimatedValue.Name = "EstimatedValue"
        EstimatedValue.Resizable = DataGridViewTriState.[False]
        ' 
        ' NormalRange
        ' 
        DataGridViewCellStyle28.Font = New Font("Calibri", 12F)
        NormalRange.DefaultCellStyle = DataGridViewCellStyle28
        NormalRange.HeaderText = "Normal Range"
        NormalRange.Name = "NormalRange"
        NormalRange.ReadOnly = True
        NormalRange.Width = 180
        ' 
        ' TestDate
        ' 
        TestDate.HeaderText = "Test Date "
        TestDate.Name = "TestDate"
        TestDate.Resizable = DataGridViewTriState.[True]
        TestDate.Width = 80
        ' 
        ' TestTime
        ' 
        DataGridViewCellStyle29.Format = "T"
        DataGridViewCellStyle29.NullValue = Nothing
        TestTime.DefaultCellStyle = DataGridViewCellStyle29
        TestTime.HeaderText = "Test For/Other"
        TestTime.Name = "TestTime"
        TestTime.Width = 120
        ' 
        ' TestBy
        ' 
        TestBy.HeaderText = "Test By"
        TestBy.Name = "TestBy"
        TestBy.Resizable = DataGridViewTriState.[True]
        TestBy.SortMode = DataGridViewColumnSortMode.NotSortable
        ' 
        ' Charges
        ' 
        Charges.HeaderText = "Charges"
        Charges.Name = "Charges"
        Charges.Resizable = DataGridViewTriState.[True]
        Charges.SortMode = DataGridViewColumnSortMode.NotSortable
        ' 
        ' Remarks
        ' 
        Remarks.HeaderText = "Remarks"
        Remarks.Name = "Remarks"
        Remarks.Width = 200
        ' 
        ' TestMinValue
        ' 
        TestMinValue.HeaderText = "MIN"
        TestMinValue.Name = "TestMinValue"
        ' 
        ' TestMaxValue
        ' 
        TestMaxValue.HeaderText = "MAX"
        TestMaxValue.Name = "TestMaxValue"
        ' 
        ' DataGridView3
        ' 
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.AllowUserToDeleteRows = False
        DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle30.BackColor = Color.LightYellow
        DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle30
        DataGridView3.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DataGridView3.BackgroundColor = Color.Black
        DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView3.Columns.AddRange(New DataGridViewColumn() {field10, field5, DataFrom})
        DataGridView3.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView3.Location = New Point(1283, 6)
        DataGridView3.Name = "DataGridView3"
        DataGridViewCellStyle31.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = SystemColors.Control
        DataGridViewCellStyle31.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle31.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = DataGridViewTriState.[True]
        DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        DataGridView3.RowHeadersVisible = False
        DataGridViewCellStyle32.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle32
        DataGridView3.RowTemplate.Height = 26
        DataGridView3.Size = New Size(62, 68)
        DataGridView3.TabIndex = 1005
        DataGridView3.Visible = False
        ' 
        ' field10
        ' 
        field10.HeaderText = "Test"
        field10.Name = "field10"
        field10.Width = 65
        ' 
        ' field5
        ' 
        field5.HeaderText = "Value"
        field5.Name = "field5"
        field5.Width = 60
        ' 
        ' DataFrom
        ' 
        DataFrom.HeaderText = "From"
        DataFrom.Name = "DataFrom"
        DataFrom.Width = 70
        ' 
        ' ButtonShowReport
        ' 
        ButtonShowReport.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ButtonShowReport.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonShowReport.ForeColor = Color.Navy
        ButtonShowReport.Location = New Point(467, 302)
        ButtonShowReport.Name = "ButtonShowReport"
        ButtonShowReport.Size = New Size(121, 28)
        ButtonShowReport.TabIndex = 1006
        ButtonShowReport.Text = "Report Preview"
        ButtonShowReport.UseVisualStyleBackColor = True
        ' 
        ' PrintDialog1
        ' 
        PrintDialog1.UseEXDialog = True
        ' 
        ' Label5
        ' 
        Label5.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label5.AutoSize = True
        Label5.BackColor = SystemColors.ActiveCaption
        Label5.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label5.Location = New Point(595, 434)
        Label5.Name = "Label5"
        Label5.Size = New Size(94, 20)
        Label5.TabIndex = 1007
        Label5.Text = "Status Note"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.BackColor = SystemColors.ActiveCaption
        Label6.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label6.Location = New Point(4, 314)
        Label6.Name = "Label6"
        Label6.Size = New Size(69, 20)
        Label6.TabIndex = 1008
        Label6.Text = "Findings"
        ' 
        ' Label7
        ' 
        Label7.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label7.AutoSize = True
        Label7.BackColor = SystemColors.ActiveCaption
        Label7.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label7.Location = New Point(595, 311)
        Label7.Name = "Label7"
        Label7.Size = New Size(86, 20)
        Label7.TabIndex = 1009
        Label7.Text = "Comments"
        ' 
        ' ButtonShowTransfered
        ' 
        ButtonShowTransfered.BackColor = Color.LightSteelBlue
        ButtonShowTransfered.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonShowTransfered.Location = New Point(542, 4)
        ButtonShowTransfered.Name = "ButtonShowTransfered"
        ButtonShowTransfered.Size = New Size(95, 61)
        ButtonShowTransfered.TabIndex = 1010
        ButtonShowTransfered.Text = "&Show Transfered"
        ButtonShowTransfered.UseVisualStyleBackColor = False
        ' 
        ' ButtonShowRejected
        ' 
        ButtonShowRejected.BackColor = Color.MistyRose
        ButtonShowRejected.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonShowRejected.Location = New Point(636, 4)
        ButtonShowRejected.Name = "ButtonShowRejected"
        ButtonShowRejected.Size = New Size(82, 61)
        ButtonShowRejected.TabIndex = 1011
        ButtonShowRejected.Text = "&Show Rejected"
        ButtonShowRejected.UseVisualStyleBackColor = False
        ' 
        ' ComboBoxStatusNote
        ' 
        ComboBoxStatusNote.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxStatusNote.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxStatusNote.FormattingEnabled = True
        ComboBoxStatusNote.Items.AddRange(New Object() {"", "Repeat Test"})
        ComboBoxStatusNote.Location = New Point(595, 458)
        ComboBoxStatusNote.Name = "ComboBoxStatusNote"
        ComboBoxStatusNote.Size = New Size(747, 28)
        ComboBoxStatusNote.TabIndex = 1012
        ' 
        ' ComboBoxTransferTo
        ' 
        ComboBoxTransferTo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxTransferTo.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxTransferTo.FormattingEnabled = True
        ComboBoxTransferTo.Location = New Point(595, 507)
        ComboBoxTransferTo.Name = "ComboBoxTransferTo"
        ComboBoxTransferTo.Size = New Size(675, 28)
        ComboBoxTransferTo.TabIndex = 1014
        ' 
        ' Label3
        ' 
        Label3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label3.AutoSize = True
        Label3.BackColor = SystemColors.ActiveCaption
        Label3.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label3.Location = New Point(595, 487)
        Label3.Name = "Label3"
        Label3.Size = New Size(90, 20)
        Label3.TabIndex = 1013
        Label3.Text = "Transfer To"
        ' 
        ' TextBoxTransferToCode
        ' 
        TextBoxTransferToCode.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxTransferToCode.BackColor = Color.LightYellow
        TextBoxTransferToCode.BorderStyle = BorderStyle.FixedSingle
        TextBoxTransferToCode.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBoxTransferToCode.Location = New Point(1273, 507)
        TextBoxTransferToCode.Margin = New Padding(4)
        TextBoxTransferToCode.Name = "TextBoxTransferToCode"
        TextBoxTransferToCode.Size = New Size(70, 26)
        TextBoxTransferToCode.TabIndex = 1015
        ' 
        ' ButtonShowApproved
        ' 
        ButtonShowApproved.BackColor = Color.LightGreen
        ButtonShowApproved.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonShowApproved.Location = New Point(453, 4)
        ButtonShowApproved.Name = "ButtonShowApproved"
        ButtonShowApproved.Size = New Size(89, 61)
        ButtonShowApproved.TabIndex = 1016
        ButtonShowApproved.Text = "&Show Approved"
        ButtonShowApproved.UseVisualStyleBackColor = False
        ' 
        ' ComboBoxComments
        ' 
        ComboBoxComments.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxComments.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxComments.FormattingEnabled = True
        ComboBoxComments.Items.AddRange(New Object() {"", "Repeat Test"})
        ComboBoxComments.Location = New Point(595, 335)
        ComboBoxComments.Name = "ComboBoxComments"
        ComboBoxComments.Size = New Size(619, 28)
        ComboBoxComments.TabIndex = 1018
        ' 
        ' ButtonClearComments
        ' 
        ButtonClearComments.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonClearComments.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonClearComments.Location = New Point(1269, 335)
        ButtonClearComments.Name = "ButtonClearComments"
        ButtonClearComments.Size = New Size(74, 28)
        ButtonClearComments.TabIndex = 1019
        ButtonClearComments.Text = "&Clear"
        ButtonClearComments.UseVisualStyleBackColor = True
        ' 
        ' ButtonRemoveComments
        ' 
        ButtonRemoveComments.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonRemoveComments.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ButtonRemoveComments.BackgroundImageLayout = ImageLayout.Stretch
        ButtonRemoveComments.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonRemoveComments.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        ButtonRemoveComments.Location = New Point(1243, 335)
        ButtonRemoveComments.Name = "ButtonRemoveComments"
        ButtonRemoveComments.Size = New Size(25, 28)
        ButtonRemoveComments.TabIndex = 1021
        ButtonRemoveComments.Text = "-"
        ButtonRemoveComments.UseVisualStyleBackColor = True
        ' 
        ' ButtonAddComments
        ' 
        ButtonAddComments.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonAddComments.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ButtonAddComments.BackgroundImageLayout = ImageLayout.Stretch
        ButtonAddComments.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonAddComments.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        ButtonAddComments.Location = New Point(1218, 335)
        ButtonAddComments.Name = "ButtonAddComments"
        ButtonAddComments.Size = New Size(25, 28)
        ButtonAddComments.TabIndex = 1020
        ButtonAddComments.Text = "+"
        ButtonAddComments.UseVisualStyleBackColor = True
        ' 
        ' LabelSelectAl
        ' 
        LabelSelectAl.AutoSize = True
        LabelSelectAl.BackColor = SystemColors.ActiveCaption
        LabelSelectAl.BorderStyle = BorderStyle.FixedSingle
        LabelSelectAl.Cursor = Cursors.Hand
        LabelSelectAl.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelSelectAl.ForeColor = Color.Navy
        LabelSelectAl.Location = New Point(47, 93)
        LabelSelectAl.Name = "LabelSelectAl"
        LabelSelectAl.Size = New Size(87, 22)
        LabelSelectAl.TabIndex = 1022
        LabelSelectAl.Text = "Select All"
        ' 
        ' LabelUnselectAll
        ' 
        LabelUnselectAll.AutoSize = True
        LabelUnselectAll.BackColor = SystemColors.ActiveCaption
        LabelUnselectAll.BorderStyle = BorderStyle.FixedSingle
        LabelUnselectAll.Cursor = Cursors.Hand
        LabelUnselectAll.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelUnselectAll.ForeColor = Color.Navy
        LabelUnselectAll.Location = New Point(137, 93)
        LabelUnselectAll.Name = "LabelUnselectAll"
        LabelUnselectAll.Size = New Size(107, 22)
        LabelUnselectAll.TabIndex = 1023
        LabelUnselectAll.Text = "Unselect All"
        ' 
        ' ButtonRemoveStatusNote
        ' 
        ButtonRemoveStatusNote.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonRemoveStatusNote.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ButtonRemoveStatusNote.BackgroundImageLayout = ImageLayout.Stretch
        ButtonRemoveStatusNote.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonRemoveStatusNote.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        ButtonRemoveStatusNote.Location = New Point(742, 430)
        ButtonRemoveStatusNote.Name = "ButtonRemoveStatusNote"
        ButtonRemoveStatusNote.Size = New Size(30, 27)
        ButtonRemoveStatusNote.TabIndex = 1025
        ButtonRemoveStatusNote.Text = "-"
        ButtonRemoveStatusNote.UseVisualStyleBackColor = True
        ' 
        ' ButtonAddStatusNote
        ' 
        ButtonAddStatusNote.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonAddStatusNote.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ButtonAddStatusNote.BackgroundImageLayout = ImageLayout.Stretch
        ButtonAddStatusNote.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonAddStatusNote.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        ButtonAddStatusNote.Location = New Point(712, 430)
        ButtonAddStatusNote.Name = "ButtonAddStatusNote"
        ButtonAddStatusNote.Size = New Size(31, 27)
        ButtonAddStatusNote.TabIndex = 1024
        ButtonAddStatusNote.Text = "+"
        ButtonAddStatusNote.UseVisualStyleBackColor = True
        ' 
        ' LabelFooterTitle
        ' 
        LabelFooterTitle.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LabelFooterTitle.AutoSize = True
        LabelFooterTitle.BackColor = SystemColors.ActiveCaption
        LabelFooterTitle.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelFooterTitle.Location = New Point(4, 433)
        LabelFooterTitle.Name = "LabelFooterTitle"
        LabelFooterTitle.Size = New Size(89, 20)
        LabelFooterTitle.TabIndex = 1027
        LabelFooterTitle.Text = "Footer Title"
        ' 
        ' ComboBoxDoctor
        ' 
        ComboBoxDoctor.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ComboBoxDoctor.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxDoctor.FormattingEnabled = True
        ComboBoxDoctor.Location = New Point(872, 32)
        ComboBoxDoctor.Name = "ComboBoxDoctor"
        ComboBoxDoctor.Size = New Size(405, 24)
        ComboBoxDoctor.TabIndex = 1028
        ' 
        ' Label8
        ' 
        Label8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label8.AutoSize = True
        Label8.BackColor = SystemColors.ActiveCaption
        Label8.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label8.Location = New Point(869, 10)
        Label8.Name = "Label8"
        Label8.Size = New Size(103, 20)
        Label8.TabIndex = 1029
        Label8.Text = "Doctor Name"
        ' 
        ' LabelTrackAndReport
        ' 
        LabelTrackAndReport.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelTrackAndReport.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(255))
        LabelTrackAndReport.BorderStyle = BorderStyle.FixedSingle
        LabelTrackAndReport.Cursor = Cursors.Hand
        LabelTrackAndReport.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelTrackAndReport.ForeColor = Color.Navy
        LabelTrackAndReport.Location = New Point(270, 309)
        LabelTrackAndReport.Name = "LabelTrackAndReport"
        LabelTrackAndReport.Size = New Size(172, 18)
        LabelTrackAndReport.TabIndex = 1030
        LabelTrackAndReport.Text = "Track Number"
        LabelTrackAndReport.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ComboBoxTestComments
        ' 
        ComboBoxTestComments.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxTestComments.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxTestComments.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ComboBoxTestComments.ForeColor = Color.FromArgb(CByte(192), CByte(64), CByte(0))
        ComboBoxTestComments.FormattingEnabled = True
        ComboBoxTestComments.Items.AddRange(New Object() {"Negative", "Positive"})
        ComboBoxTestComments.Location = New Point(676, 247)
        ComboBoxTestComments.Name = "ComboBoxTestComments"
        ComboBoxTestComments.Size = New Size(140, 26)
        ComboBoxTestComments.TabIndex = 1031
        ComboBoxTestComments.Text = "Negative"
        ComboBoxTestComments.Visible = False
        ' 
        ' GroupBoxSearch
        ' 
        GroupBoxSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        GroupBoxSearch.Controls.Add(TextBoxSearchValue)
        GroupBoxSearch.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupBoxSearch.ForeColor = Color.Navy
        GroupBoxSearch.Location = New Point(442, 76)
        GroupBoxSearch.Name = "GroupBoxSearch"
        GroupBoxSearch.Size = New Size(145, 40)
        GroupBoxSearch.TabIndex = 1032
        GroupBoxSearch.TabStop = False
        GroupBoxSearch.Text = "Search"
        ' 
        ' TextBoxSearchValue
        ' 
        TextBoxSearchValue.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TextBoxSearchValue.BackColor = Color.AliceBlue
        TextBoxSearchValue.BorderStyle = BorderStyle.FixedSingle
        TextBoxSearchValue.Font = New Font("Microsoft Sans Serif", 11F)
        TextBoxSearchValue.ForeColor = Color.Black
        TextBoxSearchValue.Location = New Point(3, 14)
        TextBoxSearchValue.Margin = New Padding(0)
        TextBoxSearchValue.Name = "TextBoxSearchValue"
        TextBoxSearchValue.Size = New Size(138, 24)
        TextBoxSearchValue.TabIndex = 15
        ' 
        ' TextBoxTrackNo
        ' 
        TextBoxTrackNo.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBoxTrackNo.Location = New Point(305, 88)
        TextBoxTrackNo.Name = "TextBoxTrackNo"
        TextBoxTrackNo.Size = New Size(131, 26)
        TextBoxTrackNo.TabIndex = 1033
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.BackColor = SystemColors.ActiveCaption
        Label9.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label9.Location = New Point(251, 91)
        Label9.Name = "Label9"
        Label9.Size = New Size(52, 20)
        Label9.TabIndex = 1034
        Label9.Text = "Track:"
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.HeaderText = "TrackNumber"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.HeaderText = "Report Name"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.HeaderText = "PatientID"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.HeaderText = "EntryOn"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.HeaderText = "EntryBy"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.HeaderText = "Format"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.HeaderText = "ServiceList"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.HeaderText = "Patient Name"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.HeaderText = "Sex"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.HeaderText = "Address"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewTextBoxColumn11.HeaderText = "District"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.HeaderText = "Mobile"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "BirthDate"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "ReportCode"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewCellStyle33.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle33
        DataGridViewTextBoxColumn15.HeaderText = "Code"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.Visible = False
        DataGridViewTextBoxColumn15.Width = 60
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewCellStyle34.Font = New Font("Calibri", 12F)
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle34
        DataGridViewTextBoxColumn16.HeaderText = "Type"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.Width = 150
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewCellStyle35.Font = New Font("Calibri", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle35
        DataGridViewTextBoxColumn17.HeaderText = "Test"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn17.Width = 200
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewCellStyle36.Font = New Font("Calibri", 12.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle36
        DataGridViewTextBoxColumn18.HeaderText = "Results"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.ReadOnly = True
        DataGridViewTextBoxColumn18.Resizable = DataGridViewTriState.[False]
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewCellStyle37.Font = New Font("Calibri", 12F)
        DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle37
        DataGridViewTextBoxColumn19.HeaderText = "Normal Range"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Width = 125
        ' 
        ' DataGridViewTextBoxColumn20
        ' 
        DataGridViewCellStyle38.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle38
        DataGridViewTextBoxColumn20.HeaderText = "Test Date "
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        DataGridViewTextBoxColumn20.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn20.Visible = False
        DataGridViewTextBoxColumn20.Width = 80
        ' 
        ' DataGridViewTextBoxColumn21
        ' 
        DataGridViewCellStyle39.Format = "T"
        DataGridViewCellStyle39.NullValue = Nothing
        DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn21.HeaderText = "Test For/Other"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.Visible = False
        DataGridViewTextBoxColumn21.Width = 80
        ' 
        ' DataGridViewTextBoxColumn22
        ' 
        DataGridViewCellStyle40.Font = New Font("Calibri", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn22.HeaderText = "Test By"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.ReadOnly = True
        DataGridViewTextBoxColumn22.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn22.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn22.Width = 200
        ' 
        ' DataGridViewTextBoxColumn23
        ' 
        DataGridViewCellStyle41.Font = New Font("Calibri", 12.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn23.HeaderText = "Charges"
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn23.SortMode = DataGridViewColumnSortMode.NotSortable
        ' 
        ' DataGridViewTextBoxColumn24
        ' 
        DataGridViewCellStyle42.Font = New Font("Calibri", 12F)
        DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle42
        DataGridViewTextBoxColumn24.HeaderText = "Remarks"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.ReadOnly = True
        DataGridViewTextBoxColumn24.Width = 200
        ' 
        ' DataGridViewTextBoxColumn25
        ' 
        DataGridViewTextBoxColumn25.HeaderText = "Test"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn25.Width = 65
        ' 
        ' DataGridViewTextBoxColumn26
        ' 
        DataGridViewCellStyle43.Format = "T"
        DataGridViewCellStyle43.NullValue = Nothing
        DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn26.HeaderText = "Value"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.Width = 60
        ' 
        ' DataGridViewTextBoxColumn27
        ' 
        DataGridViewTextBoxColumn27.HeaderText = "From"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn27.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn27.Width = 70
        ' 
        ' DataGridViewTextBoxColumn28
        ' 
        DataGridViewTextBoxColumn28.HeaderText = "Charges"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn28.SortMode = DataGridViewColumnSortMode.NotSortable
        ' 
        ' DataGridViewTextBoxColumn29
        ' 
        DataGridViewTextBoxColumn29.HeaderText = "Remarks"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.Width = 200
        ' 
        ' DataGridViewTextBoxColumn30
        ' 
        DataGridViewTextBoxColumn30.HeaderText = "Test"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.Width = 65
        ' 
        ' DataGridViewTextBoxColumn31
        ' 
        DataGridViewTextBoxColumn31.HeaderText = "Value"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.Width = 60
        ' 
        ' DataGridViewTextBoxColumn32
        ' 
        DataGridViewTextBoxColumn32.HeaderText = "From"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.Width = 70
        ' 
        ' DataGridViewTextBoxColumn33
        ' 
        DataGridViewTextBoxColumn33.HeaderText = "Value"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.Width = 60
        ' 
        ' DataGridViewTextBoxColumn34
        ' 
        DataGridViewTextBoxColumn34.HeaderText = "From"
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.Width = 70
        ' 
        ' LabelTotalTrack
        ' 
        LabelTotalTrack.AutoSize = True
        LabelTotalTrack.BackColor = SystemColors.ActiveCaption
        LabelTotalTrack.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelTotalTrack.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        LabelTotalTrack.Location = New Point(88, 303)
        LabelTotalTrack.Name = "LabelTotalTrack"
        LabelTotalTrack.Size = New Size(121, 20)
        LabelTotalTrack.TabIndex = 1035
        LabelTotalTrack.Text = "Total Records"
        ' 
        ' ButtonSaveComment
        ' 
        ButtonSaveComment.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonSaveComment.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonSaveComment.Location = New Point(1269, 428)
        ButtonSaveComment.Name = "ButtonSaveComment"
        ButtonSaveComment.Size = New Size(74, 30)
        ButtonSaveComment.TabIndex = 1036
        ButtonSaveComment.Text = "Save"
        ButtonSaveComment.UseVisualStyleBackColor = True
        ' 
        ' RichTextBoxReportFooter
        ' 
        RichTextBoxReportFooter.AcceptsTab = True
        RichTextBoxReportFooter.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        RichTextBoxReportFooter.EnableAutoDragDrop = True
        RichTextBoxReportFooter.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBoxReportFooter.Location = New Point(7, 458)
        RichTextBoxReportFooter.Name = "RichTextBoxReportFooter"
        RichTextBoxReportFooter.Size = New Size(581, 77)
        RichTextBoxReportFooter.TabIndex = 1037
        RichTextBoxReportFooter.Text = ""
        RichTextBoxReportFooter.WordWrap = False
        ' 
        ' ButtonNonGeneratedReports
        ' 
        ButtonNonGeneratedReports.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonNonGeneratedReports.Location = New Point(719, 4)
        ButtonNonGeneratedReports.Name = "ButtonNonGeneratedReports"
        ButtonNonGeneratedReports.Size = New Size(115, 61)
        ButtonNonGeneratedReports.TabIndex = 1038
        ButtonNonGeneratedReports.Text = "Non-Generated Reports"
        ButtonNonGeneratedReports.UseVisualStyleBackColor = True
        ' 
        ' Label10
        ' 
        Label10.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label10.AutoSize = True
        Label10.BackColor = SystemColors.ActiveCaption
        Label10.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = Color.Navy
        Label10.Location = New Point(1039, 316)
        Label10.Name = "Label10"
        Label10.Size = New Size(171, 17)
        Label10.TabIndex = 1039
        Label10.Text = "For multiline use # symbol"
        ' 
        ' PMS_TestReportStatus
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ActiveCaption
        ClientSize = New Size(1347, 576)
        Controls.Add(Label10)
        Controls.Add(ButtonNonGeneratedReports)
        Controls.Add(RichTextBoxReportFooter)
        Controls.Add(ButtonSaveComment)
        Controls.Add(LabelTotalTrack)
        Controls.Add(Label9)
        Controls.Add(TextBoxTrackNo)
        Controls.Add(GroupBoxSearch)
        Controls.Add(ComboBoxTestComments)
        Controls.Add(LabelTrackAndReport)
        Controls.Add(Label8)
        Controls.Add(ComboBoxDoctor)
        Controls.Add(LabelFooterTitle)
        Controls.Add(ButtonRemoveStatusNote)
        Controls.Add(ButtonAddStatusNote)
        Controls.Add(LabelSelectAl)
        Controls.Add(LabelUnselectAll)
        Controls.Add(ButtonRemoveComments)
        Controls.Add(ButtonAddComments)
        Controls.Add(ButtonClearComments)
        Controls.Add(ComboBoxComments)
        Controls.Add(ButtonShowApproved)
        Controls.Add(TextBoxTransferToCode)
        Controls.Add(ComboBoxTransferTo)
        Controls.Add(Label3)
        Controls.Add(ComboBoxStatusNote)
        Controls.Add(ButtonShowRejected)
        Controls.Add(ButtonShowTransfered)
        Controls.Add(Label7)
        Controls.Add(Label6)
        Controls.Add(Label5)
        Controls.Add(ButtonShowReport)
        Controls.Add(DataGridView3)
        Controls.Add(ComboBoxTestResults)
        Controls.Add(PictureBoxTrackNumberBarcode)
        Controls.Add(DataGridView1)
        Controls.Add(RichTextBoxComments)
        Controls.Add(RichTextBoxFindings)
        Controls.Add(Label4)
        Controls.Add(ComboBoxDepartment)
        Controls.Add(ButtonRejected)
        Controls.Add(ButtonTransfered)
        Controls.Add(DTPTo)
        Controls.Add(Label2)
        Controls.Add(DTPFrom)
        Controls.Add(Label1)
        Controls.Add(ButtonShow)
        Controls.Add(DataGridView2)
        Controls.Add(ButtonReportApproved)
        Name = "PMS_TestReportStatus"
        Text = "PMS_TestReportStatus"
        CType(DataGridView2, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBoxTrackNumberBarcode, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView3, ComponentModel.ISupportInitialize).EndInit()
        GroupBoxSearch.ResumeLayout(False)
        GroupBoxSearch.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
