Partial Class scm_SupplierSelection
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
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.TextBoxSelectionPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextBoxSelectionNote = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxSelectionPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSelectionPreparedByDepartment = New System.Windows.Forms.TextBox()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelSelectionNumber = New System.Windows.Forms.Label()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxSelectionNumber = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonStockStatus = New System.Windows.Forms.Button()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonAddItems = New System.Windows.Forms.Button()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.ButtonSearchSalesOrder = New System.Windows.Forms.Button()
        Me.ButtonSearchProductionNo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonSearch1 = New System.Windows.Forms.Button()
        Me.TextBoxItemPurchaseRequisitionNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.ButtonClearItems = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.SN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Requisition1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSalesOrderNo = New System.Windows.Forms.TextBox()
        Me.TextBoxProductionNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Requisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedByDate = New AlnoLia.CalendarColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PR_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSelectionApprovedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxSelectionApprovedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxSelectionType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxSelectionStatus = New System.Windows.Forms.ComboBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.LabelRequisitionStatus = New System.Windows.Forms.Label()
        Me.TextBoxSelectionApprovedBy = New System.Windows.Forms.TextBox()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerRequiredDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DateTimePickerSelectionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxProductionSchedule = New System.Windows.Forms.TextBox()
        Me.ComboBoxSelectionMode = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxSelectionFrom = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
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
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox1.Controls.Add(Me.LabelPreparedBy)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectionPreparedBy)
        Me.GroupBox1.Controls.Add(Me.LabelNote)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectionNote)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectionPreparedByDesignation)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectionPreparedByDepartment)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.LabelSelectionNumber)
        Me.GroupBox1.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectionNumber)
        Me.GroupBox1.Controls.Add(Me.ButtonSearch)
        Me.GroupBox1.Controls.Add(Me.ButtonClear)
        Me.GroupBox1.Controls.Add(Me.ButtonStockStatus)
        Me.GroupBox1.Location = New System.Drawing.Point(1227, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 555)
        Me.GroupBox1.TabIndex = 1093
        Me.GroupBox1.TabStop = False
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(5, 185)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Size = New System.Drawing.Size(65, 13)
        Me.LabelPreparedBy.TabIndex = 1003
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'TextBoxSelectionPreparedBy
        '
        Me.TextBoxSelectionPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionPreparedBy.Enabled = False
        Me.TextBoxSelectionPreparedBy.Location = New System.Drawing.Point(5, 201)
        Me.TextBoxSelectionPreparedBy.Name = "TextBoxSelectionPreparedBy"
        Me.TextBoxSelectionPreparedBy.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxSelectionPreparedBy.TabIndex = 1001
        '
        'LabelNote
        '
        Me.LabelNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(5, 308)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(30, 13)
        Me.LabelNote.TabIndex = 1004
        Me.LabelNote.Text = "Note"
        '
        'TextBoxSelectionNote
        '
        Me.TextBoxSelectionNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionNote.Location = New System.Drawing.Point(5, 324)
        Me.TextBoxSelectionNote.Multiline = True
        Me.TextBoxSelectionNote.Name = "TextBoxSelectionNote"
        Me.TextBoxSelectionNote.Size = New System.Drawing.Size(179, 108)
        Me.TextBoxSelectionNote.TabIndex = 1002
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 1006
        Me.Label4.Text = "Designation"
        '
        'TextBoxSelectionPreparedByDesignation
        '
        Me.TextBoxSelectionPreparedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionPreparedByDesignation.Enabled = False
        Me.TextBoxSelectionPreparedByDesignation.Location = New System.Drawing.Point(5, 240)
        Me.TextBoxSelectionPreparedByDesignation.Name = "TextBoxSelectionPreparedByDesignation"
        Me.TextBoxSelectionPreparedByDesignation.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxSelectionPreparedByDesignation.TabIndex = 1005
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 263)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 1008
        Me.Label5.Text = "Department"
        '
        'TextBoxSelectionPreparedByDepartment
        '
        Me.TextBoxSelectionPreparedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionPreparedByDepartment.Enabled = False
        Me.TextBoxSelectionPreparedByDepartment.Location = New System.Drawing.Point(5, 279)
        Me.TextBoxSelectionPreparedByDepartment.Name = "TextBoxSelectionPreparedByDepartment"
        Me.TextBoxSelectionPreparedByDepartment.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxSelectionPreparedByDepartment.TabIndex = 1007
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(63, 73)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(88, 20)
        Me.DTPTo.TabIndex = 993
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 994
        Me.Label23.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(63, 49)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(88, 20)
        Me.DTPFrom.TabIndex = 991
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 992
        Me.Label24.Text = "Date From"
        '
        'LabelSelectionNumber
        '
        Me.LabelSelectionNumber.AutoSize = True
        Me.LabelSelectionNumber.Location = New System.Drawing.Point(5, 102)
        Me.LabelSelectionNumber.Name = "LabelSelectionNumber"
        Me.LabelSelectionNumber.Size = New System.Drawing.Size(94, 13)
        Me.LabelSelectionNumber.TabIndex = 975
        Me.LabelSelectionNumber.Text = "Selection Number:"
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(3, 519)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(186, 30)
        Me.ButtonPrintPreview.TabIndex = 971
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxSelectionNumber
        '
        Me.TextBoxSelectionNumber.Location = New System.Drawing.Point(5, 123)
        Me.TextBoxSelectionNumber.Name = "TextBoxSelectionNumber"
        Me.TextBoxSelectionNumber.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSelectionNumber.TabIndex = 974
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(107, 122)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch.TabIndex = 976
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(4, 6)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(179, 30)
        Me.ButtonClear.TabIndex = 977
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonStockStatus
        '
        Me.ButtonStockStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStockStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStockStatus.Location = New System.Drawing.Point(5, 149)
        Me.ButtonStockStatus.Name = "ButtonStockStatus"
        Me.ButtonStockStatus.Size = New System.Drawing.Size(179, 31)
        Me.ButtonStockStatus.TabIndex = 978
        Me.ButtonStockStatus.Text = "Stock Status"
        Me.ButtonStockStatus.UseVisualStyleBackColor = True
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(894, 521)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(155, 30)
        Me.ButtonUpdate.TabIndex = 1050
        Me.ButtonUpdate.Text = "&Update Selection"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'ButtonAddItems
        '
        Me.ButtonAddItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddItems.BackColor = System.Drawing.Color.Khaki
        Me.ButtonAddItems.Location = New System.Drawing.Point(1116, 251)
        Me.ButtonAddItems.Name = "ButtonAddItems"
        Me.ButtonAddItems.Size = New System.Drawing.Size(108, 27)
        Me.ButtonAddItems.TabIndex = 1072
        Me.ButtonAddItems.Text = "Add Items"
        Me.ButtonAddItems.UseVisualStyleBackColor = False
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(95, 260)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 1067
        Me.LabelItem.Text = "Item Code:"
        '
        'TextBoxItemCodeS
        '
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(183, 256)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxItemCodeS.TabIndex = 1066
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonSearchSalesOrder
        '
        Me.ButtonSearchSalesOrder.Location = New System.Drawing.Point(894, 28)
        Me.ButtonSearchSalesOrder.Name = "ButtonSearchSalesOrder"
        Me.ButtonSearchSalesOrder.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchSalesOrder.TabIndex = 1061
        Me.ButtonSearchSalesOrder.Text = "Search"
        Me.ButtonSearchSalesOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchSalesOrder.UseVisualStyleBackColor = True
        Me.ButtonSearchSalesOrder.Visible = False
        '
        'ButtonSearchProductionNo
        '
        Me.ButtonSearchProductionNo.Location = New System.Drawing.Point(894, 5)
        Me.ButtonSearchProductionNo.Name = "ButtonSearchProductionNo"
        Me.ButtonSearchProductionNo.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchProductionNo.TabIndex = 1060
        Me.ButtonSearchProductionNo.Text = "Search"
        Me.ButtonSearchProductionNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchProductionNo.UseVisualStyleBackColor = True
        Me.ButtonSearchProductionNo.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(673, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 1057
        Me.Label7.Text = "Sales Order No."
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(1052, 521)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(169, 30)
        Me.ButtonSave.TabIndex = 1041
        Me.ButtonSave.Text = "&Save New Selection"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonSearch1
        '
        Me.ButtonSearch1.Location = New System.Drawing.Point(614, 16)
        Me.ButtonSearch1.Name = "ButtonSearch1"
        Me.ButtonSearch1.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch1.TabIndex = 1070
        Me.ButtonSearch1.Text = "Search"
        Me.ButtonSearch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch1.UseVisualStyleBackColor = True
        '
        'TextBoxItemPurchaseRequisitionNo
        '
        Me.TextBoxItemPurchaseRequisitionNo.Location = New System.Drawing.Point(488, 17)
        Me.TextBoxItemPurchaseRequisitionNo.Name = "TextBoxItemPurchaseRequisitionNo"
        Me.TextBoxItemPurchaseRequisitionNo.Size = New System.Drawing.Size(124, 20)
        Me.TextBoxItemPurchaseRequisitionNo.TabIndex = 1069
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(4, 308)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 1039
        Me.ComboBoxProductName.Visible = False
        '
        'ButtonClearItems
        '
        Me.ButtonClearItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearItems.BackColor = System.Drawing.Color.Khaki
        Me.ButtonClearItems.Location = New System.Drawing.Point(1008, 251)
        Me.ButtonClearItems.Name = "ButtonClearItems"
        Me.ButtonClearItems.Size = New System.Drawing.Size(108, 27)
        Me.ButtonClearItems.TabIndex = 1073
        Me.ButtonClearItems.Text = "Clear Items"
        Me.ButtonClearItems.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowDrop = True
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN1, Me.Requisition1, Me.InventoryCode1, Me.ProductCodeSearch1, Me.ItemName1, Me.ItemCategory1, Me.ItemThickness1, Me.OrderQuantity1, Me.StockQuantity1, Me.OrderWeight1, Me.StockWeight1, Me.OrderSize1, Me.StockSize1})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(1, 113)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 51
        Me.DataGridView2.Size = New System.Drawing.Size(1220, 138)
        Me.DataGridView2.TabIndex = 1071
        '
        'SN1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN1.DefaultCellStyle = DataGridViewCellStyle1
        Me.SN1.HeaderText = "SN"
        Me.SN1.MinimumWidth = 6
        Me.SN1.Name = "SN1"
        Me.SN1.ReadOnly = True
        Me.SN1.Width = 30
        '
        'Requisition1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Requisition1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Requisition1.HeaderText = "Requisition"
        Me.Requisition1.Name = "Requisition1"
        Me.Requisition1.ReadOnly = True
        Me.Requisition1.Width = 200
        '
        'InventoryCode1
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryCode1.DefaultCellStyle = DataGridViewCellStyle3
        Me.InventoryCode1.HeaderText = "Code"
        Me.InventoryCode1.MinimumWidth = 6
        Me.InventoryCode1.Name = "InventoryCode1"
        Me.InventoryCode1.ReadOnly = True
        '
        'ProductCodeSearch1
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch1.DefaultCellStyle = DataGridViewCellStyle4
        Me.ProductCodeSearch1.HeaderText = "Search"
        Me.ProductCodeSearch1.MinimumWidth = 6
        Me.ProductCodeSearch1.Name = "ProductCodeSearch1"
        '
        'ItemName1
        '
        Me.ItemName1.HeaderText = "Item Name"
        Me.ItemName1.MinimumWidth = 6
        Me.ItemName1.Name = "ItemName1"
        Me.ItemName1.Width = 200
        '
        'ItemCategory1
        '
        Me.ItemCategory1.HeaderText = "Category"
        Me.ItemCategory1.MinimumWidth = 6
        Me.ItemCategory1.Name = "ItemCategory1"
        Me.ItemCategory1.Width = 125
        '
        'ItemThickness1
        '
        Me.ItemThickness1.HeaderText = "Thickness"
        Me.ItemThickness1.MinimumWidth = 6
        Me.ItemThickness1.Name = "ItemThickness1"
        Me.ItemThickness1.Width = 125
        '
        'OrderQuantity1
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderQuantity1.DefaultCellStyle = DataGridViewCellStyle5
        Me.OrderQuantity1.HeaderText = "Qty"
        Me.OrderQuantity1.MinimumWidth = 6
        Me.OrderQuantity1.Name = "OrderQuantity1"
        '
        'StockQuantity1
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockQuantity1.DefaultCellStyle = DataGridViewCellStyle6
        Me.StockQuantity1.HeaderText = "Stock Qty"
        Me.StockQuantity1.MinimumWidth = 6
        Me.StockQuantity1.Name = "StockQuantity1"
        Me.StockQuantity1.ReadOnly = True
        '
        'OrderWeight1
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderWeight1.DefaultCellStyle = DataGridViewCellStyle7
        Me.OrderWeight1.HeaderText = "Weight"
        Me.OrderWeight1.MinimumWidth = 6
        Me.OrderWeight1.Name = "OrderWeight1"
        '
        'StockWeight1
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockWeight1.DefaultCellStyle = DataGridViewCellStyle8
        Me.StockWeight1.HeaderText = "Stock Wt."
        Me.StockWeight1.MinimumWidth = 6
        Me.StockWeight1.Name = "StockWeight1"
        Me.StockWeight1.ReadOnly = True
        '
        'OrderSize1
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSize1.DefaultCellStyle = DataGridViewCellStyle9
        Me.OrderSize1.HeaderText = "Size"
        Me.OrderSize1.MinimumWidth = 6
        Me.OrderSize1.Name = "OrderSize1"
        '
        'StockSize1
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockSize1.DefaultCellStyle = DataGridViewCellStyle10
        Me.StockSize1.HeaderText = "Stock Size"
        Me.StockSize1.MinimumWidth = 6
        Me.StockSize1.Name = "StockSize1"
        Me.StockSize1.ReadOnly = True
        '
        'TextBoxSalesOrderNo
        '
        Me.TextBoxSalesOrderNo.Location = New System.Drawing.Point(757, 29)
        Me.TextBoxSalesOrderNo.Name = "TextBoxSalesOrderNo"
        Me.TextBoxSalesOrderNo.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxSalesOrderNo.TabIndex = 1056
        '
        'TextBoxProductionNo
        '
        Me.TextBoxProductionNo.Location = New System.Drawing.Point(757, 6)
        Me.TextBoxProductionNo.Name = "TextBoxProductionNo"
        Me.TextBoxProductionNo.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxProductionNo.TabIndex = 1054
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(673, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 1055
        Me.Label6.Text = "Production No."
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(295, 29)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateTo.TabIndex = 1048
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1049
        Me.Label2.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(295, 5)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateFrom.TabIndex = 1046
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(235, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 1047
        Me.Label1.Text = "Date From"
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(1, 260)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 1051
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.Requisition, Me.InventoryCode, Me.ProductCodeSearch, Me.ItemName, Me.ItemDescription, Me.Supplier, Me.LastPRate, Me.NeedByDate, Me.Remarks, Me.ItemCategory, Me.ItemThickness, Me.OrderQuantity, Me.PR_Qty, Me.UnitPrice, Me.ItemTotalPrice, Me.StockQuantity, Me.OrderWeight, Me.StockWeight, Me.OrderSize, Me.StockSize})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(1, 279)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1220, 204)
        Me.DataGridView1.TabIndex = 1042
        '
        'SN
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle11
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'Requisition
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Requisition.DefaultCellStyle = DataGridViewCellStyle12
        Me.Requisition.HeaderText = "Requisition"
        Me.Requisition.Name = "Requisition"
        Me.Requisition.ReadOnly = True
        Me.Requisition.Width = 150
        '
        'InventoryCode
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryCode.DefaultCellStyle = DataGridViewCellStyle13
        Me.InventoryCode.HeaderText = "Code"
        Me.InventoryCode.MinimumWidth = 6
        Me.InventoryCode.Name = "InventoryCode"
        Me.InventoryCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle14
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.MinimumWidth = 6
        Me.ItemName.Name = "ItemName"
        Me.ItemName.Width = 200
        '
        'ItemDescription
        '
        Me.ItemDescription.HeaderText = "Item Description"
        Me.ItemDescription.Name = "ItemDescription"
        Me.ItemDescription.Width = 120
        '
        'Supplier
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Supplier.DefaultCellStyle = DataGridViewCellStyle15
        Me.Supplier.HeaderText = "Supplier"
        Me.Supplier.Name = "Supplier"
        Me.Supplier.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Supplier.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Supplier.Width = 150
        '
        'LastPRate
        '
        Me.LastPRate.HeaderText = "Last P.Rate"
        Me.LastPRate.Name = "LastPRate"
        Me.LastPRate.Width = 90
        '
        'NeedByDate
        '
        DataGridViewCellStyle16.Format = "dd/MM/yyyy"
        Me.NeedByDate.DefaultCellStyle = DataGridViewCellStyle16
        Me.NeedByDate.HeaderText = "Need By Date"
        Me.NeedByDate.Name = "NeedByDate"
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 120
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.MinimumWidth = 6
        Me.ItemCategory.Name = "ItemCategory"
        '
        'ItemThickness
        '
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.MinimumWidth = 6
        Me.ItemThickness.Name = "ItemThickness"
        Me.ItemThickness.Width = 125
        '
        'OrderQuantity
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderQuantity.DefaultCellStyle = DataGridViewCellStyle17
        Me.OrderQuantity.HeaderText = "Qty"
        Me.OrderQuantity.MinimumWidth = 6
        Me.OrderQuantity.Name = "OrderQuantity"
        '
        'PR_Qty
        '
        Me.PR_Qty.HeaderText = "PR Qty"
        Me.PR_Qty.Name = "PR_Qty"
        '
        'UnitPrice
        '
        Me.UnitPrice.HeaderText = "Rate"
        Me.UnitPrice.Name = "UnitPrice"
        '
        'ItemTotalPrice
        '
        Me.ItemTotalPrice.HeaderText = "Total"
        Me.ItemTotalPrice.Name = "ItemTotalPrice"
        '
        'StockQuantity
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockQuantity.DefaultCellStyle = DataGridViewCellStyle18
        Me.StockQuantity.HeaderText = "Stock Qty"
        Me.StockQuantity.MinimumWidth = 6
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        '
        'OrderWeight
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderWeight.DefaultCellStyle = DataGridViewCellStyle19
        Me.OrderWeight.HeaderText = "Weight"
        Me.OrderWeight.MinimumWidth = 6
        Me.OrderWeight.Name = "OrderWeight"
        '
        'StockWeight
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockWeight.DefaultCellStyle = DataGridViewCellStyle20
        Me.StockWeight.HeaderText = "Stock Wt."
        Me.StockWeight.MinimumWidth = 6
        Me.StockWeight.Name = "StockWeight"
        Me.StockWeight.ReadOnly = True
        '
        'OrderSize
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSize.DefaultCellStyle = DataGridViewCellStyle21
        Me.OrderSize.HeaderText = "Size"
        Me.OrderSize.MinimumWidth = 6
        Me.OrderSize.Name = "OrderSize"
        '
        'StockSize
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockSize.DefaultCellStyle = DataGridViewCellStyle22
        Me.StockSize.HeaderText = "Stock Size"
        Me.StockSize.MinimumWidth = 6
        Me.StockSize.Name = "StockSize"
        Me.StockSize.ReadOnly = True
        '
        'TextBoxSelectionApprovedByDepartment
        '
        Me.TextBoxSelectionApprovedByDepartment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionApprovedByDepartment.Enabled = False
        Me.TextBoxSelectionApprovedByDepartment.Location = New System.Drawing.Point(990, 489)
        Me.TextBoxSelectionApprovedByDepartment.Name = "TextBoxSelectionApprovedByDepartment"
        Me.TextBoxSelectionApprovedByDepartment.Size = New System.Drawing.Size(231, 20)
        Me.TextBoxSelectionApprovedByDepartment.TabIndex = 1106
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(922, 493)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 1107
        Me.Label9.Text = "Department"
        '
        'TextBoxSelectionApprovedByDesignation
        '
        Me.TextBoxSelectionApprovedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionApprovedByDesignation.Enabled = False
        Me.TextBoxSelectionApprovedByDesignation.Location = New System.Drawing.Point(763, 489)
        Me.TextBoxSelectionApprovedByDesignation.Name = "TextBoxSelectionApprovedByDesignation"
        Me.TextBoxSelectionApprovedByDesignation.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxSelectionApprovedByDesignation.TabIndex = 1104
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(699, 493)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 1105
        Me.Label10.Text = "Designation"
        '
        'ComboBoxSelectionType
        '
        Me.ComboBoxSelectionType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSelectionType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSelectionType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSelectionType.FormattingEnabled = True
        Me.ComboBoxSelectionType.Items.AddRange(New Object() {"Normal", "Urgent"})
        Me.ComboBoxSelectionType.Location = New System.Drawing.Point(98, 489)
        Me.ComboBoxSelectionType.Name = "ComboBoxSelectionType"
        Me.ComboBoxSelectionType.Size = New System.Drawing.Size(113, 21)
        Me.ComboBoxSelectionType.Sorted = True
        Me.ComboBoxSelectionType.TabIndex = 1102
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 493)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 1103
        Me.Label3.Text = "Requisition Type"
        '
        'ComboBoxSelectionStatus
        '
        Me.ComboBoxSelectionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSelectionStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSelectionStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSelectionStatus.Enabled = False
        Me.ComboBoxSelectionStatus.FormattingEnabled = True
        Me.ComboBoxSelectionStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxSelectionStatus.Location = New System.Drawing.Point(311, 489)
        Me.ComboBoxSelectionStatus.Name = "ComboBoxSelectionStatus"
        Me.ComboBoxSelectionStatus.Size = New System.Drawing.Size(145, 21)
        Me.ComboBoxSelectionStatus.Sorted = True
        Me.ComboBoxSelectionStatus.TabIndex = 1100
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(461, 493)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 1098
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'LabelRequisitionStatus
        '
        Me.LabelRequisitionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRequisitionStatus.AutoSize = True
        Me.LabelRequisitionStatus.Location = New System.Drawing.Point(215, 493)
        Me.LabelRequisitionStatus.Name = "LabelRequisitionStatus"
        Me.LabelRequisitionStatus.Size = New System.Drawing.Size(84, 13)
        Me.LabelRequisitionStatus.TabIndex = 1101
        Me.LabelRequisitionStatus.Text = "Selection Status"
        '
        'TextBoxSelectionApprovedBy
        '
        Me.TextBoxSelectionApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSelectionApprovedBy.Enabled = False
        Me.TextBoxSelectionApprovedBy.Location = New System.Drawing.Point(532, 489)
        Me.TextBoxSelectionApprovedBy.Name = "TextBoxSelectionApprovedBy"
        Me.TextBoxSelectionApprovedBy.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxSelectionApprovedBy.TabIndex = 1099
        '
        'ComboBoxSupplier
        '
        Me.ComboBoxSupplier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSupplier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplier.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplier.FormattingEnabled = True
        Me.ComboBoxSupplier.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxSupplier.Location = New System.Drawing.Point(571, 327)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.ComboBoxSupplier.Size = New System.Drawing.Size(277, 21)
        Me.ComboBoxSupplier.Sorted = True
        Me.ComboBoxSupplier.TabIndex = 1108
        Me.ComboBoxSupplier.Visible = False
        '
        'DateTimePickerRequiredDate
        '
        Me.DateTimePickerRequiredDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerRequiredDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerRequiredDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerRequiredDate.Location = New System.Drawing.Point(1086, 85)
        Me.DateTimePickerRequiredDate.Name = "DateTimePickerRequiredDate"
        Me.DateTimePickerRequiredDate.Size = New System.Drawing.Size(135, 20)
        Me.DateTimePickerRequiredDate.TabIndex = 1113
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(996, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 13)
        Me.Label13.TabIndex = 1114
        Me.Label13.Text = "Required Date"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Items.AddRange(New Object() {"Department 1", "Department 2", "Department 3"})
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(1086, 61)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 1112
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(996, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 1111
        Me.Label12.Text = "Department"
        '
        'DateTimePickerSelectionDate
        '
        Me.DateTimePickerSelectionDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerSelectionDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSelectionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSelectionDate.Location = New System.Drawing.Point(1086, 38)
        Me.DateTimePickerSelectionDate.Name = "DateTimePickerSelectionDate"
        Me.DateTimePickerSelectionDate.Size = New System.Drawing.Size(135, 20)
        Me.DateTimePickerSelectionDate.TabIndex = 1109
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(996, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 1110
        Me.Label11.Text = "Selection Date"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(757, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 13)
        Me.Label15.TabIndex = 1118
        Me.Label15.Text = "Production Schedule"
        '
        'TextBoxProductionSchedule
        '
        Me.TextBoxProductionSchedule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxProductionSchedule.Location = New System.Drawing.Point(866, 85)
        Me.TextBoxProductionSchedule.Name = "TextBoxProductionSchedule"
        Me.TextBoxProductionSchedule.Size = New System.Drawing.Size(124, 20)
        Me.TextBoxProductionSchedule.TabIndex = 1117
        '
        'ComboBoxSelectionMode
        '
        Me.ComboBoxSelectionMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSelectionMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSelectionMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSelectionMode.FormattingEnabled = True
        Me.ComboBoxSelectionMode.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxSelectionMode.Location = New System.Drawing.Point(866, 61)
        Me.ComboBoxSelectionMode.Name = "ComboBoxSelectionMode"
        Me.ComboBoxSelectionMode.Size = New System.Drawing.Size(124, 21)
        Me.ComboBoxSelectionMode.Sorted = True
        Me.ComboBoxSelectionMode.TabIndex = 1116
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(757, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 1115
        Me.Label14.Text = "Selection Mode"
        '
        'ComboBoxSelectionFrom
        '
        Me.ComboBoxSelectionFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSelectionFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSelectionFrom.FormattingEnabled = True
        Me.ComboBoxSelectionFrom.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxSelectionFrom.Location = New System.Drawing.Point(85, 21)
        Me.ComboBoxSelectionFrom.Name = "ComboBoxSelectionFrom"
        Me.ComboBoxSelectionFrom.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxSelectionFrom.Sorted = True
        Me.ComboBoxSelectionFrom.TabIndex = 1120
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 13)
        Me.Label16.TabIndex = 1119
        Me.Label16.Text = "Selection From"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'CalendarColumn1
        '
        DataGridViewCellStyle31.Format = "dd/MM/yyyy"
        Me.CalendarColumn1.DefaultCellStyle = DataGridViewCellStyle31
        Me.CalendarColumn1.HeaderText = "Delivery Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn11.HeaderText = "Order Size"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn13.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn14.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn15.HeaderText = "Requisition"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 200
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn16.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 30
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn17.HeaderText = "Search"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 200
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn18.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 200
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn19.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn20.HeaderText = "Thickness"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn21.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn22.HeaderText = "Stock Qty"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn23.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn24.HeaderText = "Stock Wt."
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 200
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn25.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 125
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn26.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn27.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn28.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn29.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn30.HeaderText = "Stock Wt."
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn31.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn32.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(404, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 1121
        Me.Label8.Text = "Requisition No"
        '
        'scm_SupplierSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1418, 558)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxSelectionFrom)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBoxProductionSchedule)
        Me.Controls.Add(Me.ComboBoxSelectionMode)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DateTimePickerRequiredDate)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DateTimePickerSelectionDate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ComboBoxSupplier)
        Me.Controls.Add(Me.TextBoxSelectionApprovedByDepartment)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxSelectionApprovedByDesignation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBoxSelectionType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxSelectionStatus)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.LabelRequisitionStatus)
        Me.Controls.Add(Me.TextBoxSelectionApprovedBy)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonAddItems)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Controls.Add(Me.ButtonSearchSalesOrder)
        Me.Controls.Add(Me.ButtonSearchProductionNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonSearch1)
        Me.Controls.Add(Me.TextBoxItemPurchaseRequisitionNo)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.ButtonClearItems)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.TextBoxSalesOrderNo)
        Me.Controls.Add(Me.TextBoxProductionNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "scm_SupplierSelection"
        Me.Text = "scm_SupplierSelection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
