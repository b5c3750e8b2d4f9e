Partial Class FilterPathologyReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.LabelReportName = New System.Windows.Forms.Label()
        Me.ComboBoxReportName = New System.Windows.Forms.ComboBox()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPatientID = New System.Windows.Forms.PictureBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxTrackNumber = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPathologyTest = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ButtonExportPDF = New System.Windows.Forms.Button()
        Me.ButtonLoadTrackNumbers = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CheckBoxHideReferby = New System.Windows.Forms.CheckBox()
        Me.ButtonLISSampleTest = New System.Windows.Forms.Button()
        Me.ButtonLISTestResults = New System.Windows.Forms.Button()
        Me.ButtonSampleCollection = New System.Windows.Forms.Button()
        Me.ButtonLabSampleCollection = New System.Windows.Forms.Button()
        Me.RadioButtonTrackDate = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCollectionDate = New System.Windows.Forms.RadioButton()
        Me.ButtonReportCollectionDelivery = New System.Windows.Forms.Button()
        Me.ButtonReAgentUse = New System.Windows.Forms.Button()
        Me.CheckBoxEditedMoneyReceipt = New System.Windows.Forms.CheckBox()
        Me.LabelTrackNoEdit = New System.Windows.Forms.Label()
        Me.ComboBoxTrackNumberEdited = New System.Windows.Forms.ComboBox()
        Me.CheckBoxWithOrWithoutRegistration = New System.Windows.Forms.CheckBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CheckBoxChart = New System.Windows.Forms.CheckBox()
        Me.ComboBoxTrackTestImages = New System.Windows.Forms.ComboBox()
        Me.ButtonNonGeneratedReports = New System.Windows.Forms.Button()
        Me.ButtonTestReportGenerated = New System.Windows.Forms.Button()
        Me.ButtonServiceReportGenerated = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxReportCode = New System.Windows.Forms.TextBox()
        Me.ButtonMachineWiseTestResult = New System.Windows.Forms.Button()
        Me.ButtonMachineWiseID = New System.Windows.Forms.Button()
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPatientID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPathologyTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShow.Location = New System.Drawing.Point(650, 263)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(118, 30)
        Me.ButtonShow.TabIndex = 4
        Me.ButtonShow.Text = "&Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'TextBoxTrackNumber
        '
        Me.TextBoxTrackNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxTrackNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTrackNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTrackNumber.Location = New System.Drawing.Point(450, 200)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(192, 23)
        Me.TextBoxTrackNumber.TabIndex = 7
        Me.TextBoxTrackNumber.Visible = False
        '
        'LabelItem
        '
        Me.LabelItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelItem.AutoSize = True
        Me.LabelItem.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.Location = New System.Drawing.Point(300, 203)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(98, 17)
        Me.LabelItem.TabIndex = 8
        Me.LabelItem.Text = "Track Number"
        Me.LabelItem.Visible = False
        '
        'LabelReportName
        '
        Me.LabelReportName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelReportName.AutoSize = True
        Me.LabelReportName.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReportName.Location = New System.Drawing.Point(300, 143)
        Me.LabelReportName.Name = "LabelReportName"
        Me.LabelReportName.Size = New System.Drawing.Size(51, 17)
        Me.LabelReportName.TabIndex = 9
        Me.LabelReportName.Text = "Report"
        '
        'ComboBoxReportName
        '
        Me.ComboBoxReportName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReportName.FormattingEnabled = True
        Me.ComboBoxReportName.Location = New System.Drawing.Point(450, 139)
        Me.ComboBoxReportName.Name = "ComboBoxReportName"
        Me.ComboBoxReportName.Size = New System.Drawing.Size(318, 24)
        Me.ComboBoxReportName.TabIndex = 10
        '
        'PictureBoxTrackNumberBarcode
        '
        Me.PictureBoxTrackNumberBarcode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBoxTrackNumberBarcode.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBoxTrackNumberBarcode.Location = New System.Drawing.Point(450, 168)
        Me.PictureBoxTrackNumberBarcode.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.PictureBoxTrackNumberBarcode.Size = New System.Drawing.Size(205, 21)
        Me.PictureBoxTrackNumberBarcode.TabIndex = 516
        Me.PictureBoxTrackNumberBarcode.TabStop = False
        Me.PictureBoxTrackNumberBarcode.Visible = False
        '
        'PictureBoxPatientID
        '
        Me.PictureBoxPatientID.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBoxPatientID.Location = New System.Drawing.Point(570, 306)
        Me.PictureBoxPatientID.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxPatientID.Name = "PictureBoxPatientID"
        Me.PictureBoxPatientID.Size = New System.Drawing.Size(205, 21)
        Me.PictureBoxPatientID.TabIndex = 517
        Me.PictureBoxPatientID.TabStop = False
        Me.PictureBoxPatientID.Visible = False
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSearch.Location = New System.Drawing.Point(648, 200)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(40, 23)
        Me.ButtonSearch.TabIndex = 518
        Me.ButtonSearch.Text = "..."
        Me.ButtonSearch.UseVisualStyleBackColor = True
        Me.ButtonSearch.Visible = False
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(600, 59)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(93, 22)
        Me.DateTimePickerTimeTo.TabIndex = 524
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(600, 33)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(93, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 523
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(450, 59)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(144, 22)
        Me.DTPTo.TabIndex = 522
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.AliceBlue
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(300, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 521
        Me.Label2.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(450, 33)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(144, 22)
        Me.DTPFrom.TabIndex = 520
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.AliceBlue
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(300, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 519
        Me.Label1.Text = "Date From"
        '
        'ComboBoxTrackNumber
        '
        Me.ComboBoxTrackNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxTrackNumber.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxTrackNumber.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxTrackNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrackNumber.FormattingEnabled = True
        Me.ComboBoxTrackNumber.Location = New System.Drawing.Point(450, 87)
        Me.ComboBoxTrackNumber.Name = "ComboBoxTrackNumber"
        Me.ComboBoxTrackNumber.Size = New System.Drawing.Size(318, 24)
        Me.ComboBoxTrackNumber.Sorted = True
        Me.ComboBoxTrackNumber.TabIndex = 525
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(298, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 17)
        Me.Label3.TabIndex = 526
        Me.Label3.Text = "Track Number"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1.Location = New System.Drawing.Point(284, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(491, 287)
        Me.PictureBox1.TabIndex = 527
        Me.PictureBox1.TabStop = False
        '
        'PictureBoxPathologyTest
        '
        Me.PictureBoxPathologyTest.Location = New System.Drawing.Point(638, 14)
        Me.PictureBoxPathologyTest.Name = "PictureBoxPathologyTest"
        Me.PictureBoxPathologyTest.Size = New System.Drawing.Size(100, 50)
        Me.PictureBoxPathologyTest.TabIndex = 528
        Me.PictureBoxPathologyTest.TabStop = False
        Me.PictureBoxPathologyTest.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'CheckBoxPad
        '
        Me.CheckBoxPad.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxPad.AutoSize = True
        Me.CheckBoxPad.BackColor = System.Drawing.Color.AliceBlue
        Me.CheckBoxPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPad.Location = New System.Drawing.Point(303, 229)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Size = New System.Drawing.Size(85, 21)
        Me.CheckBoxPad.TabIndex = 622
        Me.CheckBoxPad.Text = "Pad Print"
        Me.CheckBoxPad.UseVisualStyleBackColor = False
        '
        'ButtonExportPDF
        '
        Me.ButtonExportPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonExportPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExportPDF.Location = New System.Drawing.Point(408, 429)
        Me.ButtonExportPDF.Name = "ButtonExportPDF"
        Me.ButtonExportPDF.Size = New System.Drawing.Size(122, 25)
        Me.ButtonExportPDF.TabIndex = 623
        Me.ButtonExportPDF.Text = "Export as PDF"
        Me.ButtonExportPDF.UseVisualStyleBackColor = True
        '
        'ButtonLoadTrackNumbers
        '
        Me.ButtonLoadTrackNumbers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonLoadTrackNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLoadTrackNumbers.Location = New System.Drawing.Point(699, 33)
        Me.ButtonLoadTrackNumbers.Name = "ButtonLoadTrackNumbers"
        Me.ButtonLoadTrackNumbers.Size = New System.Drawing.Size(69, 46)
        Me.ButtonLoadTrackNumbers.TabIndex = 624
        Me.ButtonLoadTrackNumbers.Text = "&Load"
        Me.ButtonLoadTrackNumbers.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(531, 430)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(511, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 625
        Me.ProgressBar1.Tag = ""
        '
        'CheckBoxHideReferby
        '
        Me.CheckBoxHideReferby.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxHideReferby.AutoSize = True
        Me.CheckBoxHideReferby.BackColor = System.Drawing.Color.AliceBlue
        Me.CheckBoxHideReferby.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxHideReferby.Location = New System.Drawing.Point(245, 278)
        Me.CheckBoxHideReferby.Name = "CheckBoxHideReferby"
        Me.CheckBoxHideReferby.Size = New System.Drawing.Size(269, 21)
        Me.CheckBoxHideReferby.TabIndex = 630
        Me.CheckBoxHideReferby.Text = "Hide Refer By Name in Money Receipt"
        Me.CheckBoxHideReferby.UseVisualStyleBackColor = False
        Me.CheckBoxHideReferby.Visible = False
        '
        'ButtonLISSampleTest
        '
        Me.ButtonLISSampleTest.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonLISSampleTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLISSampleTest.Location = New System.Drawing.Point(331, 334)
        Me.ButtonLISSampleTest.Name = "ButtonLISSampleTest"
        Me.ButtonLISSampleTest.Size = New System.Drawing.Size(230, 30)
        Me.ButtonLISSampleTest.TabIndex = 631
        Me.ButtonLISSampleTest.Text = "&LIS Sample Rack Position && Tests"
        Me.ButtonLISSampleTest.UseVisualStyleBackColor = True
        '
        'ButtonLISTestResults
        '
        Me.ButtonLISTestResults.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonLISTestResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLISTestResults.Location = New System.Drawing.Point(562, 334)
        Me.ButtonLISTestResults.Name = "ButtonLISTestResults"
        Me.ButtonLISTestResults.Size = New System.Drawing.Size(128, 30)
        Me.ButtonLISTestResults.TabIndex = 632
        Me.ButtonLISTestResults.Text = "LIS &Tests Results"
        Me.ButtonLISTestResults.UseVisualStyleBackColor = True
        '
        'ButtonSampleCollection
        '
        Me.ButtonSampleCollection.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSampleCollection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSampleCollection.Location = New System.Drawing.Point(35, 334)
        Me.ButtonSampleCollection.Name = "ButtonSampleCollection"
        Me.ButtonSampleCollection.Size = New System.Drawing.Size(135, 30)
        Me.ButtonSampleCollection.TabIndex = 633
        Me.ButtonSampleCollection.Text = "&Sample Collection"
        Me.ButtonSampleCollection.UseVisualStyleBackColor = True
        '
        'ButtonLabSampleCollection
        '
        Me.ButtonLabSampleCollection.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonLabSampleCollection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLabSampleCollection.Location = New System.Drawing.Point(170, 334)
        Me.ButtonLabSampleCollection.Name = "ButtonLabSampleCollection"
        Me.ButtonLabSampleCollection.Size = New System.Drawing.Size(160, 30)
        Me.ButtonLabSampleCollection.TabIndex = 634
        Me.ButtonLabSampleCollection.Text = "Lab Sample Collection"
        Me.ButtonLabSampleCollection.UseVisualStyleBackColor = True
        '
        'RadioButtonTrackDate
        '
        Me.RadioButtonTrackDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButtonTrackDate.AutoSize = True
        Me.RadioButtonTrackDate.Location = New System.Drawing.Point(37, 311)
        Me.RadioButtonTrackDate.Name = "RadioButtonTrackDate"
        Me.RadioButtonTrackDate.Size = New System.Drawing.Size(76, 17)
        Me.RadioButtonTrackDate.TabIndex = 635
        Me.RadioButtonTrackDate.Text = "TrackDate"
        Me.RadioButtonTrackDate.UseVisualStyleBackColor = True
        Me.RadioButtonTrackDate.Visible = False
        '
        'RadioButtonCollectionDate
        '
        Me.RadioButtonCollectionDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButtonCollectionDate.AutoSize = True
        Me.RadioButtonCollectionDate.Checked = True
        Me.RadioButtonCollectionDate.Location = New System.Drawing.Point(132, 311)
        Me.RadioButtonCollectionDate.Name = "RadioButtonCollectionDate"
        Me.RadioButtonCollectionDate.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonCollectionDate.TabIndex = 636
        Me.RadioButtonCollectionDate.TabStop = True
        Me.RadioButtonCollectionDate.Text = "Collection Date"
        Me.RadioButtonCollectionDate.UseVisualStyleBackColor = True
        Me.RadioButtonCollectionDate.Visible = False
        '
        'ButtonReportCollectionDelivery
        '
        Me.ButtonReportCollectionDelivery.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonReportCollectionDelivery.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReportCollectionDelivery.Location = New System.Drawing.Point(690, 334)
        Me.ButtonReportCollectionDelivery.Name = "ButtonReportCollectionDelivery"
        Me.ButtonReportCollectionDelivery.Size = New System.Drawing.Size(194, 30)
        Me.ButtonReportCollectionDelivery.TabIndex = 637
        Me.ButtonReportCollectionDelivery.Text = "Report Collection && Delivery"
        Me.ButtonReportCollectionDelivery.UseVisualStyleBackColor = True
        '
        'ButtonReAgentUse
        '
        Me.ButtonReAgentUse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonReAgentUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReAgentUse.Location = New System.Drawing.Point(884, 334)
        Me.ButtonReAgentUse.Name = "ButtonReAgentUse"
        Me.ButtonReAgentUse.Size = New System.Drawing.Size(130, 30)
        Me.ButtonReAgentUse.TabIndex = 638
        Me.ButtonReAgentUse.Text = "Reagent/Item Use"
        Me.ButtonReAgentUse.UseVisualStyleBackColor = True
        '
        'CheckBoxEditedMoneyReceipt
        '
        Me.CheckBoxEditedMoneyReceipt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxEditedMoneyReceipt.AutoSize = True
        Me.CheckBoxEditedMoneyReceipt.BackColor = System.Drawing.Color.AliceBlue
        Me.CheckBoxEditedMoneyReceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBoxEditedMoneyReceipt.Location = New System.Drawing.Point(303, 252)
        Me.CheckBoxEditedMoneyReceipt.Name = "CheckBoxEditedMoneyReceipt"
        Me.CheckBoxEditedMoneyReceipt.Size = New System.Drawing.Size(284, 21)
        Me.CheckBoxEditedMoneyReceipt.TabIndex = 639
        Me.CheckBoxEditedMoneyReceipt.Text = "Show Money Receipt (Edit && Before Edit)"
        Me.CheckBoxEditedMoneyReceipt.UseVisualStyleBackColor = False
        '
        'LabelTrackNoEdit
        '
        Me.LabelTrackNoEdit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelTrackNoEdit.AutoSize = True
        Me.LabelTrackNoEdit.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelTrackNoEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrackNoEdit.Location = New System.Drawing.Point(298, 117)
        Me.LabelTrackNoEdit.Name = "LabelTrackNoEdit"
        Me.LabelTrackNoEdit.Size = New System.Drawing.Size(152, 17)
        Me.LabelTrackNoEdit.TabIndex = 641
        Me.LabelTrackNoEdit.Text = "Track Number (Edited)"
        '
        'ComboBoxTrackNumberEdited
        '
        Me.ComboBoxTrackNumberEdited.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxTrackNumberEdited.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxTrackNumberEdited.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxTrackNumberEdited.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBoxTrackNumberEdited.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrackNumberEdited.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboBoxTrackNumberEdited.FormattingEnabled = True
        Me.ComboBoxTrackNumberEdited.Location = New System.Drawing.Point(450, 113)
        Me.ComboBoxTrackNumberEdited.Name = "ComboBoxTrackNumberEdited"
        Me.ComboBoxTrackNumberEdited.Size = New System.Drawing.Size(318, 24)
        Me.ComboBoxTrackNumberEdited.Sorted = True
        Me.ComboBoxTrackNumberEdited.TabIndex = 640
        '
        'CheckBoxWithOrWithoutRegistration
        '
        Me.CheckBoxWithOrWithoutRegistration.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxWithOrWithoutRegistration.AutoSize = True
        Me.CheckBoxWithOrWithoutRegistration.Location = New System.Drawing.Point(235, 311)
        Me.CheckBoxWithOrWithoutRegistration.Name = "CheckBoxWithOrWithoutRegistration"
        Me.CheckBoxWithOrWithoutRegistration.Size = New System.Drawing.Size(159, 17)
        Me.CheckBoxWithOrWithoutRegistration.TabIndex = 642
        Me.CheckBoxWithOrWithoutRegistration.Text = "With or Without Registration"
        Me.CheckBoxWithOrWithoutRegistration.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = System.Windows.Forms.AnchorStyles.None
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
        Me.Chart1.Location = New System.Drawing.Point(826, 170)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(130, 127)
        Me.Chart1.TabIndex = 653
        Me.Chart1.Text = "Chart1"
        '
        'CheckBoxChart
        '
        Me.CheckBoxChart.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxChart.AutoSize = True
        Me.CheckBoxChart.Checked = True
        Me.CheckBoxChart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxChart.Location = New System.Drawing.Point(870, 107)
        Me.CheckBoxChart.Name = "CheckBoxChart"
        Me.CheckBoxChart.Size = New System.Drawing.Size(51, 17)
        Me.CheckBoxChart.TabIndex = 654
        Me.CheckBoxChart.Text = "Chart"
        Me.CheckBoxChart.UseVisualStyleBackColor = True
        '
        'ComboBoxTrackTestImages
        '
        Me.ComboBoxTrackTestImages.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxTrackTestImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrackTestImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrackTestImages.FormattingEnabled = True
        Me.ComboBoxTrackTestImages.Location = New System.Drawing.Point(826, 140)
        Me.ComboBoxTrackTestImages.Name = "ComboBoxTrackTestImages"
        Me.ComboBoxTrackTestImages.Size = New System.Drawing.Size(130, 24)
        Me.ComboBoxTrackTestImages.TabIndex = 655
        '
        'ButtonNonGeneratedReports
        '
        Me.ButtonNonGeneratedReports.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonNonGeneratedReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNonGeneratedReports.Location = New System.Drawing.Point(35, 366)
        Me.ButtonNonGeneratedReports.Name = "ButtonNonGeneratedReports"
        Me.ButtonNonGeneratedReports.Size = New System.Drawing.Size(175, 30)
        Me.ButtonNonGeneratedReports.TabIndex = 656
        Me.ButtonNonGeneratedReports.Text = "Non-Generated Reports"
        Me.ButtonNonGeneratedReports.UseVisualStyleBackColor = True
        '
        'ButtonTestReportGenerated
        '
        Me.ButtonTestReportGenerated.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonTestReportGenerated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTestReportGenerated.Location = New System.Drawing.Point(211, 366)
        Me.ButtonTestReportGenerated.Name = "ButtonTestReportGenerated"
        Me.ButtonTestReportGenerated.Size = New System.Drawing.Size(285, 30)
        Me.ButtonTestReportGenerated.TabIndex = 657
        Me.ButtonTestReportGenerated.Text = "Test Report Generated && Non-Generated"
        Me.ButtonTestReportGenerated.UseVisualStyleBackColor = True
        '
        'ButtonServiceReportGenerated
        '
        Me.ButtonServiceReportGenerated.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonServiceReportGenerated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonServiceReportGenerated.Location = New System.Drawing.Point(497, 366)
        Me.ButtonServiceReportGenerated.Name = "ButtonServiceReportGenerated"
        Me.ButtonServiceReportGenerated.Size = New System.Drawing.Size(193, 30)
        Me.ButtonServiceReportGenerated.TabIndex = 658
        Me.ButtonServiceReportGenerated.Text = "Generated Service Reports "
        Me.ButtonServiceReportGenerated.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(70, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 660
        Me.Label4.Text = "Report Code"
        '
        'TextBoxReportCode
        '
        Me.TextBoxReportCode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxReportCode.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxReportCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReportCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReportCode.Location = New System.Drawing.Point(161, 13)
        Me.TextBoxReportCode.Name = "TextBoxReportCode"
        Me.TextBoxReportCode.Size = New System.Drawing.Size(119, 23)
        Me.TextBoxReportCode.TabIndex = 659
        '
        'ButtonMachineWiseTestResult
        '
        Me.ButtonMachineWiseTestResult.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMachineWiseTestResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMachineWiseTestResult.Location = New System.Drawing.Point(690, 366)
        Me.ButtonMachineWiseTestResult.Name = "ButtonMachineWiseTestResult"
        Me.ButtonMachineWiseTestResult.Size = New System.Drawing.Size(194, 30)
        Me.ButtonMachineWiseTestResult.TabIndex = 662
        Me.ButtonMachineWiseTestResult.Text = "Machine Wise Test Result"
        Me.ButtonMachineWiseTestResult.UseVisualStyleBackColor = True
        '
        'ButtonMachineWiseID
        '
        Me.ButtonMachineWiseID.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMachineWiseID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMachineWiseID.Location = New System.Drawing.Point(884, 366)
        Me.ButtonMachineWiseID.Name = "ButtonMachineWiseID"
        Me.ButtonMachineWiseID.Size = New System.Drawing.Size(130, 30)
        Me.ButtonMachineWiseID.TabIndex = 663
        Me.ButtonMachineWiseID.Text = "Machine Wise ID"
        Me.ButtonMachineWiseID.UseVisualStyleBackColor = True
        '
        'FilterPathologyReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 464)
        Me.Controls.Add(Me.ButtonMachineWiseID)
        Me.Controls.Add(Me.ButtonMachineWiseTestResult)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxReportCode)
        Me.Controls.Add(Me.ButtonServiceReportGenerated)
        Me.Controls.Add(Me.ButtonTestReportGenerated)
        Me.Controls.Add(Me.ButtonNonGeneratedReports)
        Me.Controls.Add(Me.ComboBoxTrackTestImages)
        Me.Controls.Add(Me.CheckBoxChart)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.CheckBoxWithOrWithoutRegistration)
        Me.Controls.Add(Me.LabelTrackNoEdit)
        Me.Controls.Add(Me.ComboBoxTrackNumberEdited)
        Me.Controls.Add(Me.CheckBoxEditedMoneyReceipt)
        Me.Controls.Add(Me.ButtonReAgentUse)
        Me.Controls.Add(Me.ButtonReportCollectionDelivery)
        Me.Controls.Add(Me.RadioButtonCollectionDate)
        Me.Controls.Add(Me.RadioButtonTrackDate)
        Me.Controls.Add(Me.ButtonLabSampleCollection)
        Me.Controls.Add(Me.ButtonSampleCollection)
        Me.Controls.Add(Me.ButtonLISTestResults)
        Me.Controls.Add(Me.ButtonLISSampleTest)
        Me.Controls.Add(Me.CheckBoxHideReferby)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ButtonLoadTrackNumbers)
        Me.Controls.Add(Me.ButtonExportPDF)
        Me.Controls.Add(Me.CheckBoxPad)
        Me.Controls.Add(Me.PictureBoxPathologyTest)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxTrackNumber)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.PictureBoxPatientID)
        Me.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.Controls.Add(Me.ComboBoxReportName)
        Me.Controls.Add(Me.LabelReportName)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "FilterPathologyReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Filter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPatientID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPathologyTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
