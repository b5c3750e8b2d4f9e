<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_ReportDeliveryOnApproval
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBoxReportRemarks = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTrackTestImages = New System.Windows.Forms.ComboBox()
        Me.CheckBoxChart = New System.Windows.Forms.CheckBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ButtonShowRecords = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.LabelActivity = New System.Windows.Forms.Label()
        Me.ButtonSaveRemarks = New System.Windows.Forms.Button()
        Me.ButtonReportCollectionDelivery = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.PictureBoxPathologyTest = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SelectedRecord = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientPhone2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientEmailAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefaultFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportCollectionNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportDeliveryNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientRegistrationType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DueAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonReport = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TrackNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Report = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportStatusDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SatatusNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonReportMail = New System.Windows.Forms.Button()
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
        Me.DateTimePickerDeliveryDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePickerDeliveryDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonNonGeneratedReports = New System.Windows.Forms.Button()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPathologyTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBoxReportRemarks
        '
        Me.ComboBoxReportRemarks.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReportRemarks.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReportRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBoxReportRemarks.FormattingEnabled = True
        Me.ComboBoxReportRemarks.Items.AddRange(New Object() {""})
        Me.ComboBoxReportRemarks.Location = New System.Drawing.Point(164, 214)
        Me.ComboBoxReportRemarks.Name = "ComboBoxReportRemarks"
        Me.ComboBoxReportRemarks.Size = New System.Drawing.Size(474, 24)
        Me.ComboBoxReportRemarks.Sorted = True
        Me.ComboBoxReportRemarks.TabIndex = 716
        '
        'ComboBoxTrackTestImages
        '
        Me.ComboBoxTrackTestImages.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxTrackTestImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrackTestImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrackTestImages.FormattingEnabled = True
        Me.ComboBoxTrackTestImages.Location = New System.Drawing.Point(928, 208)
        Me.ComboBoxTrackTestImages.Name = "ComboBoxTrackTestImages"
        Me.ComboBoxTrackTestImages.Size = New System.Drawing.Size(130, 24)
        Me.ComboBoxTrackTestImages.TabIndex = 714
        '
        'CheckBoxChart
        '
        Me.CheckBoxChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxChart.AutoSize = True
        Me.CheckBoxChart.Checked = True
        Me.CheckBoxChart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxChart.Location = New System.Drawing.Point(969, 175)
        Me.CheckBoxChart.Name = "CheckBoxChart"
        Me.CheckBoxChart.Size = New System.Drawing.Size(51, 17)
        Me.CheckBoxChart.TabIndex = 713
        Me.CheckBoxChart.Text = "Chart"
        Me.CheckBoxChart.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BorderlineColor = System.Drawing.Color.Gray
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BorderColor = System.Drawing.Color.White
        Legend1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(928, 238)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(130, 127)
        Me.Chart1.TabIndex = 712
        Me.Chart1.Text = "Chart1"
        '
        'CheckBoxPad
        '
        Me.CheckBoxPad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPad.AutoSize = True
        Me.CheckBoxPad.Location = New System.Drawing.Point(914, 474)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxPad.TabIndex = 711
        Me.CheckBoxPad.Text = "Pad"
        Me.CheckBoxPad.UseVisualStyleBackColor = True
        '
        'ButtonShowRecords
        '
        Me.ButtonShowRecords.Location = New System.Drawing.Point(207, 112)
        Me.ButtonShowRecords.Name = "ButtonShowRecords"
        Me.ButtonShowRecords.Size = New System.Drawing.Size(70, 27)
        Me.ButtonShowRecords.TabIndex = 710
        Me.ButtonShowRecords.Text = "S&how"
        Me.ButtonShowRecords.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(292, 113)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 25)
        Me.Label14.TabIndex = 709
        Me.Label14.Text = "Track No.:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'LabelActivity
        '
        Me.LabelActivity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelActivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelActivity.ForeColor = System.Drawing.Color.Green
        Me.LabelActivity.Location = New System.Drawing.Point(4, 8)
        Me.LabelActivity.Name = "LabelActivity"
        Me.LabelActivity.Size = New System.Drawing.Size(1072, 42)
        Me.LabelActivity.TabIndex = 718
        Me.LabelActivity.Text = "Report Delivery On Approval"
        Me.LabelActivity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSaveRemarks
        '
        Me.ButtonSaveRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveRemarks.Location = New System.Drawing.Point(645, 211)
        Me.ButtonSaveRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSaveRemarks.Name = "ButtonSaveRemarks"
        Me.ButtonSaveRemarks.Size = New System.Drawing.Size(114, 28)
        Me.ButtonSaveRemarks.TabIndex = 717
        Me.ButtonSaveRemarks.Text = "Save Remarks"
        Me.ButtonSaveRemarks.UseVisualStyleBackColor = True
        '
        'ButtonReportCollectionDelivery
        '
        Me.ButtonReportCollectionDelivery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReportCollectionDelivery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReportCollectionDelivery.Location = New System.Drawing.Point(918, 551)
        Me.ButtonReportCollectionDelivery.Name = "ButtonReportCollectionDelivery"
        Me.ButtonReportCollectionDelivery.Size = New System.Drawing.Size(144, 28)
        Me.ButtonReportCollectionDelivery.TabIndex = 715
        Me.ButtonReportCollectionDelivery.Text = "Collection && Delivery"
        Me.ButtonReportCollectionDelivery.UseVisualStyleBackColor = True
        '
        'TextBoxTrackNumber
        '
        Me.TextBoxTrackNumber.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxTrackNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTrackNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTrackNumber.Location = New System.Drawing.Point(376, 113)
        Me.TextBoxTrackNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTrackNumber.MaxLength = 8
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(175, 26)
        Me.TextBoxTrackNumber.TabIndex = 708
        '
        'PictureBoxPathologyTest
        '
        Me.PictureBoxPathologyTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPathologyTest.Location = New System.Drawing.Point(943, 131)
        Me.PictureBoxPathologyTest.Name = "PictureBoxPathologyTest"
        Me.PictureBoxPathologyTest.Size = New System.Drawing.Size(100, 28)
        Me.PictureBoxPathologyTest.TabIndex = 707
        Me.PictureBoxPathologyTest.TabStop = False
        Me.PictureBoxPathologyTest.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectedRecord, Me.TrackNumber, Me.PatientName, Me.PatientID, Me.PatientAddressLine1, Me.PatientSex, Me.PatientPhone2, Me.PatientEmailAddress, Me.ReportName, Me.ReportFormat, Me.DefaultFormat, Me.ReportCode, Me.Department, Me.ReportCollectionNote, Me.ReportDeliveryNote, Me.PatientRegistrationType, Me.DueAmount})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(7, 242)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(900, 314)
        Me.DataGridView1.TabIndex = 701
        '
        'SelectedRecord
        '
        Me.SelectedRecord.HeaderText = ""
        Me.SelectedRecord.Name = "SelectedRecord"
        Me.SelectedRecord.Width = 40
        '
        'TrackNumber
        '
        Me.TrackNumber.HeaderText = "Track No."
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.ReadOnly = True
        '
        'PatientName
        '
        Me.PatientName.HeaderText = "Patient Name"
        Me.PatientName.Name = "PatientName"
        Me.PatientName.ReadOnly = True
        Me.PatientName.Width = 150
        '
        'PatientID
        '
        Me.PatientID.HeaderText = "Patient ID"
        Me.PatientID.Name = "PatientID"
        Me.PatientID.ReadOnly = True
        '
        'PatientAddressLine1
        '
        Me.PatientAddressLine1.HeaderText = "Address"
        Me.PatientAddressLine1.Name = "PatientAddressLine1"
        Me.PatientAddressLine1.ReadOnly = True
        '
        'PatientSex
        '
        Me.PatientSex.HeaderText = "Sex"
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.ReadOnly = True
        Me.PatientSex.Width = 60
        '
        'PatientPhone2
        '
        Me.PatientPhone2.HeaderText = "Phone"
        Me.PatientPhone2.Name = "PatientPhone2"
        Me.PatientPhone2.ReadOnly = True
        '
        'PatientEmailAddress
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        Me.PatientEmailAddress.DefaultCellStyle = DataGridViewCellStyle5
        Me.PatientEmailAddress.HeaderText = "Email"
        Me.PatientEmailAddress.Name = "PatientEmailAddress"
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "Report Name"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Width = 130
        '
        'ReportFormat
        '
        Me.ReportFormat.HeaderText = "Report Format"
        Me.ReportFormat.Name = "ReportFormat"
        Me.ReportFormat.ReadOnly = True
        Me.ReportFormat.Width = 150
        '
        'DefaultFormat
        '
        Me.DefaultFormat.HeaderText = "DefaultFormat"
        Me.DefaultFormat.Name = "DefaultFormat"
        Me.DefaultFormat.ReadOnly = True
        '
        'ReportCode
        '
        Me.ReportCode.HeaderText = "Code"
        Me.ReportCode.Name = "ReportCode"
        Me.ReportCode.ReadOnly = True
        Me.ReportCode.Width = 60
        '
        'Department
        '
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        Me.Department.Width = 150
        '
        'ReportCollectionNote
        '
        Me.ReportCollectionNote.HeaderText = "Collection Note"
        Me.ReportCollectionNote.Name = "ReportCollectionNote"
        Me.ReportCollectionNote.Width = 120
        '
        'ReportDeliveryNote
        '
        Me.ReportDeliveryNote.HeaderText = "Delivery Note"
        Me.ReportDeliveryNote.Name = "ReportDeliveryNote"
        '
        'PatientRegistrationType
        '
        Me.PatientRegistrationType.HeaderText = "Type"
        Me.PatientRegistrationType.Name = "PatientRegistrationType"
        Me.PatientRegistrationType.ReadOnly = True
        '
        'DueAmount
        '
        Me.DueAmount.HeaderText = "Due"
        Me.DueAmount.Name = "DueAmount"
        Me.DueAmount.ReadOnly = True
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(87, 127)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(102, 22)
        Me.DTPTo.TabIndex = 700
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 699
        Me.Label2.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(87, 99)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(102, 22)
        Me.DTPFrom.TabIndex = 698
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 697
        Me.Label1.Text = "Date From"
        '
        'PictureBoxTrackNumberBarcode
        '
        Me.PictureBoxTrackNumberBarcode.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBoxTrackNumberBarcode.Location = New System.Drawing.Point(376, 75)
        Me.PictureBoxTrackNumberBarcode.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.PictureBoxTrackNumberBarcode.Size = New System.Drawing.Size(157, 21)
        Me.PictureBoxTrackNumberBarcode.TabIndex = 706
        Me.PictureBoxTrackNumberBarcode.TabStop = False
        Me.PictureBoxTrackNumberBarcode.Visible = False
        '
        'LabelUnselectAll
        '
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUnselectAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnselectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUnselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnselectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUnselectAll.Location = New System.Drawing.Point(78, 220)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.Size = New System.Drawing.Size(80, 18)
        Me.LabelUnselectAll.TabIndex = 704
        Me.LabelUnselectAll.Text = "Unselect All"
        '
        'LabelSelectAl
        '
        Me.LabelSelectAl.AutoSize = True
        Me.LabelSelectAl.BackColor = System.Drawing.SystemColors.Control
        Me.LabelSelectAl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSelectAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSelectAl.Location = New System.Drawing.Point(8, 220)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.Size = New System.Drawing.Size(65, 18)
        Me.LabelSelectAl.TabIndex = 703
        Me.LabelSelectAl.Text = "Select All"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(763, 567)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(144, 30)
        Me.ButtonSave.TabIndex = 702
        Me.ButtonSave.Text = "&Delivery"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonReport
        '
        Me.ButtonReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReport.Location = New System.Drawing.Point(918, 497)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Size = New System.Drawing.Size(144, 28)
        Me.ButtonReport.TabIndex = 705
        Me.ButtonReport.Text = "&Report Show"
        Me.ButtonReport.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Location = New System.Drawing.Point(613, 567)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(144, 30)
        Me.ButtonPrint.TabIndex = 720
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrackNo, Me.Report, Me.ReportStatusDetails, Me.SatatusNote})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(577, 75)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(330, 128)
        Me.DataGridView2.TabIndex = 721
        '
        'TrackNo
        '
        Me.TrackNo.HeaderText = "Track No."
        Me.TrackNo.Name = "TrackNo"
        Me.TrackNo.ReadOnly = True
        '
        'Report
        '
        Me.Report.HeaderText = "Report"
        Me.Report.Name = "Report"
        Me.Report.Width = 200
        '
        'ReportStatusDetails
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReportStatusDetails.DefaultCellStyle = DataGridViewCellStyle4
        Me.ReportStatusDetails.HeaderText = "Status"
        Me.ReportStatusDetails.Name = "ReportStatusDetails"
        Me.ReportStatusDetails.Width = 200
        '
        'SatatusNote
        '
        Me.SatatusNote.HeaderText = "Note"
        Me.SatatusNote.Name = "SatatusNote"
        Me.SatatusNote.Width = 300
        '
        'ButtonReportMail
        '
        Me.ButtonReportMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReportMail.Location = New System.Drawing.Point(918, 524)
        Me.ButtonReportMail.Name = "ButtonReportMail"
        Me.ButtonReportMail.Size = New System.Drawing.Size(144, 28)
        Me.ButtonReportMail.TabIndex = 722
        Me.ButtonReportMail.Text = "&Report Mail"
        Me.ButtonReportMail.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Patient ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PatientName"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Patient Phone 1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Patient Phone 2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total Charge"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Doctor Name"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Doctor Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 300
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Delivery By"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Delivery Note"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Track No."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Report"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Bisque
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn15.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 200
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 300
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Track No."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Report"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 200
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn19.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 200
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 300
        '
        'DateTimePickerDeliveryDateTo
        '
        Me.DateTimePickerDeliveryDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDeliveryDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDeliveryDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDeliveryDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryDateTo.Location = New System.Drawing.Point(928, 441)
        Me.DateTimePickerDeliveryDateTo.Name = "DateTimePickerDeliveryDateTo"
        Me.DateTimePickerDeliveryDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDeliveryDateTo.TabIndex = 726
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(928, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 725
        Me.Label3.Text = "Date To"
        '
        'DateTimePickerDeliveryDateFrom
        '
        Me.DateTimePickerDeliveryDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDeliveryDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDeliveryDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDeliveryDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryDateFrom.Location = New System.Drawing.Point(928, 397)
        Me.DateTimePickerDeliveryDateFrom.Name = "DateTimePickerDeliveryDateFrom"
        Me.DateTimePickerDeliveryDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDeliveryDateFrom.TabIndex = 724
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(928, 378)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 723
        Me.Label4.Text = "Date From"
        '
        'ButtonNonGeneratedReports
        '
        Me.ButtonNonGeneratedReports.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonNonGeneratedReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNonGeneratedReports.Location = New System.Drawing.Point(910, 75)
        Me.ButtonNonGeneratedReports.Name = "ButtonNonGeneratedReports"
        Me.ButtonNonGeneratedReports.Size = New System.Drawing.Size(170, 30)
        Me.ButtonNonGeneratedReports.TabIndex = 1039
        Me.ButtonNonGeneratedReports.Text = "Non-Generated Reports"
        Me.ButtonNonGeneratedReports.UseVisualStyleBackColor = True
        '
        'PMS_ReportDeliveryOnApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 604)
        Me.Controls.Add(Me.ButtonNonGeneratedReports)
        Me.Controls.Add(Me.DateTimePickerDeliveryDateTo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DateTimePickerDeliveryDateFrom)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonReportMail)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ComboBoxReportRemarks)
        Me.Controls.Add(Me.ComboBoxTrackTestImages)
        Me.Controls.Add(Me.CheckBoxChart)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.CheckBoxPad)
        Me.Controls.Add(Me.ButtonShowRecords)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LabelActivity)
        Me.Controls.Add(Me.ButtonSaveRemarks)
        Me.Controls.Add(Me.ButtonReportCollectionDelivery)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.PictureBoxPathologyTest)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.Controls.Add(Me.LabelUnselectAll)
        Me.Controls.Add(Me.LabelSelectAl)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonReport)
        Me.Name = "PMS_ReportDeliveryOnApproval"
        Me.Text = "PMS_ReportDeliveryOnApproval"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPathologyTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
