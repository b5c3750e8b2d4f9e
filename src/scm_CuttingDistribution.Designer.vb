Partial Class scm_CuttingDistribution
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonPrepareVoidRequest = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonShowCuttingEntry = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonShowCollectionReport = New System.Windows.Forms.Button()
        Me.ButtonShowCollectionRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CuttingDistributionID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistributionBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxCuttingDistributionID = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DateTimePickerDistributionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxCuttingEmployeeDesignation = New System.Windows.Forms.TextBox()
        Me.TextBoxCuttingEmployeeDepartment = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxEmployeeID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxEmployee = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxChallanNo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxItemDistributionWeight = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxItemDistributionSize = New System.Windows.Forms.TextBox()
        Me.ComboBoxStyleNo = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxItemDistributionQuantity = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxItemName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWorkType = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxItemThikness = New System.Windows.Forms.ComboBox()
        Me.TextBoxSalesOrderNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxOrderQty = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBoxItemGrade = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxScheduleQty = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxProductionQty = New System.Windows.Forms.TextBox()
        Me.TextBoxOutstandingQty = New System.Windows.Forms.TextBox()
        Me.TextBoxCompleteQty = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxWagesRate = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBoxInstrumentUsed = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxWorkBy = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxStyleQty = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxProductionNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxDepartment = New System.Windows.Forms.TextBox()
        Me.TextBoxDesignation = New System.Windows.Forms.TextBox()
        Me.TextBoxDistributionBy = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.ComboBoxSection = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.SummaryItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxItemBatch = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxItemUnit = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ButtonAddItem = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.dgvStyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerProposedDeliveryDate = New CalendarColumn()
        Me.dgvStyleQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWorkType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWorkBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvInstrumentUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WagesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvChallanNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thikness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDistributionQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDistributionWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDistributionSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistributionDate = New CalendarColumn()
        Me.ItemID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxItemType = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ButtonStatus = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxScheduleNo = New System.Windows.Forms.TextBox()
        Me.ButtonScheduleNo = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonToken = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonPrepareVoidRequest
        '
        Me.ButtonPrepareVoidRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrepareVoidRequest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPrepareVoidRequest.Location = New System.Drawing.Point(146, 80)
        Me.ButtonPrepareVoidRequest.Name = "ButtonPrepareVoidRequest"
        Me.ButtonPrepareVoidRequest.Size = New System.Drawing.Size(203, 27)
        Me.ButtonPrepareVoidRequest.TabIndex = 895
        Me.ButtonPrepareVoidRequest.Text = "Prepare Void Request"
        Me.ButtonPrepareVoidRequest.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(961, 627)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(202, 39)
        Me.btnSave.TabIndex = 950
        Me.btnSave.Text = "Save Distribution Entry"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Location = New System.Drawing.Point(12, 605)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 948
        Me.Label9.Text = "Distribution By:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Location = New System.Drawing.Point(277, 605)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 947
        Me.Label10.Text = "Designation:"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Location = New System.Drawing.Point(599, 605)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 946
        Me.Label11.Text = "Department:"
        '
        'ButtonShowCuttingEntry
        '
        Me.ButtonShowCuttingEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowCuttingEntry.Location = New System.Drawing.Point(1440, 623)
        Me.ButtonShowCuttingEntry.Name = "ButtonShowCuttingEntry"
        Me.ButtonShowCuttingEntry.Size = New System.Drawing.Size(81, 50)
        Me.ButtonShowCuttingEntry.TabIndex = 944
        Me.ButtonShowCuttingEntry.Text = "Show Distribution"
        Me.ButtonShowCuttingEntry.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Controls.Add(Me.ButtonPrepareVoidRequest)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.DataGridView2)
        Me.GroupBox3.Location = New System.Drawing.Point(1168, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(354, 621)
        Me.GroupBox3.TabIndex = 953
        Me.GroupBox3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Controls.Add(Me.ButtonShowCollectionReport)
        Me.GroupBox1.Controls.Add(Me.ButtonShowCollectionRecords)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 59)
        Me.GroupBox1.TabIndex = 877
        Me.GroupBox1.TabStop = False
        '
        'ButtonShowCollectionReport
        '
        Me.ButtonShowCollectionReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionReport.Location = New System.Drawing.Point(289, 21)
        Me.ButtonShowCollectionReport.Name = "ButtonShowCollectionReport"
        Me.ButtonShowCollectionReport.Size = New System.Drawing.Size(50, 29)
        Me.ButtonShowCollectionReport.TabIndex = 279
        Me.ButtonShowCollectionReport.Text = "Report"
        Me.ButtonShowCollectionReport.UseVisualStyleBackColor = True
        '
        'ButtonShowCollectionRecords
        '
        Me.ButtonShowCollectionRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionRecords.Location = New System.Drawing.Point(149, 21)
        Me.ButtonShowCollectionRecords.Name = "ButtonShowCollectionRecords"
        Me.ButtonShowCollectionRecords.Size = New System.Drawing.Size(141, 29)
        Me.ButtonShowCollectionRecords.TabIndex = 278
        Me.ButtonShowCollectionRecords.Text = "Show Distribution Records"
        Me.ButtonShowCollectionRecords.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(45, 33)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateTo.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(6, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 16)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(45, 11)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateFrom.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 16)
        Me.Label19.TabIndex = 232
        Me.Label19.Text = "From"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CuttingDistributionID, Me.EmployeeID, Me.ScheduleNo, Me.Remarks, Me.EntryOn, Me.EntryBy, Me.DistributionBy})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(6, 118)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(344, 491)
        Me.DataGridView2.TabIndex = 876
        '
        'CuttingDistributionID
        '
        Me.CuttingDistributionID.HeaderText = "Distribution ID"
        Me.CuttingDistributionID.Name = "CuttingDistributionID"
        Me.CuttingDistributionID.ReadOnly = True
        '
        'EmployeeID
        '
        Me.EmployeeID.HeaderText = "EmployeeID"
        Me.EmployeeID.Name = "EmployeeID"
        Me.EmployeeID.ReadOnly = True
        '
        'ScheduleNo
        '
        Me.ScheduleNo.HeaderText = "ScheduleNo"
        Me.ScheduleNo.Name = "ScheduleNo"
        Me.ScheduleNo.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'DistributionBy
        '
        Me.DistributionBy.HeaderText = "DistributionBy"
        Me.DistributionBy.Name = "DistributionBy"
        Me.DistributionBy.ReadOnly = True
        '
        'TextBoxCuttingDistributionID
        '
        Me.TextBoxCuttingDistributionID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCuttingDistributionID.Enabled = False
        Me.TextBoxCuttingDistributionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCuttingDistributionID.Location = New System.Drawing.Point(1192, 636)
        Me.TextBoxCuttingDistributionID.Name = "TextBoxCuttingDistributionID"
        Me.TextBoxCuttingDistributionID.Size = New System.Drawing.Size(113, 20)
        Me.TextBoxCuttingDistributionID.TabIndex = 955
        Me.TextBoxCuttingDistributionID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(1170, 638)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 16)
        Me.Label25.TabIndex = 956
        Me.Label25.Text = "ID"
        '
        'DateTimePickerDistributionDate
        '
        Me.DateTimePickerDistributionDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDistributionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDistributionDate.Location = New System.Drawing.Point(860, 14)
        Me.DateTimePickerDistributionDate.Name = "DateTimePickerDistributionDate"
        Me.DateTimePickerDistributionDate.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePickerDistributionDate.TabIndex = 840
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Orange
        Me.Label3.Location = New System.Drawing.Point(821, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 843
        Me.Label3.Text = "Date:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Orange
        Me.Label13.Location = New System.Drawing.Point(12, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 869
        Me.Label13.Text = "Designation:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Orange
        Me.Label14.Location = New System.Drawing.Point(290, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 867
        Me.Label14.Text = "Department:"
        '
        'TextBoxCuttingEmployeeDesignation
        '
        Me.TextBoxCuttingEmployeeDesignation.Enabled = False
        Me.TextBoxCuttingEmployeeDesignation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCuttingEmployeeDesignation.Location = New System.Drawing.Point(96, 45)
        Me.TextBoxCuttingEmployeeDesignation.MaxLength = 50
        Me.TextBoxCuttingEmployeeDesignation.Name = "TextBoxCuttingEmployeeDesignation"
        Me.TextBoxCuttingEmployeeDesignation.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxCuttingEmployeeDesignation.TabIndex = 864
        '
        'TextBoxCuttingEmployeeDepartment
        '
        Me.TextBoxCuttingEmployeeDepartment.Enabled = False
        Me.TextBoxCuttingEmployeeDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCuttingEmployeeDepartment.Location = New System.Drawing.Point(369, 45)
        Me.TextBoxCuttingEmployeeDepartment.MaxLength = 50
        Me.TextBoxCuttingEmployeeDepartment.Name = "TextBoxCuttingEmployeeDepartment"
        Me.TextBoxCuttingEmployeeDepartment.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxCuttingEmployeeDepartment.TabIndex = 862
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Orange
        Me.Label6.Location = New System.Drawing.Point(12, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 857
        Me.Label6.Text = "Item Name:"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(751, 626)
        Me.TextBoxRemarks.MaxLength = 30
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(204, 40)
        Me.TextBoxRemarks.TabIndex = 860
        '
        'TextBoxEmployeeID
        '
        Me.TextBoxEmployeeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmployeeID.Location = New System.Drawing.Point(561, 18)
        Me.TextBoxEmployeeID.Name = "TextBoxEmployeeID"
        Me.TextBoxEmployeeID.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxEmployeeID.TabIndex = 896
        Me.TextBoxEmployeeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Orange
        Me.Label1.Location = New System.Drawing.Point(514, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 895
        Me.Label1.Text = "ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Orange
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 898
        Me.Label2.Text = "Cutting By:"
        '
        'ComboBoxEmployee
        '
        Me.ComboBoxEmployee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxEmployee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEmployee.FormattingEnabled = True
        Me.ComboBoxEmployee.Location = New System.Drawing.Point(96, 18)
        Me.ComboBoxEmployee.Name = "ComboBoxEmployee"
        Me.ComboBoxEmployee.Size = New System.Drawing.Size(413, 21)
        Me.ComboBoxEmployee.Sorted = True
        Me.ComboBoxEmployee.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Orange
        Me.Label8.Location = New System.Drawing.Point(270, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 903
        Me.Label8.Text = "Thickness:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Orange
        Me.Label12.Location = New System.Drawing.Point(277, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 905
        Me.Label12.Text = "Challan"
        '
        'TextBoxChallanNo
        '
        Me.TextBoxChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChallanNo.Location = New System.Drawing.Point(321, 12)
        Me.TextBoxChallanNo.Name = "TextBoxChallanNo"
        Me.TextBoxChallanNo.Size = New System.Drawing.Size(149, 20)
        Me.TextBoxChallanNo.TabIndex = 906
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Orange
        Me.Label15.Location = New System.Drawing.Point(491, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 907
        Me.Label15.Text = "Weight/Kg"
        '
        'TextBoxItemDistributionWeight
        '
        Me.TextBoxItemDistributionWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemDistributionWeight.Location = New System.Drawing.Point(491, 58)
        Me.TextBoxItemDistributionWeight.Name = "TextBoxItemDistributionWeight"
        Me.TextBoxItemDistributionWeight.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxItemDistributionWeight.TabIndex = 908
        Me.TextBoxItemDistributionWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Orange
        Me.Label17.Location = New System.Drawing.Point(560, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 909
        Me.Label17.Text = "Size/Sqft."
        '
        'TextBoxItemDistributionSize
        '
        Me.TextBoxItemDistributionSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemDistributionSize.Location = New System.Drawing.Point(560, 58)
        Me.TextBoxItemDistributionSize.Name = "TextBoxItemDistributionSize"
        Me.TextBoxItemDistributionSize.Size = New System.Drawing.Size(73, 20)
        Me.TextBoxItemDistributionSize.TabIndex = 910
        Me.TextBoxItemDistributionSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxStyleNo
        '
        Me.ComboBoxStyleNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStyleNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStyleNo.FormattingEnabled = True
        Me.ComboBoxStyleNo.Location = New System.Drawing.Point(92, 12)
        Me.ComboBoxStyleNo.Name = "ComboBoxStyleNo"
        Me.ComboBoxStyleNo.Size = New System.Drawing.Size(325, 21)
        Me.ComboBoxStyleNo.Sorted = True
        Me.ComboBoxStyleNo.TabIndex = 911
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Location = New System.Drawing.Point(12, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 13)
        Me.Label20.TabIndex = 912
        Me.Label20.Text = "Style Number:"
        '
        'TextBoxItemDistributionQuantity
        '
        Me.TextBoxItemDistributionQuantity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxItemDistributionQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemDistributionQuantity.Location = New System.Drawing.Point(421, 58)
        Me.TextBoxItemDistributionQuantity.Name = "TextBoxItemDistributionQuantity"
        Me.TextBoxItemDistributionQuantity.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxItemDistributionQuantity.TabIndex = 914
        Me.TextBoxItemDistributionQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Orange
        Me.Label21.Location = New System.Drawing.Point(421, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 913
        Me.Label21.Text = "Item Qty:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Orange
        Me.Label22.Location = New System.Drawing.Point(395, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 13)
        Me.Label22.TabIndex = 916
        Me.Label22.Text = "Work By:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Location = New System.Drawing.Point(694, 626)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 945
        Me.Label7.Text = "Remarks:"
        '
        'ComboBoxItemName
        '
        Me.ComboBoxItemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemName.FormattingEnabled = True
        Me.ComboBoxItemName.Location = New System.Drawing.Point(12, 58)
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.ComboBoxItemName.Size = New System.Drawing.Size(256, 21)
        Me.ComboBoxItemName.Sorted = True
        Me.ComboBoxItemName.TabIndex = 918
        '
        'ComboBoxWorkType
        '
        Me.ComboBoxWorkType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxWorkType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxWorkType.FormattingEnabled = True
        Me.ComboBoxWorkType.Items.AddRange(New Object() {"General", "Rework", "Sample"})
        Me.ComboBoxWorkType.Location = New System.Drawing.Point(262, 27)
        Me.ComboBoxWorkType.Name = "ComboBoxWorkType"
        Me.ComboBoxWorkType.Size = New System.Drawing.Size(123, 21)
        Me.ComboBoxWorkType.Sorted = True
        Me.ComboBoxWorkType.TabIndex = 946
        Me.ComboBoxWorkType.Text = "General"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Orange
        Me.Label23.Location = New System.Drawing.Point(182, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 13)
        Me.Label23.TabIndex = 947
        Me.Label23.Text = "Work Type:"
        '
        'ComboBoxItemThikness
        '
        Me.ComboBoxItemThikness.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemThikness.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemThikness.FormattingEnabled = True
        Me.ComboBoxItemThikness.Location = New System.Drawing.Point(270, 58)
        Me.ComboBoxItemThikness.Name = "ComboBoxItemThikness"
        Me.ComboBoxItemThikness.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxItemThikness.Sorted = True
        Me.ComboBoxItemThikness.TabIndex = 948
        '
        'TextBoxSalesOrderNumber
        '
        Me.TextBoxSalesOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSalesOrderNumber.Location = New System.Drawing.Point(509, 27)
        Me.TextBoxSalesOrderNumber.Name = "TextBoxSalesOrderNumber"
        Me.TextBoxSalesOrderNumber.Size = New System.Drawing.Size(143, 23)
        Me.TextBoxSalesOrderNumber.TabIndex = 984
        '
        'TextBoxOrderQty
        '
        Me.TextBoxOrderQty.Enabled = False
        Me.TextBoxOrderQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOrderQty.Location = New System.Drawing.Point(506, 12)
        Me.TextBoxOrderQty.Name = "TextBoxOrderQty"
        Me.TextBoxOrderQty.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOrderQty.TabIndex = 987
        Me.TextBoxOrderQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label26.Location = New System.Drawing.Point(445, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 986
        Me.Label26.Text = "Order Qty:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Orange
        Me.Label28.Location = New System.Drawing.Point(634, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 13)
        Me.Label28.TabIndex = 990
        Me.Label28.Text = "Grade:"
        '
        'ComboBoxItemGrade
        '
        Me.ComboBoxItemGrade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemGrade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemGrade.FormattingEnabled = True
        Me.ComboBoxItemGrade.Items.AddRange(New Object() {"A", "B", "C"})
        Me.ComboBoxItemGrade.Location = New System.Drawing.Point(637, 58)
        Me.ComboBoxItemGrade.Name = "ComboBoxItemGrade"
        Me.ComboBoxItemGrade.Size = New System.Drawing.Size(95, 21)
        Me.ComboBoxItemGrade.Sorted = True
        Me.ComboBoxItemGrade.TabIndex = 991
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox2.Controls.Add(Me.ComboBoxStyleNo)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBoxOrderQty)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.TextBoxScheduleQty)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.TextBoxProductionQty)
        Me.GroupBox2.Controls.Add(Me.TextBoxOutstandingQty)
        Me.GroupBox2.Controls.Add(Me.TextBoxCompleteQty)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1168, 41)
        Me.GroupBox2.TabIndex = 952
        Me.GroupBox2.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label31.Location = New System.Drawing.Point(592, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 13)
        Me.Label31.TabIndex = 912
        Me.Label31.Text = "Production Qty:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label30.Location = New System.Drawing.Point(1029, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 13)
        Me.Label30.TabIndex = 989
        Me.Label30.Text = "Outstanding"
        '
        'TextBoxScheduleQty
        '
        Me.TextBoxScheduleQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxScheduleQty.Location = New System.Drawing.Point(827, 11)
        Me.TextBoxScheduleQty.Name = "TextBoxScheduleQty"
        Me.TextBoxScheduleQty.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxScheduleQty.TabIndex = 906
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label29.Location = New System.Drawing.Point(754, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 13)
        Me.Label29.TabIndex = 905
        Me.Label29.Text = "Schedule Qty"
        '
        'TextBoxProductionQty
        '
        Me.TextBoxProductionQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProductionQty.Location = New System.Drawing.Point(676, 11)
        Me.TextBoxProductionQty.Name = "TextBoxProductionQty"
        Me.TextBoxProductionQty.Size = New System.Drawing.Size(74, 20)
        Me.TextBoxProductionQty.TabIndex = 986
        '
        'TextBoxOutstandingQty
        '
        Me.TextBoxOutstandingQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutstandingQty.Location = New System.Drawing.Point(1094, 11)
        Me.TextBoxOutstandingQty.Name = "TextBoxOutstandingQty"
        Me.TextBoxOutstandingQty.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxOutstandingQty.TabIndex = 990
        '
        'TextBoxCompleteQty
        '
        Me.TextBoxCompleteQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCompleteQty.Location = New System.Drawing.Point(955, 11)
        Me.TextBoxCompleteQty.Name = "TextBoxCompleteQty"
        Me.TextBoxCompleteQty.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxCompleteQty.TabIndex = 988
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label16.Location = New System.Drawing.Point(898, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 987
        Me.Label16.Text = "Complete"
        '
        'TextBoxWagesRate
        '
        Me.TextBoxWagesRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxWagesRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWagesRate.Location = New System.Drawing.Point(92, 42)
        Me.TextBoxWagesRate.Name = "TextBoxWagesRate"
        Me.TextBoxWagesRate.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxWagesRate.TabIndex = 995
        Me.TextBoxWagesRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Orange
        Me.Label38.Location = New System.Drawing.Point(12, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 13)
        Me.Label38.TabIndex = 994
        Me.Label38.Text = "Wages Rate:"
        '
        'ComboBoxInstrumentUsed
        '
        Me.ComboBoxInstrumentUsed.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxInstrumentUsed.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxInstrumentUsed.FormattingEnabled = True
        Me.ComboBoxInstrumentUsed.Location = New System.Drawing.Point(697, 27)
        Me.ComboBoxInstrumentUsed.Name = "ComboBoxInstrumentUsed"
        Me.ComboBoxInstrumentUsed.Size = New System.Drawing.Size(173, 21)
        Me.ComboBoxInstrumentUsed.Sorted = True
        Me.ComboBoxInstrumentUsed.TabIndex = 993
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Orange
        Me.Label5.Location = New System.Drawing.Point(605, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 952
        Me.Label5.Text = "Instrument Used:"
        '
        'ComboBoxWorkBy
        '
        Me.ComboBoxWorkBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxWorkBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxWorkBy.FormattingEnabled = True
        Me.ComboBoxWorkBy.Items.AddRange(New Object() {"", "Hand Cutting", "Machine Cutting"})
        Me.ComboBoxWorkBy.Location = New System.Drawing.Point(452, 27)
        Me.ComboBoxWorkBy.Name = "ComboBoxWorkBy"
        Me.ComboBoxWorkBy.Size = New System.Drawing.Size(149, 21)
        Me.ComboBoxWorkBy.Sorted = True
        Me.ComboBoxWorkBy.TabIndex = 992
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Orange
        Me.Label32.Location = New System.Drawing.Point(12, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 13)
        Me.Label32.TabIndex = 996
        Me.Label32.Text = "Distributed Qty"
        '
        'TextBoxStyleQty
        '
        Me.TextBoxStyleQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxStyleQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStyleQty.Location = New System.Drawing.Point(92, 16)
        Me.TextBoxStyleQty.Name = "TextBoxStyleQty"
        Me.TextBoxStyleQty.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxStyleQty.TabIndex = 997
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Orange
        Me.Label34.Location = New System.Drawing.Point(659, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 13)
        Me.Label34.TabIndex = 995
        Me.Label34.Text = "Production Number"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Orange
        Me.Label33.Location = New System.Drawing.Point(424, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.TabIndex = 994
        Me.Label33.Text = "Sales Order No."
        '
        'TextBoxProductionNumber
        '
        Me.TextBoxProductionNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProductionNumber.Location = New System.Drawing.Point(764, 27)
        Me.TextBoxProductionNumber.Name = "TextBoxProductionNumber"
        Me.TextBoxProductionNumber.Size = New System.Drawing.Size(217, 23)
        Me.TextBoxProductionNumber.TabIndex = 992
        '
        'TextBoxDepartment
        '
        Me.TextBoxDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepartment.Location = New System.Drawing.Point(675, 601)
        Me.TextBoxDepartment.MaxLength = 50
        Me.TextBoxDepartment.Name = "TextBoxDepartment"
        Me.TextBoxDepartment.Size = New System.Drawing.Size(285, 20)
        Me.TextBoxDepartment.TabIndex = 951
        Me.TextBoxDepartment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxDesignation
        '
        Me.TextBoxDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDesignation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDesignation.Location = New System.Drawing.Point(353, 601)
        Me.TextBoxDesignation.MaxLength = 50
        Me.TextBoxDesignation.Name = "TextBoxDesignation"
        Me.TextBoxDesignation.Size = New System.Drawing.Size(238, 20)
        Me.TextBoxDesignation.TabIndex = 950
        Me.TextBoxDesignation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxDistributionBy
        '
        Me.TextBoxDistributionBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDistributionBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDistributionBy.Location = New System.Drawing.Point(88, 601)
        Me.TextBoxDistributionBy.MaxLength = 50
        Me.TextBoxDistributionBy.Name = "TextBoxDistributionBy"
        Me.TextBoxDistributionBy.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxDistributionBy.TabIndex = 949
        Me.TextBoxDistributionBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Orange
        Me.GroupBox5.Controls.Add(Me.ButtonClearForm)
        Me.GroupBox5.Controls.Add(Me.ComboBoxSection)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.TextBoxCuttingEmployeeDesignation)
        Me.GroupBox5.Controls.Add(Me.TextBoxCuttingEmployeeDepartment)
        Me.GroupBox5.Controls.Add(Me.TextBoxEmployeeID)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.ComboBoxEmployee)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1168, 76)
        Me.GroupBox5.TabIndex = 993
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Employee"
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearForm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonClearForm.Location = New System.Drawing.Point(1049, 22)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(92, 26)
        Me.ButtonClearForm.TabIndex = 994
        Me.ButtonClearForm.Text = "Clear Form"
        Me.ButtonClearForm.UseVisualStyleBackColor = True
        '
        'ComboBoxSection
        '
        Me.ComboBoxSection.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSection.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSection.FormattingEnabled = True
        Me.ComboBoxSection.Items.AddRange(New Object() {"A", "B", "C"})
        Me.ComboBoxSection.Location = New System.Drawing.Point(561, 44)
        Me.ComboBoxSection.Name = "ComboBoxSection"
        Me.ComboBoxSection.Size = New System.Drawing.Size(206, 21)
        Me.ComboBoxSection.Sorted = True
        Me.ComboBoxSection.TabIndex = 993
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Orange
        Me.Label4.Location = New System.Drawing.Point(514, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 992
        Me.Label4.Text = "Section:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.Orange
        Me.GroupBox6.Controls.Add(Me.DataGridView3)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemBatch)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemUnit)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemGrade)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.TextBoxChallanNo)
        Me.GroupBox6.Controls.Add(Me.ButtonAddItem)
        Me.GroupBox6.Controls.Add(Me.DataGridView1)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemType)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.TextBoxItemDistributionSize)
        Me.GroupBox6.Controls.Add(Me.DateTimePickerDistributionDate)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.TextBoxItemDistributionWeight)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.TextBoxItemDistributionQuantity)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemName)
        Me.GroupBox6.Controls.Add(Me.ComboBoxItemThikness)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 255)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1168, 333)
        Me.GroupBox6.TabIndex = 994
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Distribution Items"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SummaryItem, Me.TotalQuantity})
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.Location = New System.Drawing.Point(11, 203)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersWidth = 30
        Me.DataGridView3.Size = New System.Drawing.Size(1152, 126)
        Me.DataGridView3.TabIndex = 1004
        '
        'SummaryItem
        '
        Me.SummaryItem.HeaderText = "Item Name"
        Me.SummaryItem.Name = "SummaryItem"
        Me.SummaryItem.ReadOnly = True
        Me.SummaryItem.Width = 250
        '
        'TotalQuantity
        '
        Me.TotalQuantity.HeaderText = "Total Qty"
        Me.TotalQuantity.Name = "TotalQuantity"
        Me.TotalQuantity.ReadOnly = True
        '
        'ComboBoxItemBatch
        '
        Me.ComboBoxItemBatch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemBatch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemBatch.FormattingEnabled = True
        Me.ComboBoxItemBatch.Items.AddRange(New Object() {"A", "B", "C"})
        Me.ComboBoxItemBatch.Location = New System.Drawing.Point(815, 58)
        Me.ComboBoxItemBatch.Name = "ComboBoxItemBatch"
        Me.ComboBoxItemBatch.Size = New System.Drawing.Size(83, 21)
        Me.ComboBoxItemBatch.Sorted = True
        Me.ComboBoxItemBatch.TabIndex = 1003
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Orange
        Me.Label27.Location = New System.Drawing.Point(812, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 1002
        Me.Label27.Text = "Lot/Batch"
        '
        'ComboBoxItemUnit
        '
        Me.ComboBoxItemUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemUnit.FormattingEnabled = True
        Me.ComboBoxItemUnit.Items.AddRange(New Object() {"A", "B", "C"})
        Me.ComboBoxItemUnit.Location = New System.Drawing.Point(735, 58)
        Me.ComboBoxItemUnit.Name = "ComboBoxItemUnit"
        Me.ComboBoxItemUnit.Size = New System.Drawing.Size(78, 21)
        Me.ComboBoxItemUnit.Sorted = True
        Me.ComboBoxItemUnit.TabIndex = 1001
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Orange
        Me.Label36.Location = New System.Drawing.Point(732, 42)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 13)
        Me.Label36.TabIndex = 1000
        Me.Label36.Text = "Unit:"
        '
        'ButtonAddItem
        '
        Me.ButtonAddItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAddItem.Location = New System.Drawing.Point(899, 57)
        Me.ButtonAddItem.Name = "ButtonAddItem"
        Me.ButtonAddItem.Size = New System.Drawing.Size(57, 23)
        Me.ButtonAddItem.TabIndex = 995
        Me.ButtonAddItem.Text = "Add Item"
        Me.ButtonAddItem.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvStyleNo, Me.BuyerProposedDeliveryDate, Me.dgvStyleQty, Me.dgvWorkType, Me.dgvWorkBy, Me.dgvInstrumentUsed, Me.WagesRate, Me.ItemName, Me.dgvChallanNo, Me.ItemStock, Me.ItemType, Me.Thikness, Me.ItemDistributionQuantity, Me.ItemDistributionWeight, Me.ItemDistributionSize, Me.ItemGrade, Me.ItemUnit, Me.ItemBatch, Me.DistributionDate, Me.ItemID})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(12, 81)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(1152, 116)
        Me.DataGridView1.TabIndex = 994
        '
        'dgvStyleNo
        '
        Me.dgvStyleNo.HeaderText = "StyleNo"
        Me.dgvStyleNo.Name = "dgvStyleNo"
        Me.dgvStyleNo.ReadOnly = True
        '
        'BuyerProposedDeliveryDate
        '
        DataGridViewCellStyle4.Format = "dd/MM/yyyy"
        Me.BuyerProposedDeliveryDate.DefaultCellStyle = DataGridViewCellStyle4
        Me.BuyerProposedDeliveryDate.HeaderText = "BPDDate"
        Me.BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        Me.BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgvStyleQty
        '
        Me.dgvStyleQty.HeaderText = "Style Qty"
        Me.dgvStyleQty.Name = "dgvStyleQty"
        Me.dgvStyleQty.ReadOnly = True
        '
        'dgvWorkType
        '
        Me.dgvWorkType.HeaderText = "Work Type"
        Me.dgvWorkType.Name = "dgvWorkType"
        Me.dgvWorkType.ReadOnly = True
        '
        'dgvWorkBy
        '
        Me.dgvWorkBy.HeaderText = "Work By"
        Me.dgvWorkBy.Name = "dgvWorkBy"
        Me.dgvWorkBy.ReadOnly = True
        '
        'dgvInstrumentUsed
        '
        Me.dgvInstrumentUsed.HeaderText = "Istrument"
        Me.dgvInstrumentUsed.Name = "dgvInstrumentUsed"
        Me.dgvInstrumentUsed.ReadOnly = True
        '
        'WagesRate
        '
        Me.WagesRate.HeaderText = "WagesRate"
        Me.WagesRate.Name = "WagesRate"
        Me.WagesRate.ReadOnly = True
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        Me.ItemName.Width = 120
        '
        'dgvChallanNo
        '
        Me.dgvChallanNo.HeaderText = "Challan No"
        Me.dgvChallanNo.Name = "dgvChallanNo"
        '
        'ItemStock
        '
        Me.ItemStock.HeaderText = "Stock"
        Me.ItemStock.Name = "ItemStock"
        Me.ItemStock.ReadOnly = True
        '
        'ItemType
        '
        Me.ItemType.HeaderText = "Item Type"
        Me.ItemType.Name = "ItemType"
        Me.ItemType.Visible = False
        Me.ItemType.Width = 80
        '
        'Thikness
        '
        Me.Thikness.HeaderText = "Thikness"
        Me.Thikness.Name = "Thikness"
        '
        'ItemDistributionQuantity
        '
        Me.ItemDistributionQuantity.HeaderText = "Quantity"
        Me.ItemDistributionQuantity.Name = "ItemDistributionQuantity"
        Me.ItemDistributionQuantity.Width = 70
        '
        'ItemDistributionWeight
        '
        Me.ItemDistributionWeight.HeaderText = "Weight"
        Me.ItemDistributionWeight.Name = "ItemDistributionWeight"
        Me.ItemDistributionWeight.Width = 70
        '
        'ItemDistributionSize
        '
        Me.ItemDistributionSize.HeaderText = "Size"
        Me.ItemDistributionSize.Name = "ItemDistributionSize"
        Me.ItemDistributionSize.Width = 70
        '
        'ItemGrade
        '
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.ReadOnly = True
        '
        'ItemUnit
        '
        Me.ItemUnit.HeaderText = "ItemUnit"
        Me.ItemUnit.Name = "ItemUnit"
        Me.ItemUnit.ReadOnly = True
        '
        'ItemBatch
        '
        Me.ItemBatch.HeaderText = "Batch"
        Me.ItemBatch.Name = "ItemBatch"
        '
        'DistributionDate
        '
        Me.DistributionDate.HeaderText = "Date"
        Me.DistributionDate.Name = "DistributionDate"
        Me.DistributionDate.Width = 80
        '
        'ItemID
        '
        Me.ItemID.HeaderText = "ItemID"
        Me.ItemID.Name = "ItemID"
        Me.ItemID.ReadOnly = True
        Me.ItemID.Visible = False
        '
        'ComboBoxItemType
        '
        Me.ComboBoxItemType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemType.FormattingEnabled = True
        Me.ComboBoxItemType.Location = New System.Drawing.Point(92, 13)
        Me.ComboBoxItemType.Name = "ComboBoxItemType"
        Me.ComboBoxItemType.Size = New System.Drawing.Size(179, 21)
        Me.ComboBoxItemType.Sorted = True
        Me.ComboBoxItemType.TabIndex = 993
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Orange
        Me.Label24.Location = New System.Drawing.Point(12, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 13)
        Me.Label24.TabIndex = 992
        Me.Label24.Text = "Item Type:"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ParcelSender"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ParcelReceiver"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "TotalBill"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "NetBill"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CashPayment"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle5.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sector"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ChalanIssueAddress"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "FlightNo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Active"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Period"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "TotalAmount"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "DueDate"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "InvoiceDate"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "InvoiceTo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "CustomerID"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "InvoiceNo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.BackColor = System.Drawing.Color.Orange
        Me.GroupBox7.Controls.Add(Me.ButtonStatus)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.DTPTo)
        Me.GroupBox7.Controls.Add(Me.DTPFrom)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.TextBoxProductionNumber)
        Me.GroupBox7.Controls.Add(Me.TextBoxScheduleNo)
        Me.GroupBox7.Controls.Add(Me.TextBoxSalesOrderNumber)
        Me.GroupBox7.Controls.Add(Me.ButtonScheduleNo)
        Me.GroupBox7.Location = New System.Drawing.Point(-1, 75)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1168, 66)
        Me.GroupBox7.TabIndex = 995
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Schedule"
        '
        'ButtonStatus
        '
        Me.ButtonStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStatus.Location = New System.Drawing.Point(1049, 25)
        Me.ButtonStatus.Name = "ButtonStatus"
        Me.ButtonStatus.Size = New System.Drawing.Size(93, 26)
        Me.ButtonStatus.TabIndex = 1090
        Me.ButtonStatus.Text = "Status"
        Me.ButtonStatus.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Orange
        Me.Label40.Location = New System.Drawing.Point(12, 42)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 13)
        Me.Label40.TabIndex = 997
        Me.Label40.Text = "Date To"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Orange
        Me.Label39.Location = New System.Drawing.Point(12, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 996
        Me.Label39.Text = "Date From"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(94, 38)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(86, 22)
        Me.DTPTo.TabIndex = 992
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(94, 14)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(86, 22)
        Me.DTPFrom.TabIndex = 991
        '
        'TextBoxScheduleNo
        '
        Me.TextBoxScheduleNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxScheduleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxScheduleNo.Location = New System.Drawing.Point(262, 27)
        Me.TextBoxScheduleNo.Name = "TextBoxScheduleNo"
        Me.TextBoxScheduleNo.Size = New System.Drawing.Size(156, 23)
        Me.TextBoxScheduleNo.TabIndex = 984
        '
        'ButtonScheduleNo
        '
        Me.ButtonScheduleNo.Location = New System.Drawing.Point(182, 27)
        Me.ButtonScheduleNo.Name = "ButtonScheduleNo"
        Me.ButtonScheduleNo.Size = New System.Drawing.Size(78, 23)
        Me.ButtonScheduleNo.TabIndex = 985
        Me.ButtonScheduleNo.Text = "Schedule No"
        Me.ButtonScheduleNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonScheduleNo.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Orange
        Me.GroupBox4.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.GroupBox4.Controls.Add(Me.ComboBoxInstrumentUsed)
        Me.GroupBox4.Controls.Add(Me.TextBoxWagesRate)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.ComboBoxWorkBy)
        Me.GroupBox4.Controls.Add(Me.TextBoxStyleQty)
        Me.GroupBox4.Controls.Add(Me.ComboBoxWorkType)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1168, 71)
        Me.GroupBox4.TabIndex = 996
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Style Details"
        '
        'PictureBoxTrackNumberBarcode
        '
        Me.PictureBoxTrackNumberBarcode.BackColor = System.Drawing.Color.White
        Me.PictureBoxTrackNumberBarcode.Location = New System.Drawing.Point(912, 5)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.PictureBoxTrackNumberBarcode.Size = New System.Drawing.Size(255, 61)
        Me.PictureBoxTrackNumberBarcode.TabIndex = 998
        Me.PictureBoxTrackNumberBarcode.TabStop = False
        Me.PictureBoxTrackNumberBarcode.Visible = False
        '
        'ButtonToken
        '
        Me.ButtonToken.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonToken.Location = New System.Drawing.Point(1359, 623)
        Me.ButtonToken.Name = "ButtonToken"
        Me.ButtonToken.Size = New System.Drawing.Size(81, 50)
        Me.ButtonToken.TabIndex = 997
        Me.ButtonToken.Text = "Show Token"
        Me.ButtonToken.UseVisualStyleBackColor = True
        '
        'scm_CuttingDistribution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1522, 673)
        Me.Controls.Add(Me.ButtonToken)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TextBoxDepartment)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TextBoxDesignation)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.TextBoxDistributionBy)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBoxCuttingDistributionID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ButtonShowCuttingEntry)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "scm_CuttingDistribution"
        Me.Text = "Department 1 Distribution"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBoxTrackNumberBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
