Partial Class scm_ItemDistribute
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
        LabelItem = New System.Windows.Forms.Label()
        LabelRemoveItem = New System.Windows.Forms.Label()
        SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        ButtonCreateDataFile = New System.Windows.Forms.Button()
        TextBoxREF_NUMBER = New System.Windows.Forms.TextBox()
        Label3 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        ComboBoxTransferFrom = New System.Windows.Forms.ComboBox()
        ButtonRefreshRequisition = New System.Windows.Forms.Button()
        DataGridViewRequisition = New System.Windows.Forms.DataGridView()
        RequisitionNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RequisitionFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RequisitionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RequisitionPreparedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        TextBoxItemCode = New System.Windows.Forms.TextBox()
        CheckBoxAutoSend = New System.Windows.Forms.CheckBox()
        Label4 = New System.Windows.Forms.Label()
        TextBoxEmailTo = New System.Windows.Forms.TextBox()
        ButtonSendEmail = New System.Windows.Forms.Button()
        LabelFile = New System.Windows.Forms.Label()
        TextBoxFile = New System.Windows.Forms.TextBox()
        CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        TextBoxTotalCostPrice = New System.Windows.Forms.TextBox()
        DataGridView1 = New System.Windows.Forms.DataGridView()
        SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Required = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Requisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemStockInHandWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemStockInHandSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BatchSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CheckBoxRounding = New System.Windows.Forms.CheckBox()
        TextBoxVATPercent = New System.Windows.Forms.TextBox()
        ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Label1 = New System.Windows.Forms.Label()
        CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RequisitionNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TRANSFER_TO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TRANSFER_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TRANSFER_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        LabelChallanNo = New System.Windows.Forms.Label()
        TextBoxChallanNo = New System.Windows.Forms.TextBox()
        ComboBoxTransferTo = New System.Windows.Forms.ComboBox()
        ButtonPrintBill = New System.Windows.Forms.Button()
        LabelTransferTo = New System.Windows.Forms.Label()
        LabelTransferBy = New System.Windows.Forms.Label()
        TextBoxTransferBy = New System.Windows.Forms.TextBox()
        TextBoxRemarks = New System.Windows.Forms.TextBox()
        ButtonShow = New System.Windows.Forms.Button()
        DTPTo = New System.Windows.Forms.DateTimePicker()
        LabelDateTo = New System.Windows.Forms.Label()
        DTPFrom = New System.Windows.Forms.DateTimePicker()
        LabelDateFrom = New System.Windows.Forms.Label()
        TextBoxRequisitionNo = New System.Windows.Forms.TextBox()
        DateTimePickerTransferTime = New System.Windows.Forms.DateTimePicker()
        CheckBoxRequisitionNo = New System.Windows.Forms.CheckBox()
        DateTimePickerTransferDate = New System.Windows.Forms.DateTimePicker()
        LabelDeliveryOn = New System.Windows.Forms.Label()
        LabelRemarks = New System.Windows.Forms.Label()
        btnSave = New System.Windows.Forms.Button()
        Label5 = New System.Windows.Forms.Label()
        DataGridView2 = New System.Windows.Forms.DataGridView()
        dgvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvITEM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvBATCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRequired = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRequisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvIssueQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRemainQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvIssueWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRemainWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvIssueSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRemainSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvRECEIVE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvSupplierID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvGRN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TextBoxProductionNumber = New System.Windows.Forms.TextBox()
        Label6 = New System.Windows.Forms.Label()
        TextBoxSalesOrderNo = New System.Windows.Forms.TextBox()
        Label7 = New System.Windows.Forms.Label()
        ButtonProductionScheduleNo = New System.Windows.Forms.Button()
        TextBoxProductionScheduleNo = New System.Windows.Forms.TextBox()
        Label11 = New System.Windows.Forms.Label()
        DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Label8 = New System.Windows.Forms.Label()
        DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Label9 = New System.Windows.Forms.Label()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CalendarColumn1 = New CalendarColumn()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        CheckBoxSummary = New System.Windows.Forms.CheckBox()
        ButtonItemLedgerReport = New System.Windows.Forms.Button()
        ButtonItemLedger = New System.Windows.Forms.Button()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        ButtonItemLedgerByGroup = New System.Windows.Forms.Button()

        CType(DataGridViewRequisition, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewMaterialReceive, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView2, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        SuspendLayout()
        ' 
        ' LabelItem
        ' 
        LabelItem.AutoSize = True
        LabelItem.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CByte(0))
        LabelItem.ForeColor = Drawing.Color.Navy
        LabelItem.Location = New Drawing.Point(111, 128)
        LabelItem.Name = "LabelItem"
        LabelItem.Size = New Drawing.Size(68, 13)
        LabelItem.TabIndex = 869
        LabelItem.Text = "Item Code:"
        ' 
        ' LabelRemoveItem
        ' 
        LabelRemoveItem.AutoSize = True
        LabelRemoveItem.Cursor = Cursors.Hand
        LabelRemoveItem.Font = New Drawing.Font("Microsoft Sans Serif", 7.8F, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CByte(0))
        LabelRemoveItem.ForeColor = Drawing.Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(0)))
        LabelRemoveItem.Location = New Drawing.Point(10, 128)
        LabelRemoveItem.Name = "LabelRemoveItem"
        LabelRemoveItem.Size = New Drawing.Size(81, 13)
        LabelRemoveItem.TabIndex = 861
        LabelRemoveItem.Text = "Remove Item"
        ' 
        ' ButtonCreateDataFile
        ' 
        ButtonCreateDataFile.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonCreateDataFile.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonCreateDataFile.ImeMode = ImeMode.NoControl
        ButtonCreateDataFile.Location = New Drawing.Point(210, 486)
        ButtonCreateDataFile.Name = "ButtonCreateDataFile"
        ButtonCreateDataFile.Size = New Drawing.Size(115, 28)
        ButtonCreateDataFile.TabIndex = 860
        ButtonCreateDataFile.Text = "&Create Data File"
        ' 
        ' TextBoxREF_NUMBER
        ' 
        TextBoxREF_NUMBER.BorderStyle = BorderStyle.FixedSingle
        TextBoxREF_NUMBER.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxREF_NUMBER.Location = New Drawing.Point(107, 88)
        TextBoxREF_NUMBER.MaxLength = 100
        TextBoxREF_NUMBER.Name = "TextBoxREF_NUMBER"
        TextBoxREF_NUMBER.Size = New Drawing.Size(184, 22)
        TextBoxREF_NUMBER.TabIndex = 859
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label3.ImeMode = ImeMode.NoControl
        Label3.Location = New Drawing.Point(14, 91)
        Label3.Name = "Label3"
        Label3.Size = New Drawing.Size(95, 16)
        Label3.TabIndex = 858
        Label3.Text = "Reference No."
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label2.ImeMode = ImeMode.NoControl
        Label2.Location = New Drawing.Point(14, 21)
        Label2.Name = "Label2"
        Label2.Size = New Drawing.Size(92, 16)
        Label2.TabIndex = 856
        Label2.Text = "Transfer From"
        ' 
        ' ComboBoxTransferFrom
        ' 
        ComboBoxTransferFrom.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxTransferFrom.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxTransferFrom.Enabled = False
        ComboBoxTransferFrom.FormattingEnabled = True
        ComboBoxTransferFrom.Location = New Drawing.Point(107, 18)
        ComboBoxTransferFrom.Name = "ComboBoxTransferFrom"
        ComboBoxTransferFrom.Size = New Drawing.Size(184, 23)
        ComboBoxTransferFrom.Sorted = True
        ComboBoxTransferFrom.TabIndex = 855
        ' 
        ' ButtonRefreshRequisition
        ' 
        ButtonRefreshRequisition.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ButtonRefreshRequisition.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonRefreshRequisition.ImeMode = ImeMode.NoControl
        ButtonRefreshRequisition.Location = New Drawing.Point(856, 90)
        ButtonRefreshRequisition.Name = "ButtonRefreshRequisition"
        ButtonRefreshRequisition.Size = New Drawing.Size(125, 26)
        ButtonRefreshRequisition.TabIndex = 854
        ButtonRefreshRequisition.Text = "Requisition List"
        ' 
        ' DataGridViewRequisition
        ' 
        DataGridViewRequisition.AllowUserToAddRows = False
        DataGridViewRequisition.BackgroundColor = Drawing.Color.White
        DataGridViewRequisition.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewRequisition.Columns.AddRange(New DataGridViewColumn() {RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy})
        DataGridViewRequisition.Location = New Drawing.Point(6, 9)
        DataGridViewRequisition.Name = "DataGridViewRequisition"
        DataGridViewRequisition.ReadOnly = True
        DataGridViewRequisition.RowHeadersWidth = 51
        DataGridViewCellStyle1.ForeColor = Drawing.Color.Black
        DataGridViewRequisition.RowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewRequisition.Size = New Drawing.Size(316, 138)
        DataGridViewRequisition.TabIndex = 853
        ' 
        ' RequisitionNumber
        ' 
        RequisitionNumber.HeaderText = "Requisition No"
        RequisitionNumber.MinimumWidth = 6
        RequisitionNumber.Name = "RequisitionNumber"
        RequisitionNumber.ReadOnly = True
        RequisitionNumber.Width = 125
        ' 
        ' RequisitionFrom
        ' 
        RequisitionFrom.HeaderText = "From"
        RequisitionFrom.MinimumWidth = 6
        RequisitionFrom.Name = "RequisitionFrom"
        RequisitionFrom.ReadOnly = True
        RequisitionFrom.Width = 80
        ' 
        ' RequisitionDate
        ' 
        RequisitionDate.HeaderText = "Date"
        RequisitionDate.MinimumWidth = 6
        RequisitionDate.Name = "RequisitionDate"
        RequisitionDate.ReadOnly = True
        RequisitionDate.Width = 80
        ' 
        ' RequisitionPreparedBy
        ' 
        RequisitionPreparedBy.HeaderText = "Prepared By"
        RequisitionPreparedBy.MinimumWidth = 6
        RequisitionPreparedBy.Name = "RequisitionPreparedBy"
        RequisitionPreparedBy.ReadOnly = True
        RequisitionPreparedBy.Width = 125
        ' 
        ' CheckBoxAutoVatP
        ' 
        CheckBoxAutoVatP.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxAutoVatP.AutoSize = True
        CheckBoxAutoVatP.Location = New Drawing.Point(620, 127)
        CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        CheckBoxAutoVatP.Size = New Drawing.Size(113, 17)
        CheckBoxAutoVatP.TabIndex = 852
        CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        CheckBoxAutoVatP.UseVisualStyleBackColor = True
        CheckBoxAutoVatP.Visible = False
        ' 
        ' TextBoxItemCode
        ' 
        TextBoxItemCode.AcceptsReturn = True
        TextBoxItemCode.BackColor = Drawing.Color.LightYellow
        TextBoxItemCode.BorderStyle = BorderStyle.FixedSingle
        TextBoxItemCode.Enabled = False
        TextBoxItemCode.Font = New Drawing.Font("Microsoft Sans Serif", 11F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxItemCode.Location = New Drawing.Point(193, 122)
        TextBoxItemCode.MaxLength = 100
        TextBoxItemCode.Name = "TextBoxItemCode"
        TextBoxItemCode.RightToLeft = RightToLeft.Yes
        TextBoxItemCode.Size = New Drawing.Size(100, 24)
        TextBoxItemCode.TabIndex = 868
        TextBoxItemCode.TextAlign = HorizontalAlignment.Right
        ' 
        ' CheckBoxAutoSend
        ' 
        CheckBoxAutoSend.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        CheckBoxAutoSend.AutoSize = True
        CheckBoxAutoSend.ImeMode = ImeMode.NoControl
        CheckBoxAutoSend.Location = New Drawing.Point(4, 491)
        CheckBoxAutoSend.Name = "CheckBoxAutoSend"
        CheckBoxAutoSend.Size = New Drawing.Size(117, 19)
        CheckBoxAutoSend.TabIndex = 867
        CheckBoxAutoSend.Text = "Auto Send Email"
        CheckBoxAutoSend.UseVisualStyleBackColor = True
        ' 
        ' Label4
        ' 
        Label4.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label4.AutoSize = True
        Label4.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label4.ImeMode = ImeMode.NoControl
        Label4.Location = New Drawing.Point(8, 445)
        Label4.Name = "Label4"
        Label4.Size = New Drawing.Size(53, 16)
        Label4.TabIndex = 866
        Label4.Text = "Mail To"
        ' 
        ' TextBoxEmailTo
        ' 
        TextBoxEmailTo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxEmailTo.BorderStyle = BorderStyle.FixedSingle
        TextBoxEmailTo.Location = New Drawing.Point(6, 462)
        TextBoxEmailTo.Name = "TextBoxEmailTo"
        TextBoxEmailTo.Size = New Drawing.Size(317, 21)
        TextBoxEmailTo.TabIndex = 865
        ' 
        ' ButtonSendEmail
        ' 
        ButtonSendEmail.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonSendEmail.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonSendEmail.ImeMode = ImeMode.NoControl
        ButtonSendEmail.Location = New Drawing.Point(210, 515)
        ButtonSendEmail.Name = "ButtonSendEmail"
        ButtonSendEmail.Size = New Drawing.Size(115, 26)
        ButtonSendEmail.TabIndex = 864
        ButtonSendEmail.Text = "&Send Email"
        ' 
        ' LabelFile
        ' 
        LabelFile.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LabelFile.BackColor = Drawing.Color.LightSkyBlue
        LabelFile.BorderStyle = BorderStyle.Fixed3D
        LabelFile.Cursor = Cursors.Hand
        LabelFile.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CByte(0))
        LabelFile.ForeColor = Drawing.Color.Black
        LabelFile.Location = New Drawing.Point(6, 400)
        LabelFile.Name = "LabelFile"
        LabelFile.Size = New Drawing.Size(69, 20)
        LabelFile.TabIndex = 862
        LabelFile.Text = "File"
        LabelFile.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TextBoxFile
        ' 
        TextBoxFile.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxFile.BorderStyle = BorderStyle.FixedSingle
        TextBoxFile.Location = New Drawing.Point(6, 422)
        TextBoxFile.Name = "TextBoxFile"
        TextBoxFile.Size = New Drawing.Size(316, 21)
        TextBoxFile.TabIndex = 863
        ' 
        ' CheckBoxIncludeDefaultVAT
        ' 
        CheckBoxIncludeDefaultVAT.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxIncludeDefaultVAT.AutoSize = True
        CheckBoxIncludeDefaultVAT.Location = New Drawing.Point(428, 127)
        CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        CheckBoxIncludeDefaultVAT.Size = New Drawing.Size(186, 17)
        CheckBoxIncludeDefaultVAT.TabIndex = 851
        CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        CheckBoxIncludeDefaultVAT.Visible = False
        ' 
        ' TextBoxTotalCostPrice
        ' 
        TextBoxTotalCostPrice.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTotalCostPrice.BorderStyle = BorderStyle.FixedSingle
        TextBoxTotalCostPrice.Enabled = False
        TextBoxTotalCostPrice.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxTotalCostPrice.Location = New Drawing.Point(585, 543)
        TextBoxTotalCostPrice.MaxLength = 100
        TextBoxTotalCostPrice.Name = "TextBoxTotalCostPrice"
        TextBoxTotalCostPrice.Size = New Drawing.Size(96, 22)
        TextBoxTotalCostPrice.TabIndex = 846
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowDrop = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView1.BackgroundColor = Drawing.SystemColors.Control
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {SN, ProductCode, ProductCodeSearch, dgvProductName, Batch, Required, Requisition, Qty, Stock, Weight, ItemStockInHandWeight, dgvSize, ItemStockInHandSize, ItemThickness, ItemCategory, ItemGrade, UnitPrice, TotalCostPrice, UnitSalePrice, UnitVATP, UnitVAT, TotalSalePrice, TotalPrice, BatchReceiveDate, BatchQuantity, BatchWeight, BatchSize, BatchPrice, BatchVAT, BatchInvoiceNo, BatchSupplier})
        DataGridView1.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New Drawing.Point(5, 150)
        DataGridView1.MultiSelect = False
        DataGridView1.Name = "DataGridView1"
        DataGridView1.RowHeadersWidth = 51
        DataGridView1.Size = New Drawing.Size(983, 155)
        DataGridView1.TabIndex = 844
        ' 
        ' SN
        ' 
        DataGridViewCellStyle2.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        SN.DefaultCellStyle = DataGridViewCellStyle2
        SN.HeaderText = "SN"
        SN.MinimumWidth = 6
        SN.Name = "SN"
        SN.ReadOnly = True
        SN.Width = 30
        ' 
        ' ProductCode
        ' 
        DataGridViewCellStyle3.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        ProductCode.DefaultCellStyle = DataGridViewCellStyle3
        ProductCode.HeaderText = "Code"
        ProductCode.MinimumWidth = 6
        ProductCode.Name = "ProductCode"
        ProductCode.ReadOnly = True
        ProductCode.Width = 70
        ' 
        ' ProductCodeSearch
        ' 
        DataGridViewCellStyle4.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle4
        ProductCodeSearch.HeaderText = "Search"
        ProductCodeSearch.MinimumWidth = 6
        ProductCodeSearch.Name = "ProductCodeSearch"
        ProductCodeSearch.Width = 70
        ' 
        ' dgvProductName
        ' 
        dgvProductName.HeaderText = "Name"
        dgvProductName.MinimumWidth = 6
        dgvProductName.Name = "dgvProductName"
        dgvProductName.Width = 180
        ' 
        ' Batch
        ' 
        Batch.HeaderText = "Batch/Lot"
        Batch.MinimumWidth = 6
        Batch.Name = "Batch"
        Batch.ReadOnly = True
        Batch.Width = 80
        ' 
        ' Required
        ' 
        Required.HeaderText = "Required"
        Required.Name = "Required"
        Required.ReadOnly = True
        Required.Width = 90
        ' 
        ' Requisition
        ' 
        Requisition.HeaderText = "Requisition"
        Requisition.Name = "Requisition"
        Requisition.ReadOnly = True
        Requisition.Width = 90
        ' 
        ' Qty
        ' 
        DataGridViewCellStyle5.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        Qty.DefaultCellStyle = DataGridViewCellStyle5
        Qty.HeaderText = "Qty"
        Qty.MinimumWidth = 6
        Qty.Name = "Qty"
        Qty.ReadOnly = True
        Qty.Width = 60
        ' 
        ' Stock
        ' 
        DataGridViewCellStyle6.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        Stock.DefaultCellStyle = DataGridViewCellStyle6
        Stock.HeaderText = "Stock"
        Stock.MinimumWidth = 6
        Stock.Name = "Stock"
        Stock.ReadOnly = True
        Stock.Width = 60
        ' 
        ' Weight
        ' 
        DataGridViewCellStyle7.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        Weight.DefaultCellStyle = DataGridViewCellStyle7
        Weight.HeaderText = "Weight"
        Weight.MinimumWidth = 6
        Weight.Name = "Weight"
        Weight.ReadOnly = True
        Weight.Width = 60
        ' 
        ' ItemStockInHandWeight
        ' 
        DataGridViewCellStyle8.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        ItemStockInHandWeight.DefaultCellStyle = DataGridViewCellStyle8
        ItemStockInHandWeight.HeaderText = "Stock Wt."
        ItemStockInHandWeight.MinimumWidth = 6
        ItemStockInHandWeight.Name = "ItemStockInHandWeight"
        ItemStockInHandWeight.ReadOnly = True
        ItemStockInHandWeight.Width = 80
        ' 
        ' dgvSize
        ' 
        DataGridViewCellStyle9.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        dgvSize.DefaultCellStyle = DataGridViewCellStyle9
        dgvSize.HeaderText = "Size"
        dgvSize.MinimumWidth = 6
        dgvSize.Name = "dgvSize"
        dgvSize.ReadOnly = True
        dgvSize.Width = 70
        ' 
        ' ItemStockInHandSize
        ' 
        DataGridViewCellStyle10.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        ItemStockInHandSize.DefaultCellStyle = DataGridViewCellStyle10
        ItemStockInHandSize.HeaderText = "Stock Size"
        ItemStockInHandSize.MinimumWidth = 6
        ItemStockInHandSize.Name = "ItemStockInHandSize"
        ItemStockInHandSize.ReadOnly = True
        ItemStockInHandSize.Width = 90
        ' 
        ' ItemThickness
        ' 
        ItemThickness.HeaderText = "Thickness"
        ItemThickness.MinimumWidth = 6
        ItemThickness.Name = "ItemThickness"
        ItemThickness.ReadOnly = True
        ItemThickness.Width = 90
        ' 
        ' ItemCategory
        ' 
        ItemCategory.HeaderText = "Category"
        ItemCategory.MinimumWidth = 6
        ItemCategory.Name = "ItemCategory"
        ItemCategory.ReadOnly = True
        ItemCategory.Width = 90
        ' 
        ' ItemGrade
        ' 
        ItemGrade.HeaderText = "Grade"
        ItemGrade.MinimumWidth = 6
        ItemGrade.Name = "ItemGrade"
        ItemGrade.ReadOnly = True
        ItemGrade.Width = 60
        ' 
        ' UnitPrice
        ' 
        DataGridViewCellStyle11.NullValue = Nothing
        UnitPrice.DefaultCellStyle = DataGridViewCellStyle11
        UnitPrice.HeaderText = "Unit (T.P.)"
        UnitPrice.MinimumWidth = 6
        UnitPrice.Name = "UnitPrice"
        UnitPrice.ReadOnly = True
        UnitPrice.Width = 80
        ' 
        ' TotalCostPrice
        ' 
        TotalCostPrice.HeaderText = "Total Cost"
        TotalCostPrice.MinimumWidth = 6
        TotalCostPrice.Name = "TotalCostPrice"
        TotalCostPrice.ReadOnly = True
        TotalCostPrice.Width = 90
        ' 
        ' UnitSalePrice
        ' 
        DataGridViewCellStyle12.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle12
        UnitSalePrice.HeaderText = "Unit (S.P.)"
        UnitSalePrice.MinimumWidth = 6
        UnitSalePrice.Name = "UnitSalePrice"
        UnitSalePrice.ReadOnly = True
        UnitSalePrice.Width = 90
        ' 
        ' UnitVATP
        ' 
        DataGridViewCellStyle13.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        UnitVATP.DefaultCellStyle = DataGridViewCellStyle13
        UnitVATP.HeaderText = "Unit VAT"
        UnitVATP.MinimumWidth = 6
        UnitVATP.Name = "UnitVATP"
        UnitVATP.ReadOnly = True
        UnitVATP.Visible = False
        UnitVATP.Width = 90
        ' 
        ' UnitVAT
        ' 
        UnitVAT.HeaderText = "VAT"
        UnitVAT.MinimumWidth = 6
        UnitVAT.Name = "UnitVAT"
        UnitVAT.ReadOnly = True
        UnitVAT.Visible = False
        UnitVAT.Width = 60
        ' 
        ' TotalSalePrice
        ' 
        TotalSalePrice.HeaderText = "Total (S.P.)"
        TotalSalePrice.MinimumWidth = 6
        TotalSalePrice.Name = "TotalSalePrice"
        TotalSalePrice.ReadOnly = True
        TotalSalePrice.Visible = False
        TotalSalePrice.Width = 90
        ' 
        ' TotalPrice
        ' 
        DataGridViewCellStyle14.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewCellStyle14.NullValue = Nothing
        TotalPrice.DefaultCellStyle = DataGridViewCellStyle14
        TotalPrice.HeaderText = "Total (T.P.)"
        TotalPrice.MinimumWidth = 6
        TotalPrice.Name = "TotalPrice"
        TotalPrice.ReadOnly = True
        TotalPrice.Visible = False
        TotalPrice.Width = 90
        ' 
        ' BatchReceiveDate
        ' 
        BatchReceiveDate.HeaderText = "ReceiveDt"
        BatchReceiveDate.Name = "BatchReceiveDate"
        BatchReceiveDate.ReadOnly = True
        ' 
        ' BatchQuantity
        ' 
        BatchQuantity.HeaderText = "BatchQty"
        BatchQuantity.Name = "BatchQuantity"
        BatchQuantity.ReadOnly = True
        ' 
        ' BatchWeight
        ' 
        BatchWeight.HeaderText = "BatchWt"
        BatchWeight.Name = "BatchWeight"
        BatchWeight.ReadOnly = True
        ' 
        ' BatchSize
        ' 
        BatchSize.HeaderText = "Batch Size"
        BatchSize.Name = "BatchSize"
        BatchSize.ReadOnly = True
        ' 
        ' BatchPrice
        ' 
        BatchPrice.HeaderText = "Batch Price"
        BatchPrice.Name = "BatchPrice"
        BatchPrice.ReadOnly = True
        ' 
        ' BatchVAT
        ' 
        BatchVAT.HeaderText = "BatchVAT"
        BatchVAT.Name = "BatchVAT"
        BatchVAT.ReadOnly = True
        ' 
        ' BatchInvoiceNo
        ' 
        BatchInvoiceNo.HeaderText = "BatchInvoiceNo"
        BatchInvoiceNo.Name = "BatchInvoiceNo"
        BatchInvoiceNo.ReadOnly = True
        ' 
        ' BatchSupplier
        ' 
        BatchSupplier.HeaderText = "BatchSupplier"
        BatchSupplier.Name = "BatchSupplier"
        BatchSupplier.ReadOnly = True
        ' 
        ' CheckBoxRounding
        ' 
        CheckBoxRounding.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxRounding.AutoSize = True
        CheckBoxRounding.Checked = True
        CheckBoxRounding.CheckState = CheckState.Checked
        CheckBoxRounding.Location = New Drawing.Point(801, 126)
        CheckBoxRounding.Name = "CheckBoxRounding"
        CheckBoxRounding.Size = New Drawing.Size(72, 17)
        CheckBoxRounding.TabIndex = 849
        CheckBoxRounding.Text = "Rounding"
        CheckBoxRounding.UseVisualStyleBackColor = True
        CheckBoxRounding.Visible = False
        ' 
        ' TextBoxVATPercent
        ' 
        TextBoxVATPercent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TextBoxVATPercent.Location = New Drawing.Point(738, 125)
        TextBoxVATPercent.Name = "TextBoxVATPercent"
        TextBoxVATPercent.Size = New Drawing.Size(52, 20)
        TextBoxVATPercent.TabIndex = 848
        TextBoxVATPercent.Text = "0"
        TextBoxVATPercent.TextAlign = HorizontalAlignment.Right
        TextBoxVATPercent.Visible = False
        ' 
        ' ComboBoxProductName
        ' 
        ComboBoxProductName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxProductName.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxProductName.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        ComboBoxProductName.FormattingEnabled = True
        ComboBoxProductName.Location = New Drawing.Point(15, 147)
        ComboBoxProductName.Name = "ComboBoxProductName"
        ComboBoxProductName.Size = New Drawing.Size(201, 21)
        ComboBoxProductName.Sorted = True
        ComboBoxProductName.TabIndex = 845
        ComboBoxProductName.Visible = False
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label1.AutoSize = True
        Label1.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label1.ImeMode = ImeMode.NoControl
        Label1.Location = New Drawing.Point(482, 546)
        Label1.Name = "Label1"
        Label1.Size = New Drawing.Size(103, 16)
        Label1.TabIndex = 847
        Label1.Text = "Total Cost Price"
        ' 
        ' CheckBoxPadPrint
        ' 
        CheckBoxPadPrint.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        CheckBoxPadPrint.AutoSize = True
        CheckBoxPadPrint.ImeMode = ImeMode.NoControl
        CheckBoxPadPrint.Location = New Drawing.Point(5, 512)
        CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        CheckBoxPadPrint.Size = New Drawing.Size(76, 19)
        CheckBoxPadPrint.TabIndex = 843
        CheckBoxPadPrint.Text = "Pad Print"
        CheckBoxPadPrint.UseVisualStyleBackColor = True
        ' 
        ' DataGridViewMaterialReceive
        ' 
        DataGridViewMaterialReceive.AllowUserToAddRows = False
        DataGridViewMaterialReceive.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridViewMaterialReceive.BackgroundColor = Drawing.Color.White
        DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewMaterialReceive.Columns.AddRange(New DataGridViewColumn() {CHALLAN_NUMBER, RequisitionNo, TRANSFER_TO, TRANSFER_DATE, REF_NUMBER, TRANSFER_BY, REMARKS, ENTRY_BY, ENTRY_ON, CostPrice})
        DataGridViewMaterialReceive.Location = New Drawing.Point(6, 262)
        DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        DataGridViewMaterialReceive.ReadOnly = True
        DataGridViewMaterialReceive.RowHeadersWidth = 51
        DataGridViewCellStyle15.ForeColor = Drawing.Color.Black
        DataGridViewMaterialReceive.RowsDefaultCellStyle = DataGridViewCellStyle15
        DataGridViewMaterialReceive.Size = New Drawing.Size(316, 133)
        DataGridViewMaterialReceive.TabIndex = 842
        ' 
        ' CHALLAN_NUMBER
        ' 
        CHALLAN_NUMBER.HeaderText = "Challan No"
        CHALLAN_NUMBER.MinimumWidth = 6
        CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        CHALLAN_NUMBER.ReadOnly = True
        CHALLAN_NUMBER.Width = 125
        ' 
        ' RequisitionNo
        ' 
        RequisitionNo.HeaderText = "Requisition No"
        RequisitionNo.MinimumWidth = 6
        RequisitionNo.Name = "RequisitionNo"
        RequisitionNo.ReadOnly = True
        RequisitionNo.Width = 125
        ' 
        ' TRANSFER_TO
        ' 
        TRANSFER_TO.HeaderText = "Transfer To"
        TRANSFER_TO.MinimumWidth = 6
        TRANSFER_TO.Name = "TRANSFER_TO"
        TRANSFER_TO.ReadOnly = True
        TRANSFER_TO.Width = 125
        ' 
        ' TRANSFER_DATE
        ' 
        DataGridViewCellStyle16.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        TRANSFER_DATE.DefaultCellStyle = DataGridViewCellStyle16
        TRANSFER_DATE.HeaderText = "Transfer Date"
        TRANSFER_DATE.MinimumWidth = 6
        TRANSFER_DATE.Name = "TRANSFER_DATE"
        TRANSFER_DATE.ReadOnly = True
        TRANSFER_DATE.Width = 125
        ' 
        ' REF_NUMBER
        ' 
        REF_NUMBER.HeaderText = "Ref. No."
        REF_NUMBER.MinimumWidth = 6
        REF_NUMBER.Name = "REF_NUMBER"
        REF_NUMBER.ReadOnly = True
        REF_NUMBER.Width = 125
        ' 
        ' TRANSFER_BY
        ' 
        TRANSFER_BY.HeaderText = "Transfer By"
        TRANSFER_BY.MinimumWidth = 6
        TRANSFER_BY.Name = "TRANSFER_BY"
        TRANSFER_BY.ReadOnly = True
        TRANSFER_BY.Width = 125
        ' 
        ' REMARKS
        ' 
        REMARKS.HeaderText = "Remarks"
        REMARKS.MinimumWidth = 6
        REMARKS.Name = "REMARKS"
        REMARKS.ReadOnly = True
        REMARKS.Width = 125
        ' 
        ' ENTRY_BY
        ' 
        ENTRY_BY.HeaderText = "Entry By"
        ENTRY_BY.MinimumWidth = 6
        ENTRY_BY.Name = "ENTRY_BY"
        ENTRY_BY.ReadOnly = True
        ENTRY_BY.Width = 125
        ' 
        ' ENTRY_ON
        ' 
        DataGridViewCellStyle17.Format = "yyyy-MM-dd HH:mm:ss.fff"
        ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle17
        ENTRY_ON.HeaderText = "Entry On"
        ENTRY_ON.MinimumWidth = 6
        ENTRY_ON.Name = "ENTRY_ON"
        ENTRY_ON.ReadOnly = True
        ENTRY_ON.Width = 125
        ' 
        ' CostPrice
        ' 
        CostPrice.HeaderText = "Total Cost Price"
        CostPrice.MinimumWidth = 6
        CostPrice.Name = "CostPrice"
        CostPrice.ReadOnly = True
        CostPrice.Width = 125
        ' 
        ' LabelChallanNo
        ' 
        LabelChallanNo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LabelChallanNo.AutoSize = True
        LabelChallanNo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelChallanNo.ImeMode = ImeMode.NoControl
        LabelChallanNo.Location = New Drawing.Point(6, 543)
        LabelChallanNo.Name = "LabelChallanNo"
        LabelChallanNo.Size = New Drawing.Size(74, 16)
        LabelChallanNo.TabIndex = 840
        LabelChallanNo.Text = "Challan No"
        ' 
        ' TextBoxChallanNo
        ' 
        TextBoxChallanNo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxChallanNo.BorderStyle = BorderStyle.FixedSingle
        TextBoxChallanNo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxChallanNo.Location = New Drawing.Point(83, 540)
        TextBoxChallanNo.MaxLength = 100
        TextBoxChallanNo.Name = "TextBoxChallanNo"
        TextBoxChallanNo.Size = New Drawing.Size(97, 22)
        TextBoxChallanNo.TabIndex = 839
        ' 
        ' ComboBoxTransferTo
        ' 
        ComboBoxTransferTo.AccessibleDescription = ""
        ComboBoxTransferTo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxTransferTo.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxTransferTo.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxTransferTo.FlatStyle = FlatStyle.Popup
        ComboBoxTransferTo.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F)
        ComboBoxTransferTo.FormattingEnabled = True
        ComboBoxTransferTo.Location = New Drawing.Point(402, 19)
        ComboBoxTransferTo.Name = "ComboBoxTransferTo"
        ComboBoxTransferTo.Size = New Drawing.Size(180, 21)
        ComboBoxTransferTo.Sorted = True
        ComboBoxTransferTo.TabIndex = 837
        ' 
        ' ButtonPrintBill
        ' 
        ButtonPrintBill.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonPrintBill.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonPrintBill.ImeMode = ImeMode.NoControl
        ButtonPrintBill.Location = New Drawing.Point(210, 542)
        ButtonPrintBill.Name = "ButtonPrintBill"
        ButtonPrintBill.Size = New Drawing.Size(115, 28)
        ButtonPrintBill.TabIndex = 841
        ButtonPrintBill.Text = "Show Report"
        ' 
        ' LabelTransferTo
        ' 
        LabelTransferTo.AutoSize = True
        LabelTransferTo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F, Drawing.FontStyle.Bold)
        LabelTransferTo.ForeColor = Drawing.Color.FromArgb(CInt(CByte(192)), CInt(CByte(255)), CInt(CByte(255)))
        LabelTransferTo.ImeMode = ImeMode.NoControl
        LabelTransferTo.Location = New Drawing.Point(594, 21)
        LabelTransferTo.Name = "LabelTransferTo"
        LabelTransferTo.Size = New Drawing.Size(0, 16)
        LabelTransferTo.TabIndex = 838
        ' 
        ' LabelTransferBy
        ' 
        LabelTransferBy.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LabelTransferBy.AutoSize = True
        LabelTransferBy.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelTransferBy.ImeMode = ImeMode.NoControl
        LabelTransferBy.Location = New Drawing.Point(280, 546)
        LabelTransferBy.Name = "LabelTransferBy"
        LabelTransferBy.Size = New Drawing.Size(77, 16)
        LabelTransferBy.TabIndex = 830
        LabelTransferBy.Text = "Transfer By"
        ' 
        ' TextBoxTransferBy
        ' 
        TextBoxTransferBy.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTransferBy.BorderStyle = BorderStyle.FixedSingle
        TextBoxTransferBy.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxTransferBy.Location = New Drawing.Point(362, 543)
        TextBoxTransferBy.MaxLength = 100
        TextBoxTransferBy.Name = "TextBoxTransferBy"
        TextBoxTransferBy.Size = New Drawing.Size(116, 22)
        TextBoxTransferBy.TabIndex = 829
        ' 
        ' TextBoxRemarks
        ' 
        TextBoxRemarks.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxRemarks.BorderStyle = BorderStyle.FixedSingle
        TextBoxRemarks.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxRemarks.Location = New Drawing.Point(80, 542)
        TextBoxRemarks.MaxLength = 100
        TextBoxRemarks.Name = "TextBoxRemarks"
        TextBoxRemarks.Size = New Drawing.Size(196, 22)
        TextBoxRemarks.TabIndex = 828
        ' 
        ' ButtonShow
        ' 
        ButtonShow.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonShow.ImeMode = ImeMode.NoControl
        ButtonShow.Location = New Drawing.Point(187, 174)
        ButtonShow.Name = "ButtonShow"
        ButtonShow.Size = New Drawing.Size(134, 24)
        ButtonShow.TabIndex = 836
        ButtonShow.Text = "Load Records"
        ' 
        ' DTPTo
        ' 
        DTPTo.CustomFormat = "dd/MM/yyyy"
        DTPTo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        DTPTo.Format = DateTimePickerFormat.Custom
        DTPTo.Location = New Drawing.Point(77, 178)
        DTPTo.Name = "DTPTo"
        DTPTo.Size = New Drawing.Size(84, 22)
        DTPTo.TabIndex = 835
        ' 
        ' LabelDateTo
        ' 
        LabelDateTo.AutoSize = True
        LabelDateTo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelDateTo.ImeMode = ImeMode.NoControl
        LabelDateTo.Location = New Drawing.Point(6, 181)
        LabelDateTo.Name = "LabelDateTo"
        LabelDateTo.Size = New Drawing.Size(57, 16)
        LabelDateTo.TabIndex = 834
        LabelDateTo.Text = "Date To"
        ' 
        ' DTPFrom
        ' 
        DTPFrom.CustomFormat = "dd/MM/yyyy"
        DTPFrom.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        DTPFrom.Format = DateTimePickerFormat.Custom
        DTPFrom.Location = New Drawing.Point(77, 152)
        DTPFrom.Name = "DTPFrom"
        DTPFrom.Size = New Drawing.Size(84, 22)
        DTPFrom.TabIndex = 833
        ' 
        ' LabelDateFrom
        ' 
        LabelDateFrom.AutoSize = True
        LabelDateFrom.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelDateFrom.ImeMode = ImeMode.NoControl
        LabelDateFrom.Location = New Drawing.Point(6, 157)
        LabelDateFrom.Name = "LabelDateFrom"
        LabelDateFrom.Size = New Drawing.Size(71, 16)
        LabelDateFrom.TabIndex = 832
        LabelDateFrom.Text = "Date From"
        ' 
        ' TextBoxRequisitionNo
        ' 
        TextBoxRequisitionNo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TextBoxRequisitionNo.BorderStyle = BorderStyle.FixedSingle
        TextBoxRequisitionNo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxRequisitionNo.Location = New Drawing.Point(857, 63)
        TextBoxRequisitionNo.MaxLength = 100
        TextBoxRequisitionNo.Name = "TextBoxRequisitionNo"
        TextBoxRequisitionNo.Size = New Drawing.Size(124, 22)
        TextBoxRequisitionNo.TabIndex = 831
        ' 
        ' DateTimePickerTransferTime
        ' 
        DateTimePickerTransferTime.CustomFormat = "hh:mm tt"
        DateTimePickerTransferTime.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        DateTimePickerTransferTime.Format = DateTimePickerFormat.Custom
        DateTimePickerTransferTime.Location = New Drawing.Point(215, 62)
        DateTimePickerTransferTime.Name = "DateTimePickerTransferTime"
        DateTimePickerTransferTime.ShowUpDown = True
        DateTimePickerTransferTime.Size = New Drawing.Size(77, 22)
        DateTimePickerTransferTime.TabIndex = 827
        ' 
        ' CheckBoxRequisitionNo
        ' 
        CheckBoxRequisitionNo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CheckBoxRequisitionNo.AutoSize = True
        CheckBoxRequisitionNo.Checked = True
        CheckBoxRequisitionNo.CheckState = CheckState.Checked
        CheckBoxRequisitionNo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        CheckBoxRequisitionNo.Location = New Drawing.Point(740, 64)
        CheckBoxRequisitionNo.Name = "CheckBoxRequisitionNo"
        CheckBoxRequisitionNo.Size = New Drawing.Size(118, 20)
        CheckBoxRequisitionNo.TabIndex = 857
        CheckBoxRequisitionNo.Text = "Requisition No."
        CheckBoxRequisitionNo.UseVisualStyleBackColor = True
        ' 
        ' DateTimePickerTransferDate
        ' 
        DateTimePickerTransferDate.CalendarMonthBackground = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DateTimePickerTransferDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerTransferDate.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        DateTimePickerTransferDate.Format = DateTimePickerFormat.Custom
        DateTimePickerTransferDate.Location = New Drawing.Point(110, 62)
        DateTimePickerTransferDate.Name = "DateTimePickerTransferDate"
        DateTimePickerTransferDate.Size = New Drawing.Size(103, 22)
        DateTimePickerTransferDate.TabIndex = 825
        ' 
        ' LabelDeliveryOn
        ' 
        LabelDeliveryOn.AutoSize = True
        LabelDeliveryOn.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelDeliveryOn.ImeMode = ImeMode.NoControl
        LabelDeliveryOn.Location = New Drawing.Point(14, 65)
        LabelDeliveryOn.Name = "LabelDeliveryOn"
        LabelDeliveryOn.Size = New Drawing.Size(90, 16)
        LabelDeliveryOn.TabIndex = 826
        LabelDeliveryOn.Text = "Delivery Date"
        ' 
        ' LabelRemarks
        ' 
        LabelRemarks.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LabelRemarks.AutoSize = True
        LabelRemarks.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        LabelRemarks.ImeMode = ImeMode.NoControl
        LabelRemarks.Location = New Drawing.Point(17, 543)
        LabelRemarks.Name = "LabelRemarks"
        LabelRemarks.Size = New Drawing.Size(63, 16)
        LabelRemarks.TabIndex = 824
        LabelRemarks.Text = "Remarks"
        ' 
        ' btnSave
        ' 
        btnSave.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnSave.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F, Drawing.FontStyle.Bold)
        btnSave.ImeMode = ImeMode.NoControl
        btnSave.Location = New Drawing.Point(856, 580)
        btnSave.Name = "btnSave"
        btnSave.Size = New Drawing.Size(120, 35)
        btnSave.TabIndex = 822
        btnSave.Text = "&Transfer"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label5.ImeMode = ImeMode.NoControl
        Label5.Location = New Drawing.Point(297, 21)
        Label5.Name = "Label5"
        Label5.Size = New Drawing.Size(78, 16)
        Label5.TabIndex = 870
        Label5.Text = "Transfer To"
        ' 
        ' DataGridView2
        ' 
        DataGridView2.AllowDrop = True
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AllowUserToDeleteRows = False
        DataGridView2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView2.BackgroundColor = Drawing.SystemColors.Control
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New DataGridViewColumn() {dgvID, dgvITEM, dgvBATCH, dgvRequired, dgvRequisition, dgvIssueQuantity, dgvRemainQuantity, dgvIssueWeight, dgvRemainWeight, dgvIssueSize, dgvRemainSize, dgvExpireDate, dgvPrice, dgvVAT, dgvRECEIVE_DATE, dgvSupplier, dgvSupplierID, dgvInvoiceNo, dgvGRN})
        DataGridView2.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView2.Location = New Drawing.Point(5, 308)
        DataGridView2.MultiSelect = False
        DataGridView2.Name = "DataGridView2"
        DataGridView2.RowHeadersWidth = 51
        DataGridView2.Size = New Drawing.Size(983, 229)
        DataGridView2.TabIndex = 881
        ' 
        ' dgvID
        ' 
        dgvID.HeaderText = "ID"
        dgvID.Name = "dgvID"
        dgvID.ReadOnly = True
        ' 
        ' dgvITEM
        ' 
        dgvITEM.HeaderText = "Item"
        dgvITEM.Name = "dgvITEM"
        dgvITEM.ReadOnly = True
        dgvITEM.Width = 240
        ' 
        ' dgvBATCH
        ' 
        dgvBATCH.HeaderText = "Batch"
        dgvBATCH.Name = "dgvBATCH"
        dgvBATCH.ReadOnly = True
        dgvBATCH.Width = 90
        ' 
        ' dgvRequired
        ' 
        dgvRequired.HeaderText = "Required"
        dgvRequired.Name = "dgvRequired"
        dgvRequired.ReadOnly = True
        dgvRequired.Width = 90
        ' 
        ' dgvRequisition
        ' 
        dgvRequisition.HeaderText = "Requisition"
        dgvRequisition.Name = "dgvRequisition"
        dgvRequisition.ReadOnly = True
        dgvRequisition.Width = 90
        ' 
        ' dgvIssueQuantity
        ' 
        DataGridViewCellStyle18.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        dgvIssueQuantity.DefaultCellStyle = DataGridViewCellStyle18
        dgvIssueQuantity.HeaderText = "Issue Qty"
        dgvIssueQuantity.Name = "dgvIssueQuantity"
        dgvIssueQuantity.Width = 90
        ' 
        ' dgvRemainQuantity
        ' 
        dgvRemainQuantity.HeaderText = "Stock Qty"
        dgvRemainQuantity.Name = "dgvRemainQuantity"
        dgvRemainQuantity.ReadOnly = True
        dgvRemainQuantity.Width = 90
        ' 
        ' dgvIssueWeight
        ' 
        DataGridViewCellStyle19.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        dgvIssueWeight.DefaultCellStyle = DataGridViewCellStyle19
        dgvIssueWeight.HeaderText = "Issue Wt."
        dgvIssueWeight.Name = "dgvIssueWeight"
        dgvIssueWeight.Width = 90
        ' 
        ' dgvRemainWeight
        ' 
        dgvRemainWeight.HeaderText = "Stock Wt."
        dgvRemainWeight.Name = "dgvRemainWeight"
        dgvRemainWeight.ReadOnly = True
        dgvRemainWeight.Width = 90
        ' 
        ' dgvIssueSize
        ' 
        DataGridViewCellStyle20.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        dgvIssueSize.DefaultCellStyle = DataGridViewCellStyle20
        dgvIssueSize.HeaderText = "Issue Size"
        dgvIssueSize.Name = "dgvIssueSize"
        dgvIssueSize.Width = 90
        ' 
        ' dgvRemainSize
        ' 
        dgvRemainSize.HeaderText = "Stock Size"
        dgvRemainSize.Name = "dgvRemainSize"
        dgvRemainSize.ReadOnly = True
        dgvRemainSize.Width = 90
        ' 
        ' dgvExpireDate
        ' 
        dgvExpireDate.HeaderText = "Expire Date"
        dgvExpireDate.Name = "dgvExpireDate"
        ' 
        ' dgvPrice
        ' 
        dgvPrice.HeaderText = "Price"
        dgvPrice.Name = "dgvPrice"
        dgvPrice.ReadOnly = True
        ' 
        ' dgvVAT
        ' 
        dgvVAT.HeaderText = "VAT"
        dgvVAT.Name = "dgvVAT"
        dgvVAT.ReadOnly = True
        ' 
        ' dgvRECEIVE_DATE
        ' 
        dgvRECEIVE_DATE.HeaderText = "Receive Date"
        dgvRECEIVE_DATE.Name = "dgvRECEIVE_DATE"
        dgvRECEIVE_DATE.ReadOnly = True
        ' 
        ' dgvSupplier
        ' 
        dgvSupplier.HeaderText = "Supplier"
        dgvSupplier.Name = "dgvSupplier"
        dgvSupplier.ReadOnly = True
        ' 
        ' dgvSupplierID
        ' 
        dgvSupplierID.HeaderText = "SupplierID"
        dgvSupplierID.Name = "dgvSupplierID"
        dgvSupplierID.ReadOnly = True
        ' 
        ' dgvInvoiceNo
        ' 
        dgvInvoiceNo.HeaderText = "Invoice No."
        dgvInvoiceNo.Name = "dgvInvoiceNo"
        dgvInvoiceNo.ReadOnly = True
        ' 
        ' dgvGRN
        ' 
        dgvGRN.HeaderText = "GRN"
        dgvGRN.Name = "dgvGRN"
        dgvGRN.ReadOnly = True
        ' 
        ' TextBoxProductionNumber
        ' 
        TextBoxProductionNumber.BorderStyle = BorderStyle.FixedSingle
        TextBoxProductionNumber.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxProductionNumber.Location = New Drawing.Point(402, 62)
        TextBoxProductionNumber.MaxLength = 100
        TextBoxProductionNumber.Name = "TextBoxProductionNumber"
        TextBoxProductionNumber.Size = New Drawing.Size(180, 22)
        TextBoxProductionNumber.TabIndex = 883
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label6.ImeMode = ImeMode.NoControl
        Label6.Location = New Drawing.Point(297, 65)
        Label6.Name = "Label6"
        Label6.Size = New Drawing.Size(96, 16)
        Label6.TabIndex = 882
        Label6.Text = "Production No."
        ' 
        ' TextBoxSalesOrderNo
        ' 
        TextBoxSalesOrderNo.BorderStyle = BorderStyle.FixedSingle
        TextBoxSalesOrderNo.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        TextBoxSalesOrderNo.Location = New Drawing.Point(402, 89)
        TextBoxSalesOrderNo.Name = "TextBoxSalesOrderNo"
        TextBoxSalesOrderNo.Size = New Drawing.Size(180, 22)
        TextBoxSalesOrderNo.TabIndex = 884
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        Label7.Location = New Drawing.Point(297, 93)
        Label7.Name = "Label7"
        Label7.Size = New Drawing.Size(104, 16)
        Label7.TabIndex = 885
        Label7.Text = "Sales Order No."
        ' 
        ' ButtonProductionScheduleNo
        ' 
        ButtonProductionScheduleNo.BackColor = Drawing.Color.Teal
        ButtonProductionScheduleNo.Location = New Drawing.Point(1200, 16)
        ButtonProductionScheduleNo.Name = "ButtonProductionScheduleNo"
        ButtonProductionScheduleNo.Size = New Drawing.Size(75, 28)
        ButtonProductionScheduleNo.TabIndex = 964
        ButtonProductionScheduleNo.Text = "Search"
        ButtonProductionScheduleNo.UseVisualStyleBackColor = False
        ' 
        ' TextBoxProductionScheduleNo
        ' 
        TextBoxProductionScheduleNo.Location = New Drawing.Point(1038, 19)
        TextBoxProductionScheduleNo.Name = "TextBoxProductionScheduleNo"
        TextBoxProductionScheduleNo.Size = New Drawing.Size(158, 21)
        TextBoxProductionScheduleNo.TabIndex = 962
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Drawing.Point(952, 22)
        Label11.Name = "Label11"
        Label11.Size = New Drawing.Size(78, 15)
        Label11.TabIndex = 963
        Label11.Text = "Schedule No"
        ' 
        ' DateTimePickerDateTo
        ' 
        DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateTo.Format = DateTimePickerFormat.Custom
        DateTimePickerDateTo.Location = New Drawing.Point(849, 32)
        DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        DateTimePickerDateTo.Size = New Drawing.Size(97, 21)
        DateTimePickerDateTo.TabIndex = 967
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Drawing.Point(781, 35)
        Label8.Name = "Label8"
        Label8.Size = New Drawing.Size(50, 15)
        Label8.TabIndex = 968
        Label8.Text = "Date To"
        ' 
        ' DateTimePickerDateFrom
        ' 
        DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateFrom.Format = DateTimePickerFormat.Custom
        DateTimePickerDateFrom.Location = New Drawing.Point(849, 10)
        DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        DateTimePickerDateFrom.Size = New Drawing.Size(97, 21)
        DateTimePickerDateFrom.TabIndex = 965
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Drawing.Point(781, 13)
        Label9.Name = "Label9"
        Label9.Size = New Drawing.Size(65, 15)
        Label9.TabIndex = 966
        Label9.Text = "Date From"
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.HeaderText = "CODE"
        DataGridViewTextBoxColumn1.MinimumWidth = 6
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 125
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.HeaderText = "NAME"
        DataGridViewTextBoxColumn2.MinimumWidth = 6
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Width = 125
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.HeaderText = "COST"
        DataGridViewTextBoxColumn3.MinimumWidth = 6
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 125
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewCellStyle21.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        DataGridViewTextBoxColumn4.HeaderText = "GROUP"
        DataGridViewTextBoxColumn4.MinimumWidth = 6
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 125
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.HeaderText = "GROUP"
        DataGridViewTextBoxColumn5.MinimumWidth = 6
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 125
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.HeaderText = "SUPPLIER"
        DataGridViewTextBoxColumn6.MinimumWidth = 6
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Width = 125
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.HeaderText = "SIZE"
        DataGridViewTextBoxColumn7.MinimumWidth = 6
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Width = 125
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.HeaderText = "COLOR"
        DataGridViewTextBoxColumn8.MinimumWidth = 6
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 125
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewCellStyle22.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle22
        DataGridViewTextBoxColumn9.HeaderText = "STYLE"
        DataGridViewTextBoxColumn9.MinimumWidth = 6
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Width = 125
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.HeaderText = "PRODUCT_CODE"
        DataGridViewTextBoxColumn10.MinimumWidth = 6
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Width = 125
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewCellStyle23.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewTextBoxColumn11.HeaderText = "CHALLAN_NUMBER"
        DataGridViewTextBoxColumn11.MinimumWidth = 6
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn11.Width = 125
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewCellStyle24.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle24
        DataGridViewTextBoxColumn12.HeaderText = "SUPPLIER"
        DataGridViewTextBoxColumn12.MinimumWidth = 6
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Width = 125
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewCellStyle25.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle25
        DataGridViewTextBoxColumn13.HeaderText = "RETURN_DATE"
        DataGridViewTextBoxColumn13.MinimumWidth = 6
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Width = 125
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "QUANTITY"
        DataGridViewTextBoxColumn14.MinimumWidth = 6
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.Width = 125
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.HeaderText = "PRICE"
        DataGridViewTextBoxColumn15.MinimumWidth = 6
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.Width = 125
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewCellStyle26.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle26
        DataGridViewTextBoxColumn16.HeaderText = "ORDER_REF_NUMBER"
        DataGridViewTextBoxColumn16.MinimumWidth = 6
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.Width = 125
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewCellStyle27.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle27
        DataGridViewTextBoxColumn17.HeaderText = "RETURN_BY"
        DataGridViewTextBoxColumn17.MinimumWidth = 6
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn17.Width = 125
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewCellStyle28.NullValue = Nothing
        DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle28
        DataGridViewTextBoxColumn18.HeaderText = "REMARKS"
        DataGridViewTextBoxColumn18.MinimumWidth = 6
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.ReadOnly = True
        DataGridViewTextBoxColumn18.Width = 125
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewCellStyle29.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewTextBoxColumn19.HeaderText = "ENTRY_BY"
        DataGridViewTextBoxColumn19.MinimumWidth = 6
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Width = 125
        ' 
        ' DataGridViewTextBoxColumn20
        ' 
        DataGridViewCellStyle30.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle30
        DataGridViewTextBoxColumn20.HeaderText = "ENTRY_ON"
        DataGridViewTextBoxColumn20.MinimumWidth = 6
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        DataGridViewTextBoxColumn20.Width = 125
        ' 
        ' DataGridViewTextBoxColumn21
        ' 
        DataGridViewCellStyle31.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle31
        DataGridViewTextBoxColumn21.HeaderText = "Cost Price"
        DataGridViewTextBoxColumn21.MinimumWidth = 6
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.ReadOnly = True
        DataGridViewTextBoxColumn21.Visible = False
        DataGridViewTextBoxColumn21.Width = 125
        ' 
        ' DataGridViewTextBoxColumn22
        ' 
        DataGridViewCellStyle32.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle32
        DataGridViewTextBoxColumn22.HeaderText = "Receive On"
        DataGridViewTextBoxColumn22.MinimumWidth = 6
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.Visible = False
        DataGridViewTextBoxColumn22.Width = 125
        ' 
        ' DataGridViewTextBoxColumn23
        ' 
        DataGridViewTextBoxColumn23.HeaderText = "Expire Date"
        DataGridViewTextBoxColumn23.MinimumWidth = 6
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.ReadOnly = True
        DataGridViewTextBoxColumn23.Visible = False
        DataGridViewTextBoxColumn23.Width = 125
        ' 
        ' DataGridViewTextBoxColumn24
        ' 
        DataGridViewCellStyle33.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewCellStyle33.NullValue = Nothing
        DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle33
        DataGridViewTextBoxColumn24.HeaderText = "Total (T.P.)"
        DataGridViewTextBoxColumn24.MinimumWidth = 6
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.ReadOnly = True
        DataGridViewTextBoxColumn24.Visible = False
        DataGridViewTextBoxColumn24.Width = 80
        ' 
        ' DataGridViewTextBoxColumn25
        ' 
        DataGridViewCellStyle34.NullValue = Nothing
        DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle34
        DataGridViewTextBoxColumn25.HeaderText = "Requisition No"
        DataGridViewTextBoxColumn25.MinimumWidth = 6
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.ReadOnly = True
        DataGridViewTextBoxColumn25.Width = 125
        ' 
        ' DataGridViewTextBoxColumn26
        ' 
        DataGridViewTextBoxColumn26.HeaderText = "From"
        DataGridViewTextBoxColumn26.MinimumWidth = 6
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.Width = 80
        ' 
        ' DataGridViewTextBoxColumn27
        ' 
        DataGridViewCellStyle35.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle35
        DataGridViewTextBoxColumn27.HeaderText = "Date"
        DataGridViewTextBoxColumn27.MinimumWidth = 6
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        DataGridViewTextBoxColumn27.Width = 80
        ' 
        ' DataGridViewTextBoxColumn28
        ' 
        DataGridViewCellStyle36.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle36
        DataGridViewTextBoxColumn28.HeaderText = "Prepared By"
        DataGridViewTextBoxColumn28.MinimumWidth = 6
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Visible = False
        DataGridViewTextBoxColumn28.Width = 125
        ' 
        ' DataGridViewTextBoxColumn29
        ' 
        DataGridViewTextBoxColumn29.HeaderText = "VAT /GST"
        DataGridViewTextBoxColumn29.MinimumWidth = 6
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn29.Visible = False
        DataGridViewTextBoxColumn29.Width = 60
        ' 
        ' DataGridViewTextBoxColumn30
        ' 
        DataGridViewTextBoxColumn30.HeaderText = "Total (S.P.)"
        DataGridViewTextBoxColumn30.MinimumWidth = 6
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.ReadOnly = True
        DataGridViewTextBoxColumn30.Visible = False
        DataGridViewTextBoxColumn30.Width = 80
        ' 
        ' DataGridViewTextBoxColumn31
        ' 
        DataGridViewCellStyle37.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewCellStyle37.NullValue = Nothing
        DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle37
        DataGridViewTextBoxColumn31.HeaderText = "Total (T.P.)"
        DataGridViewTextBoxColumn31.MinimumWidth = 6
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.ReadOnly = True
        DataGridViewTextBoxColumn31.Visible = False
        DataGridViewTextBoxColumn31.Width = 80
        ' 
        ' DataGridViewTextBoxColumn32
        ' 
        DataGridViewTextBoxColumn32.HeaderText = "ReceiveDate"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn33
        ' 
        DataGridViewTextBoxColumn33.HeaderText = "BatchQuantity"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn34
        ' 
        DataGridViewCellStyle38.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle38
        DataGridViewTextBoxColumn34.HeaderText = "BatchWeight"
        DataGridViewTextBoxColumn34.MinimumWidth = 6
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.ReadOnly = True
        DataGridViewTextBoxColumn34.Width = 30
        ' 
        ' DataGridViewTextBoxColumn35
        ' 
        DataGridViewCellStyle39.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn35.HeaderText = "Batch Size"
        DataGridViewTextBoxColumn35.MinimumWidth = 6
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.ReadOnly = True
        DataGridViewTextBoxColumn35.Width = 70
        ' 
        ' DataGridViewTextBoxColumn36
        ' 
        DataGridViewCellStyle40.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn36.HeaderText = "Batch Price"
        DataGridViewTextBoxColumn36.MinimumWidth = 6
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.ReadOnly = True
        DataGridViewTextBoxColumn36.Width = 70
        ' 
        ' DataGridViewTextBoxColumn37
        ' 
        DataGridViewTextBoxColumn37.HeaderText = "BatchVAT"
        DataGridViewTextBoxColumn37.MinimumWidth = 6
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        DataGridViewTextBoxColumn37.ReadOnly = True
        DataGridViewTextBoxColumn37.Width = 180
        ' 
        ' DataGridViewTextBoxColumn38
        ' 
        DataGridViewTextBoxColumn38.HeaderText = "Requisition No"
        DataGridViewTextBoxColumn38.MinimumWidth = 6
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Width = 125
        ' 
        ' DataGridViewTextBoxColumn39
        ' 
        DataGridViewTextBoxColumn39.HeaderText = "From"
        DataGridViewTextBoxColumn39.MinimumWidth = 6
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Width = 80
        ' 
        ' DataGridViewTextBoxColumn40
        ' 
        DataGridViewTextBoxColumn40.HeaderText = "Date"
        DataGridViewTextBoxColumn40.MinimumWidth = 6
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.ReadOnly = True
        DataGridViewTextBoxColumn40.Width = 80
        ' 
        ' DataGridViewTextBoxColumn41
        ' 
        DataGridViewCellStyle41.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn41.HeaderText = "Prepared By"
        DataGridViewTextBoxColumn41.MinimumWidth = 6
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        DataGridViewTextBoxColumn41.Width = 125
        ' 
        ' DataGridViewTextBoxColumn42
        ' 
        DataGridViewCellStyle42.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle42
        DataGridViewTextBoxColumn42.HeaderText = "ID"
        DataGridViewTextBoxColumn42.MinimumWidth = 6
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Width = 60
        ' 
        ' DataGridViewTextBoxColumn43
        ' 
        DataGridViewCellStyle43.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn43.HeaderText = "Item"
        DataGridViewTextBoxColumn43.MinimumWidth = 6
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.ReadOnly = True
        DataGridViewTextBoxColumn43.Width = 300
        ' 
        ' DataGridViewTextBoxColumn44
        ' 
        DataGridViewCellStyle44.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle44
        DataGridViewTextBoxColumn44.HeaderText = "Batch"
        DataGridViewTextBoxColumn44.MinimumWidth = 6
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        DataGridViewTextBoxColumn44.ReadOnly = True
        DataGridViewTextBoxColumn44.Width = 80
        ' 
        ' DataGridViewTextBoxColumn45
        ' 
        DataGridViewCellStyle45.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle45
        DataGridViewTextBoxColumn45.HeaderText = "Expire Date"
        DataGridViewTextBoxColumn45.MinimumWidth = 6
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        DataGridViewTextBoxColumn45.ReadOnly = True
        DataGridViewTextBoxColumn45.Width = 90
        ' 
        ' DataGridViewTextBoxColumn46
        ' 
        DataGridViewCellStyle46.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle46
        DataGridViewTextBoxColumn46.HeaderText = "Requisition"
        DataGridViewTextBoxColumn46.MinimumWidth = 6
        DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        DataGridViewTextBoxColumn46.ReadOnly = True
        DataGridViewTextBoxColumn46.Width = 70
        ' 
        ' DataGridViewTextBoxColumn47
        ' 
        DataGridViewCellStyle47.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle47
        DataGridViewTextBoxColumn47.HeaderText = "Issue"
        DataGridViewTextBoxColumn47.MinimumWidth = 6
        DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        DataGridViewTextBoxColumn47.ReadOnly = True
        DataGridViewTextBoxColumn47.Width = 60
        ' 
        ' DataGridViewTextBoxColumn48
        ' 
        DataGridViewCellStyle48.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle48
        DataGridViewTextBoxColumn48.HeaderText = "Stock"
        DataGridViewTextBoxColumn48.MinimumWidth = 6
        DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        DataGridViewTextBoxColumn48.ReadOnly = True
        DataGridViewTextBoxColumn48.Width = 90
        ' 
        ' DataGridViewTextBoxColumn49
        ' 
        DataGridViewTextBoxColumn49.HeaderText = "Total"
        DataGridViewTextBoxColumn49.MinimumWidth = 6
        DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        DataGridViewTextBoxColumn49.ReadOnly = True
        DataGridViewTextBoxColumn49.Width = 60
        ' 
        ' DataGridViewTextBoxColumn50
        ' 
        DataGridViewCellStyle49.BackColor = Drawing.Color.FromArgb(CInt(CByte(255)), CInt(CByte(255)), CInt(CByte(192)))
        DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle49
        DataGridViewTextBoxColumn50.HeaderText = "Price"
        DataGridViewTextBoxColumn50.MinimumWidth = 6
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        DataGridViewTextBoxColumn50.ReadOnly = True
        DataGridViewTextBoxColumn50.Width = 80
        ' 
        ' DataGridViewTextBoxColumn51
        ' 
        DataGridViewTextBoxColumn51.HeaderText = "VAT"
        DataGridViewTextBoxColumn51.MinimumWidth = 6
        DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        DataGridViewTextBoxColumn51.ReadOnly = True
        DataGridViewTextBoxColumn51.Width = 90
        ' 
        ' DataGridViewTextBoxColumn52
        ' 
        DataGridViewCellStyle50.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle50
        DataGridViewTextBoxColumn52.HeaderText = "Receive Date"
        DataGridViewTextBoxColumn52.MinimumWidth = 6
        DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        DataGridViewTextBoxColumn52.ReadOnly = True
        DataGridViewTextBoxColumn52.Width = 90
        ' 
        ' DataGridViewTextBoxColumn53
        ' 
        DataGridViewCellStyle51.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle51
        DataGridViewTextBoxColumn53.HeaderText = "Supplier"
        DataGridViewTextBoxColumn53.MinimumWidth = 6
        DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        DataGridViewTextBoxColumn53.ReadOnly = True
        DataGridViewTextBoxColumn53.Visible = False
        DataGridViewTextBoxColumn53.Width = 90
        ' 
        ' DataGridViewTextBoxColumn54
        ' 
        DataGridViewTextBoxColumn54.HeaderText = "Invoice No."
        DataGridViewTextBoxColumn54.MinimumWidth = 6
        DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        DataGridViewTextBoxColumn54.ReadOnly = True
        DataGridViewTextBoxColumn54.Visible = False
        DataGridViewTextBoxColumn54.Width = 60
        ' 
        ' DataGridViewTextBoxColumn55
        ' 
        DataGridViewTextBoxColumn55.HeaderText = "GRN"
        DataGridViewTextBoxColumn55.MinimumWidth = 6
        DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        DataGridViewTextBoxColumn55.ReadOnly = True
        DataGridViewTextBoxColumn55.Visible = False
        DataGridViewTextBoxColumn55.Width = 90
        ' 
        ' DataGridViewTextBoxColumn56
        ' 
        DataGridViewCellStyle52.BackColor = Drawing.Color.FromArgb(CInt(CByte(224)), CInt(CByte(224)), CInt(CByte(224)))
        DataGridViewCellStyle52.NullValue = Nothing
        DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle52
        DataGridViewTextBoxColumn56.HeaderText = "Supplier"
        DataGridViewTextBoxColumn56.MinimumWidth = 6
        DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        DataGridViewTextBoxColumn56.ReadOnly = True
        DataGridViewTextBoxColumn56.Visible = False
        DataGridViewTextBoxColumn56.Width = 90
        ' 
        ' DataGridViewTextBoxColumn57
        ' 
        DataGridViewTextBoxColumn57.HeaderText = "Invoice No."
        DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        DataGridViewTextBoxColumn57.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn58
        ' 
        DataGridViewTextBoxColumn58.HeaderText = "GRN"
        DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        DataGridViewTextBoxColumn58.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn59
        ' 
        DataGridViewTextBoxColumn59.HeaderText = "BatchWt"
        DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        DataGridViewTextBoxColumn59.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn60
        ' 
        DataGridViewTextBoxColumn60.HeaderText = "Batch Size"
        DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        DataGridViewTextBoxColumn60.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn61
        ' 
        DataGridViewTextBoxColumn61.HeaderText = "Batch Price"
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn62
        ' 
        DataGridViewTextBoxColumn62.HeaderText = "BatchVAT"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        DataGridViewTextBoxColumn62.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn63
        ' 
        DataGridViewTextBoxColumn63.HeaderText = "BatchInvoiceNo"
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        DataGridViewTextBoxColumn63.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn64
        ' 
        DataGridViewTextBoxColumn64.HeaderText = "BatchSupplier"
        DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        DataGridViewTextBoxColumn64.ReadOnly = True
        ' 
        ' CalendarColumn1
        ' 
        CalendarColumn1.HeaderText = "Expire Date"
        CalendarColumn1.MinimumWidth = 6
        CalendarColumn1.Name = "CalendarColumn1"
        CalendarColumn1.Resizable = DataGridViewTriState.True
        CalendarColumn1.SortMode = DataGridViewColumnSortMode.Automatic
        CalendarColumn1.Width = 70
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        GroupBox1.BackColor = Drawing.Color.Teal
        GroupBox1.Controls.Add(ButtonItemLedgerByGroup)
        GroupBox1.Controls.Add(CheckBoxSummary)
        GroupBox1.Controls.Add(ButtonItemLedgerReport)
        GroupBox1.Controls.Add(ButtonItemLedger)
        GroupBox1.Controls.Add(DataGridViewRequisition)
        GroupBox1.Controls.Add(LabelDateFrom)
        GroupBox1.Controls.Add(DTPFrom)
        GroupBox1.Controls.Add(LabelDateTo)
        GroupBox1.Controls.Add(DTPTo)
        GroupBox1.Controls.Add(ButtonShow)
        GroupBox1.Controls.Add(ButtonPrintBill)
        GroupBox1.Controls.Add(TextBoxChallanNo)
        GroupBox1.Controls.Add(LabelChallanNo)
        GroupBox1.Controls.Add(DataGridViewMaterialReceive)
        GroupBox1.Controls.Add(CheckBoxPadPrint)
        GroupBox1.Controls.Add(TextBoxFile)
        GroupBox1.Controls.Add(LabelFile)
        GroupBox1.Controls.Add(ButtonSendEmail)
        GroupBox1.Controls.Add(TextBoxEmailTo)
        GroupBox1.Controls.Add(Label4)
        GroupBox1.Controls.Add(CheckBoxAutoSend)
        GroupBox1.Controls.Add(ButtonCreateDataFile)
        GroupBox1.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        GroupBox1.ForeColor = Drawing.Color.FromArgb(CInt(CByte(192)), CInt(CByte(255)), CInt(CByte(255)))
        GroupBox1.Location = New Drawing.Point(988, 50)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Drawing.Size(327, 574)
        GroupBox1.TabIndex = 969
        GroupBox1.TabStop = False
        ' 
        ' CheckBoxSummary
        ' 
        CheckBoxSummary.AutoSize = True
        CheckBoxSummary.Location = New Drawing.Point(85, 208)
        CheckBoxSummary.Name = "CheckBoxSummary"
        CheckBoxSummary.Size = New Drawing.Size(79, 19)
        CheckBoxSummary.TabIndex = 1001
        CheckBoxSummary.Text = "Summary"
        CheckBoxSummary.UseVisualStyleBackColor = True
        ' 
        ' ButtonItemLedgerReport
        ' 
        ButtonItemLedgerReport.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        ButtonItemLedgerReport.ForeColor = Drawing.Color.Black
        ButtonItemLedgerReport.Location = New Drawing.Point(189, 202)
        ButtonItemLedgerReport.Name = "ButtonItemLedgerReport"
        ButtonItemLedgerReport.Size = New Drawing.Size(132, 27)
        ButtonItemLedgerReport.TabIndex = 1000
        ButtonItemLedgerReport.Text = "Item Ledger Report"
        ButtonItemLedgerReport.UseVisualStyleBackColor = True
        ' 
        ' ButtonItemLedger
        ' 
        ButtonItemLedger.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F)
        ButtonItemLedger.ImeMode = ImeMode.NoControl
        ButtonItemLedger.Location = New Drawing.Point(187, 149)
        ButtonItemLedger.Name = "ButtonItemLedger"
        ButtonItemLedger.Size = New Drawing.Size(134, 24)
        ButtonItemLedger.TabIndex = 868
        ButtonItemLedger.Text = "Show Item Ledger"
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox2.BackColor = Drawing.Color.Teal
        GroupBox2.Controls.Add(Label2)
        GroupBox2.Controls.Add(ComboBoxTransferFrom)
        GroupBox2.Controls.Add(DateTimePickerDateTo)
        GroupBox2.Controls.Add(Label11)
        GroupBox2.Controls.Add(Label8)
        GroupBox2.Controls.Add(TextBoxProductionScheduleNo)
        GroupBox2.Controls.Add(DateTimePickerDateFrom)
        GroupBox2.Controls.Add(ButtonProductionScheduleNo)
        GroupBox2.Controls.Add(Label5)
        GroupBox2.Controls.Add(Label9)
        GroupBox2.Controls.Add(LabelTransferTo)
        GroupBox2.Controls.Add(ComboBoxTransferTo)
        GroupBox2.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        GroupBox2.ForeColor = Drawing.Color.FromArgb(CInt(CByte(192)), CInt(CByte(255)), CInt(CByte(255)))
        GroupBox2.Location = New Drawing.Point(1, 1)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Drawing.Size(1314, 57)
        GroupBox2.TabIndex = 970
        GroupBox2.TabStop = False
        ' 
        ' ButtonItemLedgerByGroup
        ' 
        ButtonItemLedgerByGroup.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        ButtonItemLedgerByGroup.ForeColor = Drawing.Color.Black
        ButtonItemLedgerByGroup.Location = New Drawing.Point(189, 229)
        ButtonItemLedgerByGroup.Name = "ButtonItemLedgerByGroup"
        ButtonItemLedgerByGroup.Size = New Drawing.Size(132, 27)
        ButtonItemLedgerByGroup.TabIndex = 1002
        ButtonItemLedgerByGroup.Text = "Item Ledger By Group"
        ButtonItemLedgerByGroup.UseVisualStyleBackColor = True
        ' 
        ' scm_ItemDistribute
        ' 
        AutoScaleDimensions = New Drawing.SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Drawing.Size(1315, 622)
        Controls.Add(GroupBox2)
        Controls.Add(GroupBox1)
        Controls.Add(TextBoxSalesOrderNo)
        Controls.Add(Label7)
        Controls.Add(DataGridView1)
        Controls.Add(TextBoxProductionNumber)
        Controls.Add(Label6)
        Controls.Add(DataGridView2)
        Controls.Add(LabelItem)
        Controls.Add(LabelRemoveItem)
        Controls.Add(TextBoxREF_NUMBER)
        Controls.Add(Label3)
        Controls.Add(ButtonRefreshRequisition)
        Controls.Add(CheckBoxAutoVatP)
        Controls.Add(TextBoxItemCode)
        Controls.Add(CheckBoxIncludeDefaultVAT)
        Controls.Add(TextBoxTotalCostPrice)
        Controls.Add(CheckBoxRounding)
        Controls.Add(TextBoxVATPercent)
        Controls.Add(ComboBoxProductName)
        Controls.Add(Label1)
        Controls.Add(LabelTransferBy)
        Controls.Add(TextBoxTransferBy)
        Controls.Add(TextBoxRemarks)
        Controls.Add(TextBoxRequisitionNo)
        Controls.Add(DateTimePickerTransferTime)
        Controls.Add(CheckBoxRequisitionNo)
        Controls.Add(DateTimePickerTransferDate)
        Controls.Add(LabelDeliveryOn)
        Controls.Add(LabelRemarks)
        Controls.Add(btnSave)
        Name = "scm_ItemDistribute"
        Text = "Item Distribute"
        CType(DataGridViewRequisition, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewMaterialReceive, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView2, ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
