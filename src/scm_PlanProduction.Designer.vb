Partial Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        TextBoxPlanningAt = New System.Windows.Forms.TextBox()
        Label1 = New System.Windows.Forms.Label()
        ComboBoxStyleNo = New System.Windows.Forms.ComboBox()
        Label10 = New System.Windows.Forms.Label()
        ComboBoxBuyer = New System.Windows.Forms.ComboBox()
        Label5 = New System.Windows.Forms.Label()
        LabelSupplier = New System.Windows.Forms.Label()
        TextBoxPlanNumber = New System.Windows.Forms.TextBox()
        TextBoxOrderNo = New System.Windows.Forms.TextBox()
        DateTimePickerShipment = New System.Windows.Forms.DateTimePicker()
        LabelReceiveDate = New System.Windows.Forms.Label()
        ButtonPrintPreview = New System.Windows.Forms.Button()
        ButtonPlanNumber = New System.Windows.Forms.Button()
        TextBoxRemarks = New System.Windows.Forms.TextBox()
        LabelRemarks = New System.Windows.Forms.Label()
        TextBoxPreparedBy = New System.Windows.Forms.TextBox()
        LabelPrepareBy = New System.Windows.Forms.Label()
        ButtonSave = New System.Windows.Forms.Button()
        LabelSaveAs = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        ButtonSaveDraft = New System.Windows.Forms.Button()
        DataGridView1 = New System.Windows.Forms.DataGridView()
        SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StyleSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RefPO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgvProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishedGoodStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CTN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StyleCTN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PONo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        GrossWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NetWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BuyerProposedDeliveryDate = New CalendarColumn()
        FactoryProposedDeliveryDate = New CalendarColumn()
        PackingLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PackingHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PackingWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TextBoxTotalQTY = New System.Windows.Forms.TextBox()
        TextBoxTotalCTN = New System.Windows.Forms.TextBox()
        TextBoxTotalCBM = New System.Windows.Forms.TextBox()
        TextBoxTotalGrossWeight = New System.Windows.Forms.TextBox()
        TextBoxTotalNetWeight = New System.Windows.Forms.TextBox()
        TextBoxCheckedBy = New System.Windows.Forms.TextBox()
        Label4 = New System.Windows.Forms.Label()
        DataGridViewCutting = New System.Windows.Forms.DataGridView()
        SNCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemNameCutting = New System.Windows.Forms.DataGridViewComboBoxColumn()
        OrderCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StockCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NeedCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TextBoxCheckedByDesignation = New System.Windows.Forms.TextBox()
        TextBoxPreparedByDesignation = New System.Windows.Forms.TextBox()
        Label7 = New System.Windows.Forms.Label()
        TextBoxFileNo = New System.Windows.Forms.TextBox()
        Label11 = New System.Windows.Forms.Label()
        TextBoxApprovedByDesignation = New System.Windows.Forms.TextBox()
        TextBoxApprovedBy = New System.Windows.Forms.TextBox()
        Label9 = New System.Windows.Forms.Label()
        ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Label13 = New System.Windows.Forms.Label()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        TextBoxProductionNo = New System.Windows.Forms.TextBox()
        Label16 = New System.Windows.Forms.Label()
        ButtonOrderNumber = New System.Windows.Forms.Button()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        DataGridViewCuttingSummary = New System.Windows.Forms.DataGridView()
        SNCuttingFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingOrderSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionCuttingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingStockSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingNeedSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredCuttingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredCuttingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CuttingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewSwingSummary = New System.Windows.Forms.DataGridView()
        SNSwingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingOrderSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionSwingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingStockSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingNeedSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredSwingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredSwingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        SwingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewFinishingSummary = New System.Windows.Forms.DataGridView()
        SNFinishingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingOrderSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionFinishingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingStockSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingNeedSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredFinishingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredFinishingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        FinishingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Label2 = New System.Windows.Forms.Label()
        LabelStyleNo = New System.Windows.Forms.Label()
        DataGridViewSwing = New System.Windows.Forms.DataGridView()
        SNSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemNameSwing = New System.Windows.Forms.DataGridViewComboBoxColumn()
        OrderSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StockSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NeedSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewFinishing = New System.Windows.Forms.DataGridView()
        SNFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ItemNameFinishing = New System.Windows.Forms.DataGridViewComboBoxColumn()
        OrderFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        StockFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NeedFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotalRequiredFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ProductionRequiredFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TextBoxProductCode = New System.Windows.Forms.TextBox()
        ButtonDraftList = New System.Windows.Forms.Button()
        Label6 = New System.Windows.Forms.Label()
        ComboBoxCurrency = New System.Windows.Forms.ComboBox()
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
        DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CalendarColumn1 = New CalendarColumn()
        ButtonClearForm = New System.Windows.Forms.Button()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Label17 = New System.Windows.Forms.Label()
        DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Label18 = New System.Windows.Forms.Label()
        LabelBuyerProposedDeliveryDate = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        TextBoxTotalProduction = New System.Windows.Forms.TextBox()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewCutting, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        CType(DataGridViewCuttingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewSwingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewFinishingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewSwing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridViewFinishing, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        SuspendLayout()
        ' 
        ' TextBoxPlanningAt
        ' 
        TextBoxPlanningAt.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        TextBoxPlanningAt.Enabled = False
        TextBoxPlanningAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxPlanningAt.Location = New System.Drawing.Point(1307, 12)
        TextBoxPlanningAt.Name = "TextBoxPlanningAt"
        TextBoxPlanningAt.Size = New System.Drawing.Size(29, 23)
        TextBoxPlanningAt.TabIndex = 967
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(1242, 17)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(63, 13)
        Label1.TabIndex = 966
        Label1.Text = "Planning at:"
        ' 
        ' ComboBoxStyleNo
        ' 
        ComboBoxStyleNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBoxStyleNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBoxStyleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        ComboBoxStyleNo.FormattingEnabled = True
        ComboBoxStyleNo.Location = New System.Drawing.Point(12, 109)
        ComboBoxStyleNo.Name = "ComboBoxStyleNo"
        ComboBoxStyleNo.Size = New System.Drawing.Size(201, 21)
        ComboBoxStyleNo.Sorted = True
        ComboBoxStyleNo.TabIndex = 913
        ComboBoxStyleNo.Visible = False
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label10.Location = New System.Drawing.Point(56, 13)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(15, 20)
        Label10.TabIndex = 954
        Label10.Text = "*"
        ' 
        ' ComboBoxBuyer
        ' 
        ComboBoxBuyer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBoxBuyer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBoxBuyer.BackColor = System.Drawing.SystemColors.Info
        ComboBoxBuyer.FormattingEnabled = True
        ComboBoxBuyer.Location = New System.Drawing.Point(72, 13)
        ComboBoxBuyer.Name = "ComboBoxBuyer"
        ComboBoxBuyer.Size = New System.Drawing.Size(464, 21)
        ComboBoxBuyer.Sorted = True
        ComboBoxBuyer.TabIndex = 0
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(49, 17)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(10, 13)
        Label5.TabIndex = 916
        Label5.Text = ":"
        ' 
        ' LabelSupplier
        ' 
        LabelSupplier.AutoSize = True
        LabelSupplier.ForeColor = System.Drawing.Color.White
        LabelSupplier.Location = New System.Drawing.Point(12, 17)
        LabelSupplier.Name = "LabelSupplier"
        LabelSupplier.Size = New System.Drawing.Size(34, 13)
        LabelSupplier.TabIndex = 915
        LabelSupplier.Text = "Buyer"
        ' 
        ' TextBoxPlanNumber
        ' 
        TextBoxPlanNumber.BackColor = System.Drawing.SystemColors.Info
        TextBoxPlanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxPlanNumber.Location = New System.Drawing.Point(6, 149)
        TextBoxPlanNumber.MaxLength = 35
        TextBoxPlanNumber.Name = "TextBoxPlanNumber"
        TextBoxPlanNumber.Size = New System.Drawing.Size(137, 23)
        TextBoxPlanNumber.TabIndex = 909
        ' 
        ' TextBoxOrderNo
        ' 
        TextBoxOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxOrderNo.Location = New System.Drawing.Point(653, 12)
        TextBoxOrderNo.Name = "TextBoxOrderNo"
        TextBoxOrderNo.Size = New System.Drawing.Size(106, 23)
        TextBoxOrderNo.TabIndex = 910
        ' 
        ' DateTimePickerShipment
        ' 
        DateTimePickerShipment.CustomFormat = "dd/MM/yyyy"
        DateTimePickerShipment.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DateTimePickerShipment.Location = New System.Drawing.Point(1160, 13)
        DateTimePickerShipment.Name = "DateTimePickerShipment"
        DateTimePickerShipment.Size = New System.Drawing.Size(80, 20)
        DateTimePickerShipment.TabIndex = 911
        ' 
        ' LabelReceiveDate
        ' 
        LabelReceiveDate.AutoSize = True
        LabelReceiveDate.ForeColor = System.Drawing.Color.White
        LabelReceiveDate.Location = New System.Drawing.Point(1080, 17)
        LabelReceiveDate.Name = "LabelReceiveDate"
        LabelReceiveDate.Size = New System.Drawing.Size(80, 13)
        LabelReceiveDate.TabIndex = 933
        LabelReceiveDate.Text = "Shipment Date:"
        ' 
        ' ButtonPrintPreview
        ' 
        ButtonPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        ButtonPrintPreview.Location = New System.Drawing.Point(4, 551)
        ButtonPrintPreview.Name = "ButtonPrintPreview"
        ButtonPrintPreview.Size = New System.Drawing.Size(138, 31)
        ButtonPrintPreview.TabIndex = 946
        ButtonPrintPreview.Text = "Preview in Excel"
        ButtonPrintPreview.UseVisualStyleBackColor = True
        ' 
        ' ButtonPlanNumber
        ' 
        ButtonPlanNumber.Location = New System.Drawing.Point(5, 86)
        ButtonPlanNumber.Name = "ButtonPlanNumber"
        ButtonPlanNumber.Size = New System.Drawing.Size(138, 23)
        ButtonPlanNumber.TabIndex = 938
        ButtonPlanNumber.Text = "Load Final Plan Number"
        ButtonPlanNumber.UseVisualStyleBackColor = True
        ' 
        ' TextBoxRemarks
        ' 
        TextBoxRemarks.Location = New System.Drawing.Point(5, 475)
        TextBoxRemarks.Multiline = True
        TextBoxRemarks.Name = "TextBoxRemarks"
        TextBoxRemarks.Size = New System.Drawing.Size(138, 68)
        TextBoxRemarks.TabIndex = 918
        ' 
        ' LabelRemarks
        ' 
        LabelRemarks.AutoSize = True
        LabelRemarks.Location = New System.Drawing.Point(5, 458)
        LabelRemarks.Name = "LabelRemarks"
        LabelRemarks.Size = New System.Drawing.Size(49, 13)
        LabelRemarks.TabIndex = 937
        LabelRemarks.Text = "Remarks"
        ' 
        ' TextBoxPreparedBy
        ' 
        TextBoxPreparedBy.Enabled = False
        TextBoxPreparedBy.Location = New System.Drawing.Point(5, 222)
        TextBoxPreparedBy.Name = "TextBoxPreparedBy"
        TextBoxPreparedBy.Size = New System.Drawing.Size(138, 20)
        TextBoxPreparedBy.TabIndex = 917
        ' 
        ' LabelPrepareBy
        ' 
        LabelPrepareBy.AutoSize = True
        LabelPrepareBy.Location = New System.Drawing.Point(5, 204)
        LabelPrepareBy.Name = "LabelPrepareBy"
        LabelPrepareBy.Size = New System.Drawing.Size(59, 13)
        LabelPrepareBy.TabIndex = 936
        LabelPrepareBy.Text = "Prepare By"
        ' 
        ' ButtonSave
        ' 
        ButtonSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        ButtonSave.ForeColor = System.Drawing.Color.Navy
        ButtonSave.Location = New System.Drawing.Point(919, 583)
        ButtonSave.Name = "ButtonSave"
        ButtonSave.Size = New System.Drawing.Size(132, 31)
        ButtonSave.TabIndex = 919
        ButtonSave.Text = "&Approve"
        ButtonSave.UseVisualStyleBackColor = True
        ' 
        ' LabelSaveAs
        ' 
        LabelSaveAs.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        LabelSaveAs.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        LabelSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelSaveAs.ForeColor = System.Drawing.Color.Yellow
        LabelSaveAs.Location = New System.Drawing.Point(1085, 44)
        LabelSaveAs.Name = "LabelSaveAs"
        LabelSaveAs.Size = New System.Drawing.Size(99, 25)
        LabelSaveAs.TabIndex = 961
        LabelSaveAs.Text = "Draft"
        LabelSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label12
        ' 
        Label12.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(1027, 50)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(49, 13)
        Label12.TabIndex = 960
        Label12.Text = "Save as:"
        ' 
        ' ButtonSaveDraft
        ' 
        ButtonSaveDraft.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        ButtonSaveDraft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        ButtonSaveDraft.ForeColor = System.Drawing.Color.Green
        ButtonSaveDraft.Location = New System.Drawing.Point(1055, 583)
        ButtonSaveDraft.Name = "ButtonSaveDraft"
        ButtonSaveDraft.Size = New System.Drawing.Size(132, 31)
        ButtonSaveDraft.TabIndex = 959
        ButtonSaveDraft.Text = "Draft Save"
        ButtonSaveDraft.UseVisualStyleBackColor = True
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowDrop = True
        DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SN, StyleNo, StyleSize, dgvProductName, RefPO, dgvProductCode, Qty, FinishedGoodStock, ProductionQuantity, CTN, StyleCTN, PONo, CBM, GrossWeight, NetWeight, BuyerProposedDeliveryDate, FactoryProposedDeliveryDate, PackingLength, PackingHeight, PackingWidth, RefNo, Stock, UnitPrice, TotalPrice, CuttingItems, SwingItems, FinishingItems})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New System.Drawing.Point(1, 72)
        DataGridView1.MultiSelect = False
        DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridView1.RowHeadersWidth = 40
        DataGridView1.Size = New System.Drawing.Size(1183, 114)
        DataGridView1.TabIndex = 920
        ' 
        ' SN
        ' 
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SN.DefaultCellStyle = DataGridViewCellStyle4
        SN.HeaderText = "SN"
        SN.MinimumWidth = 6
        SN.Name = "SN"
        SN.ReadOnly = True
        SN.Width = 30
        ' 
        ' StyleNo
        ' 
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        StyleNo.DefaultCellStyle = DataGridViewCellStyle5
        StyleNo.HeaderText = "Style No"
        StyleNo.MinimumWidth = 6
        StyleNo.Name = "StyleNo"
        StyleNo.Width = 80
        ' 
        ' StyleSize
        ' 
        StyleSize.HeaderText = "Size"
        StyleSize.Name = "StyleSize"
        StyleSize.Width = 70
        ' 
        ' dgvProductName
        ' 
        dgvProductName.HeaderText = "Product Name"
        dgvProductName.Name = "dgvProductName"
        dgvProductName.ReadOnly = True
        dgvProductName.Width = 150
        ' 
        ' RefPO
        ' 
        RefPO.HeaderText = "Ref. PO"
        RefPO.Name = "RefPO"
        RefPO.Width = 150
        ' 
        ' dgvProductCode
        ' 
        dgvProductCode.HeaderText = "Product Code"
        dgvProductCode.Name = "dgvProductCode"
        dgvProductCode.ReadOnly = True
        dgvProductCode.Visible = False
        ' 
        ' Qty
        ' 
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = Nothing
        Qty.DefaultCellStyle = DataGridViewCellStyle6
        Qty.HeaderText = "ORDER QTY"
        Qty.MinimumWidth = 6
        Qty.Name = "Qty"
        Qty.Width = 95
        ' 
        ' FinishedGoodStock
        ' 
        FinishedGoodStock.HeaderText = "STOCK      (Finished Goods)"
        FinishedGoodStock.Name = "FinishedGoodStock"
        FinishedGoodStock.Visible = False
        FinishedGoodStock.Width = 120
        ' 
        ' ProductionQuantity
        ' 
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ProductionQuantity.DefaultCellStyle = DataGridViewCellStyle7
        ProductionQuantity.HeaderText = "PRODUCTION QTY"
        ProductionQuantity.Name = "ProductionQuantity"
        ProductionQuantity.Width = 90
        ' 
        ' CTN
        ' 
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CTN.DefaultCellStyle = DataGridViewCellStyle8
        CTN.HeaderText = "CTN"
        CTN.Name = "CTN"
        CTN.Width = 60
        ' 
        ' StyleCTN
        ' 
        StyleCTN.HeaderText = "CTN/DOZ"
        StyleCTN.Name = "StyleCTN"
        StyleCTN.Width = 70
        ' 
        ' PONo
        ' 
        PONo.HeaderText = "PO No"
        PONo.Name = "PONo"
        PONo.Width = 80
        ' 
        ' CBM
        ' 
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = Nothing
        CBM.DefaultCellStyle = DataGridViewCellStyle9
        CBM.HeaderText = "CBM"
        CBM.MinimumWidth = 6
        CBM.Name = "CBM"
        CBM.Width = 60
        ' 
        ' GrossWeight
        ' 
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        GrossWeight.DefaultCellStyle = DataGridViewCellStyle10
        GrossWeight.HeaderText = "G. Weight"
        GrossWeight.MinimumWidth = 6
        GrossWeight.Name = "GrossWeight"
        GrossWeight.Width = 80
        ' 
        ' NetWeight
        ' 
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        NetWeight.DefaultCellStyle = DataGridViewCellStyle11
        NetWeight.HeaderText = "N. Weight"
        NetWeight.MinimumWidth = 6
        NetWeight.Name = "NetWeight"
        NetWeight.Width = 80
        ' 
        ' BuyerProposedDeliveryDate
        ' 
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewCellStyle12.Format = "dd/MM/yyyy"
        BuyerProposedDeliveryDate.DefaultCellStyle = DataGridViewCellStyle12
        BuyerProposedDeliveryDate.HeaderText = "Buyer Proposed Delivery Date"
        BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        BuyerProposedDeliveryDate.Width = 120
        ' 
        ' FactoryProposedDeliveryDate
        ' 
        DataGridViewCellStyle13.Format = "dd/MM/yyyy"
        FactoryProposedDeliveryDate.DefaultCellStyle = DataGridViewCellStyle13
        FactoryProposedDeliveryDate.HeaderText = "Factory Proposed Delivery Date"
        FactoryProposedDeliveryDate.Name = "FactoryProposedDeliveryDate"
        FactoryProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        FactoryProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        FactoryProposedDeliveryDate.Width = 120
        ' 
        ' PackingLength
        ' 
        PackingLength.HeaderText = "P. Length"
        PackingLength.MinimumWidth = 6
        PackingLength.Name = "PackingLength"
        PackingLength.Width = 80
        ' 
        ' PackingHeight
        ' 
        PackingHeight.HeaderText = "P. Hight"
        PackingHeight.MinimumWidth = 6
        PackingHeight.Name = "PackingHeight"
        PackingHeight.Width = 80
        ' 
        ' PackingWidth
        ' 
        PackingWidth.HeaderText = "P. Width"
        PackingWidth.MinimumWidth = 6
        PackingWidth.Name = "PackingWidth"
        PackingWidth.Width = 80
        ' 
        ' RefNo
        ' 
        RefNo.HeaderText = "Ref. No."
        RefNo.MinimumWidth = 6
        RefNo.Name = "RefNo"
        RefNo.Width = 80
        ' 
        ' Stock
        ' 
        Stock.HeaderText = "Stock"
        Stock.Name = "Stock"
        Stock.Width = 80
        ' 
        ' UnitPrice
        ' 
        UnitPrice.HeaderText = "Price"
        UnitPrice.Name = "UnitPrice"
        ' 
        ' TotalPrice
        ' 
        TotalPrice.HeaderText = "Total"
        TotalPrice.Name = "TotalPrice"
        ' 
        ' CuttingItems
        ' 
        CuttingItems.HeaderText = "CuttingItems"
        CuttingItems.Name = "CuttingItems"
        ' 
        ' SwingItems
        ' 
        SwingItems.HeaderText = "SwingItems"
        SwingItems.Name = "SwingItems"
        SwingItems.Visible = False
        ' 
        ' FinishingItems
        ' 
        FinishingItems.HeaderText = "FinishingItems"
        FinishingItems.Name = "FinishingItems"
        FinishingItems.Visible = False
        ' 
        ' TextBoxTotalQTY
        ' 
        TextBoxTotalQTY.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalQTY.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalQTY.Location = New System.Drawing.Point(301, 189)
        TextBoxTotalQTY.Name = "TextBoxTotalQTY"
        TextBoxTotalQTY.ReadOnly = True
        TextBoxTotalQTY.Size = New System.Drawing.Size(95, 23)
        TextBoxTotalQTY.TabIndex = 968
        TextBoxTotalQTY.Text = "0"
        TextBoxTotalQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' TextBoxTotalCTN
        ' 
        TextBoxTotalCTN.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalCTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalCTN.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalCTN.Location = New System.Drawing.Point(604, 189)
        TextBoxTotalCTN.Name = "TextBoxTotalCTN"
        TextBoxTotalCTN.ReadOnly = True
        TextBoxTotalCTN.Size = New System.Drawing.Size(59, 23)
        TextBoxTotalCTN.TabIndex = 969
        TextBoxTotalCTN.Text = "0"
        TextBoxTotalCTN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' TextBoxTotalCBM
        ' 
        TextBoxTotalCBM.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalCBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalCBM.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalCBM.Location = New System.Drawing.Point(735, 189)
        TextBoxTotalCBM.Name = "TextBoxTotalCBM"
        TextBoxTotalCBM.ReadOnly = True
        TextBoxTotalCBM.Size = New System.Drawing.Size(68, 23)
        TextBoxTotalCBM.TabIndex = 970
        TextBoxTotalCBM.Text = "0"
        TextBoxTotalCBM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' TextBoxTotalGrossWeight
        ' 
        TextBoxTotalGrossWeight.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalGrossWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalGrossWeight.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalGrossWeight.Location = New System.Drawing.Point(912, 189)
        TextBoxTotalGrossWeight.Name = "TextBoxTotalGrossWeight"
        TextBoxTotalGrossWeight.ReadOnly = True
        TextBoxTotalGrossWeight.Size = New System.Drawing.Size(82, 23)
        TextBoxTotalGrossWeight.TabIndex = 971
        TextBoxTotalGrossWeight.Text = "0"
        TextBoxTotalGrossWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' TextBoxTotalNetWeight
        ' 
        TextBoxTotalNetWeight.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalNetWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalNetWeight.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalNetWeight.Location = New System.Drawing.Point(1070, 189)
        TextBoxTotalNetWeight.Name = "TextBoxTotalNetWeight"
        TextBoxTotalNetWeight.ReadOnly = True
        TextBoxTotalNetWeight.Size = New System.Drawing.Size(69, 23)
        TextBoxTotalNetWeight.TabIndex = 972
        TextBoxTotalNetWeight.Text = "0"
        TextBoxTotalNetWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' TextBoxCheckedBy
        ' 
        TextBoxCheckedBy.Enabled = False
        TextBoxCheckedBy.Location = New System.Drawing.Point(5, 308)
        TextBoxCheckedBy.Name = "TextBoxCheckedBy"
        TextBoxCheckedBy.Size = New System.Drawing.Size(138, 20)
        TextBoxCheckedBy.TabIndex = 973
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(5, 289)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(65, 13)
        Label4.TabIndex = 974
        Label4.Text = "Checked By"
        ' 
        ' DataGridViewCutting
        ' 
        DataGridViewCutting.AllowDrop = True
        DataGridViewCutting.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        DataGridViewCutting.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCutting.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        DataGridViewCutting.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCutting.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNCutting, ItemNameCutting, OrderCutting, ProductionCutting, StockCutting, NeedCutting, TotalRequiredCutting, ProductionRequiredCutting})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewCutting.DefaultCellStyle = DataGridViewCellStyle15
        DataGridViewCutting.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewCutting.Location = New System.Drawing.Point(1, 216)
        DataGridViewCutting.MultiSelect = False
        DataGridViewCutting.Name = "DataGridViewCutting"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCutting.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        DataGridViewCutting.RowHeadersWidth = 20
        DataGridViewCutting.Size = New System.Drawing.Size(447, 192)
        DataGridViewCutting.TabIndex = 975
        ' 
        ' SNCutting
        ' 
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SNCutting.DefaultCellStyle = DataGridViewCellStyle17
        SNCutting.HeaderText = "SN"
        SNCutting.MinimumWidth = 6
        SNCutting.Name = "SNCutting"
        SNCutting.ReadOnly = True
        SNCutting.Width = 30
        ' 
        ' ItemNameCutting
        ' 
        ItemNameCutting.HeaderText = "Cutting Item Name"
        ItemNameCutting.MinimumWidth = 6
        ItemNameCutting.Name = "ItemNameCutting"
        ItemNameCutting.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ItemNameCutting.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ItemNameCutting.Width = 180
        ' 
        ' OrderCutting
        ' 
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        OrderCutting.DefaultCellStyle = DataGridViewCellStyle18
        OrderCutting.HeaderText = "Order"
        OrderCutting.Name = "OrderCutting"
        OrderCutting.Visible = False
        OrderCutting.Width = 60
        ' 
        ' ProductionCutting
        ' 
        ProductionCutting.HeaderText = "Prod"
        ProductionCutting.Name = "ProductionCutting"
        ProductionCutting.Visible = False
        ProductionCutting.Width = 60
        ' 
        ' StockCutting
        ' 
        StockCutting.HeaderText = "Stock"
        StockCutting.Name = "StockCutting"
        StockCutting.Width = 50
        ' 
        ' NeedCutting
        ' 
        NeedCutting.HeaderText = "Need"
        NeedCutting.Name = "NeedCutting"
        NeedCutting.ReadOnly = True
        NeedCutting.Width = 50
        ' 
        ' TotalRequiredCutting
        ' 
        TotalRequiredCutting.HeaderText = "Req(T)"
        TotalRequiredCutting.Name = "TotalRequiredCutting"
        TotalRequiredCutting.Width = 50
        ' 
        ' ProductionRequiredCutting
        ' 
        ProductionRequiredCutting.HeaderText = "Req(P)"
        ProductionRequiredCutting.Name = "ProductionRequiredCutting"
        ProductionRequiredCutting.Width = 50
        ' 
        ' TextBoxCheckedByDesignation
        ' 
        TextBoxCheckedByDesignation.Enabled = False
        TextBoxCheckedByDesignation.Location = New System.Drawing.Point(5, 347)
        TextBoxCheckedByDesignation.Name = "TextBoxCheckedByDesignation"
        TextBoxCheckedByDesignation.Size = New System.Drawing.Size(138, 20)
        TextBoxCheckedByDesignation.TabIndex = 977
        ' 
        ' TextBoxPreparedByDesignation
        ' 
        TextBoxPreparedByDesignation.Enabled = False
        TextBoxPreparedByDesignation.Location = New System.Drawing.Point(5, 263)
        TextBoxPreparedByDesignation.Name = "TextBoxPreparedByDesignation"
        TextBoxPreparedByDesignation.Size = New System.Drawing.Size(138, 20)
        TextBoxPreparedByDesignation.TabIndex = 976
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(5, 246)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(63, 13)
        Label7.TabIndex = 979
        Label7.Text = "Designation"
        ' 
        ' TextBoxFileNo
        ' 
        TextBoxFileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxFileNo.Location = New System.Drawing.Point(986, 12)
        TextBoxFileNo.Name = "TextBoxFileNo"
        TextBoxFileNo.Size = New System.Drawing.Size(92, 23)
        TextBoxFileNo.TabIndex = 982
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.ForeColor = System.Drawing.Color.White
        Label11.Location = New System.Drawing.Point(940, 17)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(40, 13)
        Label11.TabIndex = 980
        Label11.Text = "File No"
        ' 
        ' TextBoxApprovedByDesignation
        ' 
        TextBoxApprovedByDesignation.Enabled = False
        TextBoxApprovedByDesignation.Location = New System.Drawing.Point(5, 435)
        TextBoxApprovedByDesignation.Name = "TextBoxApprovedByDesignation"
        TextBoxApprovedByDesignation.Size = New System.Drawing.Size(138, 20)
        TextBoxApprovedByDesignation.TabIndex = 986
        ' 
        ' TextBoxApprovedBy
        ' 
        TextBoxApprovedBy.Enabled = False
        TextBoxApprovedBy.Location = New System.Drawing.Point(5, 393)
        TextBoxApprovedBy.Name = "TextBoxApprovedBy"
        TextBoxApprovedBy.Size = New System.Drawing.Size(138, 20)
        TextBoxApprovedBy.TabIndex = 984
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(5, 373)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(68, 13)
        Label9.TabIndex = 985
        Label9.Text = "Approved By"
        ' 
        ' ComboBoxProductName
        ' 
        ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        ComboBoxProductName.FormattingEnabled = True
        ComboBoxProductName.Location = New System.Drawing.Point(72, 45)
        ComboBoxProductName.Name = "ComboBoxProductName"
        ComboBoxProductName.Size = New System.Drawing.Size(208, 21)
        ComboBoxProductName.Sorted = True
        ComboBoxProductName.TabIndex = 987
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label13.ForeColor = System.Drawing.Color.Navy
        Label13.Location = New System.Drawing.Point(15, 49)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(55, 13)
        Label13.TabIndex = 988
        Label13.Text = "Product:"
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        GroupBox1.BackColor = System.Drawing.Color.SteelBlue
        GroupBox1.Controls.Add(TextBoxProductionNo)
        GroupBox1.Controls.Add(Label16)
        GroupBox1.Controls.Add(ButtonOrderNumber)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(LabelReceiveDate)
        GroupBox1.Controls.Add(DateTimePickerShipment)
        GroupBox1.Controls.Add(TextBoxOrderNo)
        GroupBox1.Controls.Add(TextBoxFileNo)
        GroupBox1.Controls.Add(Label11)
        GroupBox1.Controls.Add(LabelSupplier)
        GroupBox1.Controls.Add(Label5)
        GroupBox1.Controls.Add(ComboBoxBuyer)
        GroupBox1.Controls.Add(Label10)
        GroupBox1.Controls.Add(TextBoxPlanningAt)
        GroupBox1.Location = New System.Drawing.Point(1, -2)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(1341, 41)
        GroupBox1.TabIndex = 989
        GroupBox1.TabStop = False
        ' 
        ' TextBoxProductionNo
        ' 
        TextBoxProductionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxProductionNo.Location = New System.Drawing.Point(847, 12)
        TextBoxProductionNo.Name = "TextBoxProductionNo"
        TextBoxProductionNo.Size = New System.Drawing.Size(92, 23)
        TextBoxProductionNo.TabIndex = 985
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.ForeColor = System.Drawing.Color.White
        Label16.Location = New System.Drawing.Point(765, 17)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(75, 13)
        Label16.TabIndex = 984
        Label16.Text = "Production No"
        ' 
        ' ButtonOrderNumber
        ' 
        ButtonOrderNumber.Location = New System.Drawing.Point(542, 12)
        ButtonOrderNumber.Name = "ButtonOrderNumber"
        ButtonOrderNumber.Size = New System.Drawing.Size(110, 23)
        ButtonOrderNumber.TabIndex = 983
        ButtonOrderNumber.Text = "Sales Order Number"
        ButtonOrderNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ButtonOrderNumber.UseVisualStyleBackColor = True
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(5, 331)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(63, 13)
        Label14.TabIndex = 990
        Label14.Text = "Designation"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(5, 419)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(63, 13)
        Label15.TabIndex = 991
        Label15.Text = "Designation"
        ' 
        ' DataGridViewCuttingSummary
        ' 
        DataGridViewCuttingSummary.AllowDrop = True
        DataGridViewCuttingSummary.AllowUserToAddRows = False
        DataGridViewCuttingSummary.AllowUserToDeleteRows = False
        DataGridViewCuttingSummary.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        DataGridViewCuttingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCuttingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        DataGridViewCuttingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCuttingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNCuttingFinishing, CuttingItemSummary, CuttingOrderSummary, ProductionCuttingSummary, CuttingStockSummary, CuttingNeedSummary, TotalRequiredCuttingSummary, ProductionRequiredCuttingSummary, CuttingItemUnit})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewCuttingSummary.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewCuttingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewCuttingSummary.Location = New System.Drawing.Point(1, 408)
        DataGridViewCuttingSummary.MultiSelect = False
        DataGridViewCuttingSummary.Name = "DataGridViewCuttingSummary"
        DataGridViewCuttingSummary.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCuttingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        DataGridViewCuttingSummary.RowHeadersVisible = False
        DataGridViewCuttingSummary.RowHeadersWidth = 20
        DataGridViewCuttingSummary.Size = New System.Drawing.Size(447, 168)
        DataGridViewCuttingSummary.TabIndex = 994
        ' 
        ' SNCuttingFinishing
        ' 
        SNCuttingFinishing.HeaderText = "SN"
        SNCuttingFinishing.Name = "SNCuttingFinishing"
        SNCuttingFinishing.ReadOnly = True
        SNCuttingFinishing.Width = 30
        ' 
        ' CuttingItemSummary
        ' 
        CuttingItemSummary.HeaderText = "Cutting Item Summary"
        CuttingItemSummary.Name = "CuttingItemSummary"
        CuttingItemSummary.ReadOnly = True
        CuttingItemSummary.Width = 190
        ' 
        ' CuttingOrderSummary
        ' 
        CuttingOrderSummary.HeaderText = "Order"
        CuttingOrderSummary.Name = "CuttingOrderSummary"
        CuttingOrderSummary.ReadOnly = True
        CuttingOrderSummary.Visible = False
        CuttingOrderSummary.Width = 60
        ' 
        ' ProductionCuttingSummary
        ' 
        ProductionCuttingSummary.HeaderText = "Prod"
        ProductionCuttingSummary.Name = "ProductionCuttingSummary"
        ProductionCuttingSummary.ReadOnly = True
        ProductionCuttingSummary.Visible = False
        ' 
        ' CuttingStockSummary
        ' 
        CuttingStockSummary.HeaderText = "Stock"
        CuttingStockSummary.Name = "CuttingStockSummary"
        CuttingStockSummary.ReadOnly = True
        CuttingStockSummary.Width = 60
        ' 
        ' CuttingNeedSummary
        ' 
        CuttingNeedSummary.HeaderText = "Need"
        CuttingNeedSummary.Name = "CuttingNeedSummary"
        CuttingNeedSummary.ReadOnly = True
        CuttingNeedSummary.Width = 50
        ' 
        ' TotalRequiredCuttingSummary
        ' 
        TotalRequiredCuttingSummary.HeaderText = "Req(T)"
        TotalRequiredCuttingSummary.Name = "TotalRequiredCuttingSummary"
        TotalRequiredCuttingSummary.ReadOnly = True
        TotalRequiredCuttingSummary.Visible = False
        ' 
        ' ProductionRequiredCuttingSummary
        ' 
        ProductionRequiredCuttingSummary.HeaderText = "Req(P)"
        ProductionRequiredCuttingSummary.Name = "ProductionRequiredCuttingSummary"
        ProductionRequiredCuttingSummary.ReadOnly = True
        ProductionRequiredCuttingSummary.Width = 60
        ' 
        ' CuttingItemUnit
        ' 
        CuttingItemUnit.HeaderText = "Unit"
        CuttingItemUnit.Name = "CuttingItemUnit"
        CuttingItemUnit.ReadOnly = True
        CuttingItemUnit.Width = 50
        ' 
        ' DataGridViewSwingSummary
        ' 
        DataGridViewSwingSummary.AllowDrop = True
        DataGridViewSwingSummary.AllowUserToAddRows = False
        DataGridViewSwingSummary.AllowUserToDeleteRows = False
        DataGridViewSwingSummary.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        DataGridViewSwingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewSwingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        DataGridViewSwingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewSwingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNSwingSummary, SwingItemSummary, SwingOrderSummary, ProductionSwingSummary, SwingStockSummary, SwingNeedSummary, TotalRequiredSwingSummary, ProductionRequiredSwingSummary, SwingItemUnit})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewSwingSummary.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewSwingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewSwingSummary.Location = New System.Drawing.Point(447, 408)
        DataGridViewSwingSummary.MultiSelect = False
        DataGridViewSwingSummary.Name = "DataGridViewSwingSummary"
        DataGridViewSwingSummary.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewSwingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        DataGridViewSwingSummary.RowHeadersVisible = False
        DataGridViewSwingSummary.RowHeadersWidth = 20
        DataGridViewSwingSummary.Size = New System.Drawing.Size(398, 168)
        DataGridViewSwingSummary.TabIndex = 995
        ' 
        ' SNSwingSummary
        ' 
        SNSwingSummary.HeaderText = "SN"
        SNSwingSummary.Name = "SNSwingSummary"
        SNSwingSummary.ReadOnly = True
        SNSwingSummary.Width = 30
        ' 
        ' SwingItemSummary
        ' 
        SwingItemSummary.HeaderText = "Sewing Item Summary"
        SwingItemSummary.Name = "SwingItemSummary"
        SwingItemSummary.ReadOnly = True
        SwingItemSummary.Width = 140
        ' 
        ' SwingOrderSummary
        ' 
        SwingOrderSummary.HeaderText = "Order"
        SwingOrderSummary.Name = "SwingOrderSummary"
        SwingOrderSummary.ReadOnly = True
        SwingOrderSummary.Visible = False
        SwingOrderSummary.Width = 60
        ' 
        ' ProductionSwingSummary
        ' 
        ProductionSwingSummary.HeaderText = "Prod"
        ProductionSwingSummary.Name = "ProductionSwingSummary"
        ProductionSwingSummary.ReadOnly = True
        ProductionSwingSummary.Visible = False
        ProductionSwingSummary.Width = 60
        ' 
        ' SwingStockSummary
        ' 
        SwingStockSummary.HeaderText = "Stock"
        SwingStockSummary.Name = "SwingStockSummary"
        SwingStockSummary.ReadOnly = True
        SwingStockSummary.Width = 60
        ' 
        ' SwingNeedSummary
        ' 
        SwingNeedSummary.HeaderText = "Need"
        SwingNeedSummary.Name = "SwingNeedSummary"
        SwingNeedSummary.ReadOnly = True
        SwingNeedSummary.Width = 50
        ' 
        ' TotalRequiredSwingSummary
        ' 
        TotalRequiredSwingSummary.HeaderText = "Req(T)"
        TotalRequiredSwingSummary.Name = "TotalRequiredSwingSummary"
        TotalRequiredSwingSummary.ReadOnly = True
        TotalRequiredSwingSummary.Visible = False
        TotalRequiredSwingSummary.Width = 60
        ' 
        ' ProductionRequiredSwingSummary
        ' 
        ProductionRequiredSwingSummary.HeaderText = "Req(P)"
        ProductionRequiredSwingSummary.Name = "ProductionRequiredSwingSummary"
        ProductionRequiredSwingSummary.ReadOnly = True
        ProductionRequiredSwingSummary.Width = 60
        ' 
        ' SwingItemUnit
        ' 
        SwingItemUnit.HeaderText = "Unit"
        SwingItemUnit.Name = "SwingItemUnit"
        SwingItemUnit.ReadOnly = True
        SwingItemUnit.Width = 50
        ' 
        ' DataGridViewFinishingSummary
        ' 
        DataGridViewFinishingSummary.AllowDrop = True
        DataGridViewFinishingSummary.AllowUserToAddRows = False
        DataGridViewFinishingSummary.AllowUserToDeleteRows = False
        DataGridViewFinishingSummary.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        DataGridViewFinishingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewFinishingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        DataGridViewFinishingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewFinishingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNFinishingSummary, FinishingItemSummary, FinishingOrderSummary, ProductionFinishingSummary, FinishingStockSummary, FinishingNeedSummary, TotalRequiredFinishingSummary, ProductionRequiredFinishingSummary, FinishingItemUnit})
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewFinishingSummary.DefaultCellStyle = DataGridViewCellStyle26
        DataGridViewFinishingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewFinishingSummary.Location = New System.Drawing.Point(844, 408)
        DataGridViewFinishingSummary.MultiSelect = False
        DataGridViewFinishingSummary.Name = "DataGridViewFinishingSummary"
        DataGridViewFinishingSummary.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewFinishingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        DataGridViewFinishingSummary.RowHeadersVisible = False
        DataGridViewFinishingSummary.RowHeadersWidth = 20
        DataGridViewFinishingSummary.Size = New System.Drawing.Size(342, 168)
        DataGridViewFinishingSummary.TabIndex = 996
        ' 
        ' SNFinishingSummary
        ' 
        SNFinishingSummary.HeaderText = "SN"
        SNFinishingSummary.Name = "SNFinishingSummary"
        SNFinishingSummary.ReadOnly = True
        SNFinishingSummary.Width = 30
        ' 
        ' FinishingItemSummary
        ' 
        FinishingItemSummary.HeaderText = "Finishing Item Summary"
        FinishingItemSummary.Name = "FinishingItemSummary"
        FinishingItemSummary.ReadOnly = True
        FinishingItemSummary.Width = 200
        ' 
        ' FinishingOrderSummary
        ' 
        FinishingOrderSummary.HeaderText = "Order"
        FinishingOrderSummary.Name = "FinishingOrderSummary"
        FinishingOrderSummary.ReadOnly = True
        FinishingOrderSummary.Visible = False
        FinishingOrderSummary.Width = 60
        ' 
        ' ProductionFinishingSummary
        ' 
        ProductionFinishingSummary.HeaderText = "Prod"
        ProductionFinishingSummary.Name = "ProductionFinishingSummary"
        ProductionFinishingSummary.ReadOnly = True
        ProductionFinishingSummary.Visible = False
        ProductionFinishingSummary.Width = 60
        ' 
        ' FinishingStockSummary
        ' 
        FinishingStockSummary.HeaderText = "Stock"
        FinishingStockSummary.Name = "FinishingStockSummary"
        FinishingStockSummary.ReadOnly = True
        FinishingStockSummary.Width = 60
        ' 
        ' FinishingNeedSummary
        ' 
        FinishingNeedSummary.HeaderText = "Need"
        FinishingNeedSummary.Name = "FinishingNeedSummary"
        FinishingNeedSummary.ReadOnly = True
        FinishingNeedSummary.Width = 50
        ' 
        ' TotalRequiredFinishingSummary
        ' 
        TotalRequiredFinishingSummary.HeaderText = "Req(T)"
        TotalRequiredFinishingSummary.Name = "TotalRequiredFinishingSummary"
        TotalRequiredFinishingSummary.ReadOnly = True
        TotalRequiredFinishingSummary.Visible = False
        TotalRequiredFinishingSummary.Width = 60
        ' 
        ' ProductionRequiredFinishingSummary
        ' 
        ProductionRequiredFinishingSummary.HeaderText = "Req(P)"
        ProductionRequiredFinishingSummary.Name = "ProductionRequiredFinishingSummary"
        ProductionRequiredFinishingSummary.ReadOnly = True
        ProductionRequiredFinishingSummary.Width = 60
        ' 
        ' FinishingItemUnit
        ' 
        FinishingItemUnit.HeaderText = "Unit"
        FinishingItemUnit.Name = "FinishingItemUnit"
        FinishingItemUnit.ReadOnly = True
        FinishingItemUnit.Width = 60
        ' 
        ' Label2
        ' 
        Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label2.Location = New System.Drawing.Point(224, 194)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(75, 13)
        Label2.TabIndex = 997
        Label2.Text = "Total Order:"
        ' 
        ' LabelStyleNo
        ' 
        LabelStyleNo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        LabelStyleNo.AutoSize = True
        LabelStyleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelStyleNo.ForeColor = System.Drawing.Color.Navy
        LabelStyleNo.Location = New System.Drawing.Point(4, 194)
        LabelStyleNo.Name = "LabelStyleNo"
        LabelStyleNo.Size = New System.Drawing.Size(55, 13)
        LabelStyleNo.TabIndex = 998
        LabelStyleNo.Text = "Style No"
        ' 
        ' DataGridViewSwing
        ' 
        DataGridViewSwing.AllowDrop = True
        DataGridViewSwing.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        DataGridViewSwing.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewSwing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        DataGridViewSwing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewSwing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNSwing, ItemNameSwing, OrderSwing, ProductionSwing, StockSwing, NeedSwing, TotalRequiredSwing, ProductionRequiredSwing})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewSwing.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewSwing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewSwing.Location = New System.Drawing.Point(447, 216)
        DataGridViewSwing.MultiSelect = False
        DataGridViewSwing.Name = "DataGridViewSwing"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewSwing.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        DataGridViewSwing.RowHeadersWidth = 20
        DataGridViewSwing.Size = New System.Drawing.Size(398, 192)
        DataGridViewSwing.TabIndex = 999
        ' 
        ' SNSwing
        ' 
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SNSwing.DefaultCellStyle = DataGridViewCellStyle31
        SNSwing.HeaderText = "SN"
        SNSwing.MinimumWidth = 6
        SNSwing.Name = "SNSwing"
        SNSwing.ReadOnly = True
        SNSwing.Width = 30
        ' 
        ' ItemNameSwing
        ' 
        ItemNameSwing.HeaderText = "Sewing Item Name"
        ItemNameSwing.MinimumWidth = 6
        ItemNameSwing.Name = "ItemNameSwing"
        ItemNameSwing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ItemNameSwing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ItemNameSwing.Width = 130
        ' 
        ' OrderSwing
        ' 
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        OrderSwing.DefaultCellStyle = DataGridViewCellStyle32
        OrderSwing.HeaderText = "Order"
        OrderSwing.Name = "OrderSwing"
        OrderSwing.Visible = False
        OrderSwing.Width = 60
        ' 
        ' ProductionSwing
        ' 
        ProductionSwing.HeaderText = "Prod"
        ProductionSwing.Name = "ProductionSwing"
        ProductionSwing.Visible = False
        ProductionSwing.Width = 60
        ' 
        ' StockSwing
        ' 
        StockSwing.HeaderText = "Stock"
        StockSwing.Name = "StockSwing"
        StockSwing.Width = 50
        ' 
        ' NeedSwing
        ' 
        NeedSwing.HeaderText = "Need"
        NeedSwing.Name = "NeedSwing"
        NeedSwing.ReadOnly = True
        NeedSwing.Width = 50
        ' 
        ' TotalRequiredSwing
        ' 
        TotalRequiredSwing.HeaderText = "Req(T)"
        TotalRequiredSwing.Name = "TotalRequiredSwing"
        TotalRequiredSwing.Width = 50
        ' 
        ' ProductionRequiredSwing
        ' 
        ProductionRequiredSwing.HeaderText = "Req(P)"
        ProductionRequiredSwing.Name = "ProductionRequiredSwing"
        ProductionRequiredSwing.Width = 50
        ' 
        ' DataGridViewFinishing
        ' 
        DataGridViewFinishing.AllowDrop = True
        DataGridViewFinishing.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        DataGridViewFinishing.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewFinishing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        DataGridViewFinishing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewFinishing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {SNFinishing, ItemNameFinishing, OrderFinishing, ProductionFinishing, StockFinishing, NeedFinishing, TotalRequiredFinishing, ProductionRequiredFinishing})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewFinishing.DefaultCellStyle = DataGridViewCellStyle34
        DataGridViewFinishing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewFinishing.Location = New System.Drawing.Point(844, 216)
        DataGridViewFinishing.MultiSelect = False
        DataGridViewFinishing.Name = "DataGridViewFinishing"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewFinishing.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        DataGridViewFinishing.RowHeadersWidth = 20
        DataGridViewFinishing.Size = New System.Drawing.Size(342, 192)
        DataGridViewFinishing.TabIndex = 1000
        ' 
        ' SNFinishing
        ' 
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SNFinishing.DefaultCellStyle = DataGridViewCellStyle36
        SNFinishing.HeaderText = "SN"
        SNFinishing.MinimumWidth = 6
        SNFinishing.Name = "SNFinishing"
        SNFinishing.ReadOnly = True
        SNFinishing.Width = 30
        ' 
        ' ItemNameFinishing
        ' 
        ItemNameFinishing.HeaderText = "Finishing Item Name"
        ItemNameFinishing.MinimumWidth = 6
        ItemNameFinishing.Name = "ItemNameFinishing"
        ItemNameFinishing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ItemNameFinishing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ItemNameFinishing.Width = 180
        ' 
        ' OrderFinishing
        ' 
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        OrderFinishing.DefaultCellStyle = DataGridViewCellStyle37
        OrderFinishing.HeaderText = "Order"
        OrderFinishing.Name = "OrderFinishing"
        OrderFinishing.Visible = False
        OrderFinishing.Width = 60
        ' 
        ' ProductionFinishing
        ' 
        ProductionFinishing.HeaderText = "Prod"
        ProductionFinishing.Name = "ProductionFinishing"
        ProductionFinishing.Visible = False
        ProductionFinishing.Width = 60
        ' 
        ' StockFinishing
        ' 
        StockFinishing.HeaderText = "Stock"
        StockFinishing.Name = "StockFinishing"
        StockFinishing.Width = 50
        ' 
        ' NeedFinishing
        ' 
        NeedFinishing.HeaderText = "Need"
        NeedFinishing.Name = "NeedFinishing"
        NeedFinishing.ReadOnly = True
        NeedFinishing.Width = 50
        ' 
        ' TotalRequiredFinishing
        ' 
        TotalRequiredFinishing.HeaderText = "Req(T)"
        TotalRequiredFinishing.Name = "TotalRequiredFinishing"
        TotalRequiredFinishing.Width = 50
        ' 
        ' ProductionRequiredFinishing
        ' 
        ProductionRequiredFinishing.HeaderText = "Req(F)"
        ProductionRequiredFinishing.Name = "ProductionRequiredFinishing"
        ProductionRequiredFinishing.Width = 50
        ' 
        ' TextBoxProductCode
        ' 
        TextBoxProductCode.AcceptsReturn = True
        TextBoxProductCode.BackColor = System.Drawing.Color.White
        TextBoxProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBoxProductCode.Enabled = False
        TextBoxProductCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxProductCode.Location = New System.Drawing.Point(286, 45)
        TextBoxProductCode.MaxLength = 100
        TextBoxProductCode.Name = "TextBoxProductCode"
        TextBoxProductCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TextBoxProductCode.Size = New System.Drawing.Size(79, 20)
        TextBoxProductCode.TabIndex = 1001
        TextBoxProductCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' ButtonDraftList
        ' 
        ButtonDraftList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        ButtonDraftList.ForeColor = System.Drawing.Color.Black
        ButtonDraftList.Location = New System.Drawing.Point(4, 115)
        ButtonDraftList.Name = "ButtonDraftList"
        ButtonDraftList.Size = New System.Drawing.Size(138, 23)
        ButtonDraftList.TabIndex = 1002
        ButtonDraftList.Text = "Load Draft Plan Number"
        ButtonDraftList.UseVisualStyleBackColor = True
        ' 
        ' Label6
        ' 
        Label6.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label6.ForeColor = System.Drawing.Color.Navy
        Label6.Location = New System.Drawing.Point(842, 49)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(61, 13)
        Label6.TabIndex = 1004
        Label6.Text = "Currency:"
        ' 
        ' ComboBoxCurrency
        ' 
        ComboBoxCurrency.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        ComboBoxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBoxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBoxCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        ComboBoxCurrency.FormattingEnabled = True
        ComboBoxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        ComboBoxCurrency.Location = New System.Drawing.Point(908, 45)
        ComboBoxCurrency.Name = "ComboBoxCurrency"
        ComboBoxCurrency.Size = New System.Drawing.Size(112, 21)
        ComboBoxCurrency.Sorted = True
        ComboBoxCurrency.TabIndex = 1003
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle38
        DataGridViewTextBoxColumn1.HeaderText = "Code"
        DataGridViewTextBoxColumn1.MinimumWidth = 6
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 125
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn2.HeaderText = "Name"
        DataGridViewTextBoxColumn2.MinimumWidth = 6
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Width = 200
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.HeaderText = "Batch"
        DataGridViewTextBoxColumn3.MinimumWidth = 6
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 125
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewCellStyle40.NullValue = Nothing
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        DataGridViewTextBoxColumn4.MinimumWidth = 6
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Visible = False
        DataGridViewTextBoxColumn4.Width = 125
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewCellStyle41.NullValue = Nothing
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn5.HeaderText = "Qty"
        DataGridViewTextBoxColumn5.MinimumWidth = 6
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.Width = 125
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewCellStyle42.NullValue = Nothing
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle42
        DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        DataGridViewTextBoxColumn6.MinimumWidth = 6
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.Width = 125
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        DataGridViewTextBoxColumn7.MinimumWidth = 6
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Width = 125
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle44
        DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        DataGridViewTextBoxColumn8.MinimumWidth = 6
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 125
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle45
        DataGridViewTextBoxColumn9.HeaderText = "Stock"
        DataGridViewTextBoxColumn9.MinimumWidth = 6
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Width = 125
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle46
        DataGridViewTextBoxColumn10.HeaderText = "Stock"
        DataGridViewTextBoxColumn10.MinimumWidth = 6
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Width = 125
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle47
        DataGridViewTextBoxColumn11.HeaderText = "Stock"
        DataGridViewTextBoxColumn11.MinimumWidth = 6
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn11.Width = 125
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle48
        DataGridViewTextBoxColumn12.HeaderText = "SN"
        DataGridViewTextBoxColumn12.MinimumWidth = 6
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Width = 30
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "Ref. No."
        DataGridViewTextBoxColumn13.MinimumWidth = 6
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.Width = 80
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle49
        DataGridViewTextBoxColumn14.HeaderText = "SN"
        DataGridViewTextBoxColumn14.MinimumWidth = 6
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.Width = 30
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.HeaderText = "Price"
        DataGridViewTextBoxColumn15.MinimumWidth = 6
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.Width = 80
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewTextBoxColumn16.HeaderText = "Total"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.Width = 80
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewTextBoxColumn17.HeaderText = "CuttingItems"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.Visible = False
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewTextBoxColumn18.HeaderText = "SwingItems"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.Visible = False
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewTextBoxColumn19.HeaderText = "FinishingItems"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.Visible = False
        ' 
        ' DataGridViewTextBoxColumn20
        ' 
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle50
        DataGridViewTextBoxColumn20.HeaderText = "SN"
        DataGridViewTextBoxColumn20.MinimumWidth = 6
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        DataGridViewTextBoxColumn20.Visible = False
        DataGridViewTextBoxColumn20.Width = 30
        ' 
        ' DataGridViewTextBoxColumn21
        ' 
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle51
        DataGridViewTextBoxColumn21.HeaderText = "Order"
        DataGridViewTextBoxColumn21.MinimumWidth = 6
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.ReadOnly = True
        DataGridViewTextBoxColumn21.Visible = False
        DataGridViewTextBoxColumn21.Width = 60
        ' 
        ' DataGridViewTextBoxColumn22
        ' 
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle52
        DataGridViewTextBoxColumn22.HeaderText = "SN"
        DataGridViewTextBoxColumn22.MinimumWidth = 6
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.ReadOnly = True
        DataGridViewTextBoxColumn22.Width = 30
        ' 
        ' DataGridViewTextBoxColumn23
        ' 
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle53
        DataGridViewTextBoxColumn23.HeaderText = "Summary Cutting Item"
        DataGridViewTextBoxColumn23.MinimumWidth = 6
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.ReadOnly = True
        DataGridViewTextBoxColumn23.Visible = False
        DataGridViewTextBoxColumn23.Width = 200
        ' 
        ' DataGridViewTextBoxColumn24
        ' 
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle54
        DataGridViewTextBoxColumn24.HeaderText = "Order"
        DataGridViewTextBoxColumn24.MinimumWidth = 6
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.ReadOnly = True
        DataGridViewTextBoxColumn24.Visible = False
        DataGridViewTextBoxColumn24.Width = 60
        ' 
        ' DataGridViewTextBoxColumn25
        ' 
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle55
        DataGridViewTextBoxColumn25.HeaderText = "Stock"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.ReadOnly = True
        DataGridViewTextBoxColumn25.Width = 60
        ' 
        ' DataGridViewTextBoxColumn26
        ' 
        DataGridViewTextBoxColumn26.HeaderText = "Need"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.ReadOnly = True
        DataGridViewTextBoxColumn26.Width = 60
        ' 
        ' DataGridViewTextBoxColumn27
        ' 
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle56
        DataGridViewTextBoxColumn27.HeaderText = "SN"
        DataGridViewTextBoxColumn27.MinimumWidth = 6
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        DataGridViewTextBoxColumn27.Width = 30
        ' 
        ' DataGridViewTextBoxColumn28
        ' 
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle57
        DataGridViewTextBoxColumn28.HeaderText = "Summary Swing Item"
        DataGridViewTextBoxColumn28.MinimumWidth = 6
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Width = 150
        ' 
        ' DataGridViewTextBoxColumn29
        ' 
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle58
        DataGridViewTextBoxColumn29.HeaderText = "Order"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn29.Width = 60
        ' 
        ' DataGridViewTextBoxColumn30
        ' 
        DataGridViewTextBoxColumn30.HeaderText = "Stock"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.ReadOnly = True
        DataGridViewTextBoxColumn30.Width = 60
        ' 
        ' DataGridViewTextBoxColumn31
        ' 
        DataGridViewTextBoxColumn31.HeaderText = "Need"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.ReadOnly = True
        DataGridViewTextBoxColumn31.Visible = False
        DataGridViewTextBoxColumn31.Width = 60
        ' 
        ' DataGridViewTextBoxColumn32
        ' 
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle59
        DataGridViewTextBoxColumn32.HeaderText = "SN"
        DataGridViewTextBoxColumn32.MinimumWidth = 6
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.ReadOnly = True
        DataGridViewTextBoxColumn32.Visible = False
        DataGridViewTextBoxColumn32.Width = 30
        ' 
        ' DataGridViewTextBoxColumn33
        ' 
        DataGridViewTextBoxColumn33.HeaderText = "Summary Finishing Item"
        DataGridViewTextBoxColumn33.MinimumWidth = 6
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.ReadOnly = True
        DataGridViewTextBoxColumn33.Width = 150
        ' 
        ' DataGridViewTextBoxColumn34
        ' 
        DataGridViewTextBoxColumn34.HeaderText = "Order"
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.ReadOnly = True
        DataGridViewTextBoxColumn34.Width = 60
        ' 
        ' DataGridViewTextBoxColumn35
        ' 
        DataGridViewTextBoxColumn35.HeaderText = "Stock"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.ReadOnly = True
        DataGridViewTextBoxColumn35.Visible = False
        DataGridViewTextBoxColumn35.Width = 60
        ' 
        ' DataGridViewTextBoxColumn36
        ' 
        DataGridViewTextBoxColumn36.HeaderText = "Need"
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.ReadOnly = True
        DataGridViewTextBoxColumn36.Width = 60
        ' 
        ' DataGridViewTextBoxColumn37
        ' 
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle60
        DataGridViewTextBoxColumn37.HeaderText = "SN"
        DataGridViewTextBoxColumn37.MinimumWidth = 6
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        DataGridViewTextBoxColumn37.ReadOnly = True
        DataGridViewTextBoxColumn37.Width = 30
        ' 
        ' DataGridViewTextBoxColumn38
        ' 
        DataGridViewTextBoxColumn38.HeaderText = "Summary Swing Item"
        DataGridViewTextBoxColumn38.MinimumWidth = 6
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Width = 150
        ' 
        ' DataGridViewTextBoxColumn39
        ' 
        DataGridViewTextBoxColumn39.HeaderText = "Order"
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Width = 60
        ' 
        ' DataGridViewTextBoxColumn40
        ' 
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle61
        DataGridViewTextBoxColumn40.HeaderText = "Stock"
        DataGridViewTextBoxColumn40.MinimumWidth = 6
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.ReadOnly = True
        DataGridViewTextBoxColumn40.Visible = False
        DataGridViewTextBoxColumn40.Width = 60
        ' 
        ' DataGridViewTextBoxColumn41
        ' 
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle62
        DataGridViewTextBoxColumn41.HeaderText = "Need"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        DataGridViewTextBoxColumn41.Visible = False
        DataGridViewTextBoxColumn41.Width = 60
        ' 
        ' DataGridViewTextBoxColumn42
        ' 
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle63
        DataGridViewTextBoxColumn42.HeaderText = "SN"
        DataGridViewTextBoxColumn42.MinimumWidth = 6
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Width = 30
        ' 
        ' DataGridViewTextBoxColumn43
        ' 
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle64
        DataGridViewTextBoxColumn43.HeaderText = "Summary Finishing Item"
        DataGridViewTextBoxColumn43.MinimumWidth = 6
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.ReadOnly = True
        DataGridViewTextBoxColumn43.Width = 150
        ' 
        ' DataGridViewTextBoxColumn44
        ' 
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle65
        DataGridViewTextBoxColumn44.HeaderText = "Order"
        DataGridViewTextBoxColumn44.MinimumWidth = 6
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        DataGridViewTextBoxColumn44.ReadOnly = True
        DataGridViewTextBoxColumn44.Visible = False
        DataGridViewTextBoxColumn44.Width = 60
        ' 
        ' DataGridViewTextBoxColumn45
        ' 
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle66
        DataGridViewTextBoxColumn45.HeaderText = "Stock"
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        DataGridViewTextBoxColumn45.Width = 60
        ' 
        ' DataGridViewTextBoxColumn46
        ' 
        DataGridViewTextBoxColumn46.HeaderText = "Need"
        DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        DataGridViewTextBoxColumn46.ReadOnly = True
        DataGridViewTextBoxColumn46.Width = 60
        ' 
        ' DataGridViewTextBoxColumn47
        ' 
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle67
        DataGridViewTextBoxColumn47.HeaderText = "Need"
        DataGridViewTextBoxColumn47.MinimumWidth = 6
        DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        DataGridViewTextBoxColumn47.ReadOnly = True
        DataGridViewTextBoxColumn47.Width = 60
        ' 
        ' DataGridViewTextBoxColumn48
        ' 
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle68
        DataGridViewTextBoxColumn48.HeaderText = "Order"
        DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        DataGridViewTextBoxColumn48.Visible = False
        DataGridViewTextBoxColumn48.Width = 60
        ' 
        ' DataGridViewTextBoxColumn49
        ' 
        DataGridViewTextBoxColumn49.HeaderText = "Stock"
        DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        DataGridViewTextBoxColumn49.Visible = False
        DataGridViewTextBoxColumn49.Width = 60
        ' 
        ' DataGridViewTextBoxColumn50
        ' 
        DataGridViewTextBoxColumn50.HeaderText = "Need"
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        DataGridViewTextBoxColumn50.ReadOnly = True
        DataGridViewTextBoxColumn50.Visible = False
        DataGridViewTextBoxColumn50.Width = 60
        ' 
        ' DataGridViewTextBoxColumn51
        ' 
        DataGridViewTextBoxColumn51.HeaderText = "Need"
        DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        DataGridViewTextBoxColumn51.ReadOnly = True
        DataGridViewTextBoxColumn51.Width = 50
        ' 
        ' DataGridViewTextBoxColumn52
        ' 
        DataGridViewTextBoxColumn52.HeaderText = "Req(T)"
        DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        DataGridViewTextBoxColumn52.Width = 50
        ' 
        ' DataGridViewTextBoxColumn53
        ' 
        DataGridViewTextBoxColumn53.HeaderText = "Req(P)"
        DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        DataGridViewTextBoxColumn53.Visible = False
        DataGridViewTextBoxColumn53.Width = 50
        ' 
        ' DataGridViewTextBoxColumn54
        ' 
        DataGridViewCellStyle69.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle69
        DataGridViewTextBoxColumn54.HeaderText = "SN"
        DataGridViewTextBoxColumn54.MinimumWidth = 6
        DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        DataGridViewTextBoxColumn54.ReadOnly = True
        DataGridViewTextBoxColumn54.Width = 30
        ' 
        ' DataGridViewTextBoxColumn55
        ' 
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle70
        DataGridViewTextBoxColumn55.HeaderText = "Order"
        DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        DataGridViewTextBoxColumn55.Visible = False
        DataGridViewTextBoxColumn55.Width = 60
        ' 
        ' DataGridViewTextBoxColumn56
        ' 
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle71
        DataGridViewTextBoxColumn56.HeaderText = "Prod"
        DataGridViewTextBoxColumn56.MinimumWidth = 6
        DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        DataGridViewTextBoxColumn56.ReadOnly = True
        DataGridViewTextBoxColumn56.Visible = False
        DataGridViewTextBoxColumn56.Width = 60
        ' 
        ' DataGridViewTextBoxColumn57
        ' 
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle72
        DataGridViewTextBoxColumn57.HeaderText = "Stock"
        DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        DataGridViewTextBoxColumn57.Visible = False
        DataGridViewTextBoxColumn57.Width = 50
        ' 
        ' DataGridViewTextBoxColumn58
        ' 
        DataGridViewTextBoxColumn58.HeaderText = "Need"
        DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        DataGridViewTextBoxColumn58.ReadOnly = True
        DataGridViewTextBoxColumn58.Visible = False
        DataGridViewTextBoxColumn58.Width = 50
        ' 
        ' DataGridViewTextBoxColumn59
        ' 
        DataGridViewTextBoxColumn59.HeaderText = "Req(T)"
        DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        DataGridViewTextBoxColumn59.Width = 50
        ' 
        ' DataGridViewTextBoxColumn60
        ' 
        DataGridViewTextBoxColumn60.HeaderText = "Req(F)"
        DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        DataGridViewTextBoxColumn60.ReadOnly = True
        DataGridViewTextBoxColumn60.Width = 50
        ' 
        ' DataGridViewTextBoxColumn61
        ' 
        DataGridViewTextBoxColumn61.HeaderText = "Req(T)"
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.Width = 50
        ' 
        ' DataGridViewTextBoxColumn62
        ' 
        DataGridViewTextBoxColumn62.HeaderText = "Req(P)"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        DataGridViewTextBoxColumn62.Width = 50
        ' 
        ' DataGridViewTextBoxColumn63
        ' 
        DataGridViewCellStyle73.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle73
        DataGridViewTextBoxColumn63.HeaderText = "SN"
        DataGridViewTextBoxColumn63.MinimumWidth = 6
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        DataGridViewTextBoxColumn63.ReadOnly = True
        DataGridViewTextBoxColumn63.Width = 30
        ' 
        ' DataGridViewTextBoxColumn64
        ' 
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle74
        DataGridViewTextBoxColumn64.HeaderText = "Order"
        DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        DataGridViewTextBoxColumn64.Visible = False
        DataGridViewTextBoxColumn64.Width = 60
        ' 
        ' DataGridViewTextBoxColumn65
        ' 
        DataGridViewTextBoxColumn65.HeaderText = "Prod"
        DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        DataGridViewTextBoxColumn65.Visible = False
        DataGridViewTextBoxColumn65.Width = 60
        ' 
        ' DataGridViewTextBoxColumn66
        ' 
        DataGridViewTextBoxColumn66.HeaderText = "Stock"
        DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        DataGridViewTextBoxColumn66.Width = 50
        ' 
        ' DataGridViewTextBoxColumn67
        ' 
        DataGridViewTextBoxColumn67.HeaderText = "Need"
        DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        DataGridViewTextBoxColumn67.ReadOnly = True
        DataGridViewTextBoxColumn67.Width = 50
        ' 
        ' DataGridViewTextBoxColumn68
        ' 
        DataGridViewTextBoxColumn68.HeaderText = "Req(T)"
        DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        DataGridViewTextBoxColumn68.Width = 50
        ' 
        ' DataGridViewTextBoxColumn69
        ' 
        DataGridViewTextBoxColumn69.HeaderText = "Req(F)"
        DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        DataGridViewTextBoxColumn69.Width = 50
        ' 
        ' CalendarColumn1
        ' 
        CalendarColumn1.HeaderText = "Expire Date"
        CalendarColumn1.MinimumWidth = 6
        CalendarColumn1.Name = "CalendarColumn1"
        CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        CalendarColumn1.Width = 125
        ' 
        ' ButtonClearForm
        ' 
        ButtonClearForm.Location = New System.Drawing.Point(5, 10)
        ButtonClearForm.Name = "ButtonClearForm"
        ButtonClearForm.Size = New System.Drawing.Size(138, 23)
        ButtonClearForm.TabIndex = 1005
        ButtonClearForm.Text = "Clear Form / Refresh"
        ButtonClearForm.UseVisualStyleBackColor = True
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        GroupBox2.BackColor = System.Drawing.Color.SteelBlue
        GroupBox2.Controls.Add(DateTimePickerDateFrom)
        GroupBox2.Controls.Add(Label17)
        GroupBox2.Controls.Add(DateTimePickerDateTo)
        GroupBox2.Controls.Add(Label18)
        GroupBox2.Controls.Add(ButtonPlanNumber)
        GroupBox2.Controls.Add(ButtonClearForm)
        GroupBox2.Controls.Add(LabelPrepareBy)
        GroupBox2.Controls.Add(TextBoxPreparedBy)
        GroupBox2.Controls.Add(LabelRemarks)
        GroupBox2.Controls.Add(TextBoxPlanNumber)
        GroupBox2.Controls.Add(ButtonDraftList)
        GroupBox2.Controls.Add(TextBoxRemarks)
        GroupBox2.Controls.Add(ButtonPrintPreview)
        GroupBox2.Controls.Add(Label4)
        GroupBox2.Controls.Add(TextBoxCheckedBy)
        GroupBox2.Controls.Add(TextBoxPreparedByDesignation)
        GroupBox2.Controls.Add(TextBoxCheckedByDesignation)
        GroupBox2.Controls.Add(Label7)
        GroupBox2.Controls.Add(Label9)
        GroupBox2.Controls.Add(TextBoxApprovedBy)
        GroupBox2.Controls.Add(Label15)
        GroupBox2.Controls.Add(TextBoxApprovedByDesignation)
        GroupBox2.Controls.Add(Label14)
        GroupBox2.Location = New System.Drawing.Point(1190, 31)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(155, 589)
        GroupBox2.TabIndex = 1006
        GroupBox2.TabStop = False
        ' 
        ' DateTimePickerDateFrom
        ' 
        DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DateTimePickerDateFrom.Location = New System.Drawing.Point(63, 37)
        DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        DateTimePickerDateFrom.Size = New System.Drawing.Size(81, 20)
        DateTimePickerDateFrom.TabIndex = 1006
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(5, 41)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(56, 13)
        Label17.TabIndex = 1007
        Label17.Text = "Date From"
        ' 
        ' DateTimePickerDateTo
        ' 
        DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DateTimePickerDateTo.Location = New System.Drawing.Point(63, 60)
        DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        DateTimePickerDateTo.Size = New System.Drawing.Size(81, 20)
        DateTimePickerDateTo.TabIndex = 1008
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(5, 64)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(46, 13)
        Label18.TabIndex = 1009
        Label18.Text = "Date To"
        ' 
        ' LabelBuyerProposedDeliveryDate
        ' 
        LabelBuyerProposedDeliveryDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        LabelBuyerProposedDeliveryDate.AutoSize = True
        LabelBuyerProposedDeliveryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelBuyerProposedDeliveryDate.ForeColor = System.Drawing.Color.Navy
        LabelBuyerProposedDeliveryDate.Location = New System.Drawing.Point(121, 194)
        LabelBuyerProposedDeliveryDate.Name = "LabelBuyerProposedDeliveryDate"
        LabelBuyerProposedDeliveryDate.Size = New System.Drawing.Size(34, 13)
        LabelBuyerProposedDeliveryDate.TabIndex = 1007
        LabelBuyerProposedDeliveryDate.Text = "Date"
        ' 
        ' Label3
        ' 
        Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label3.Location = New System.Drawing.Point(565, 194)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(36, 13)
        Label3.TabIndex = 1008
        Label3.Text = "CTN:"
        ' 
        ' Label8
        ' 
        Label8.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label8.Location = New System.Drawing.Point(694, 194)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(37, 13)
        Label8.TabIndex = 1009
        Label8.Text = "CBM:"
        ' 
        ' Label19
        ' 
        Label19.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label19.Location = New System.Drawing.Point(845, 194)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(64, 13)
        Label19.TabIndex = 1010
        Label19.Text = "G.Weight:"
        ' 
        ' Label20
        ' 
        Label20.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label20.Location = New System.Drawing.Point(1000, 195)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(75, 13)
        Label20.TabIndex = 1011
        Label20.Text = "Net Weight:"
        ' 
        ' Label21
        ' 
        Label21.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label21.Location = New System.Drawing.Point(402, 195)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(72, 13)
        Label21.TabIndex = 1012
        Label21.Text = "Production:"
        ' 
        ' TextBoxTotalProduction
        ' 
        TextBoxTotalProduction.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        TextBoxTotalProduction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBoxTotalProduction.ForeColor = System.Drawing.Color.Navy
        TextBoxTotalProduction.Location = New System.Drawing.Point(479, 189)
        TextBoxTotalProduction.Name = "TextBoxTotalProduction"
        TextBoxTotalProduction.ReadOnly = True
        TextBoxTotalProduction.Size = New System.Drawing.Size(81, 23)
        TextBoxTotalProduction.TabIndex = 1013
        TextBoxTotalProduction.Text = "0"
        TextBoxTotalProduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' scm_PlanProduction
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1341, 621)
        Controls.Add(TextBoxTotalProduction)
        Controls.Add(Label21)
        Controls.Add(Label20)
        Controls.Add(Label19)
        Controls.Add(Label8)
        Controls.Add(Label3)
        Controls.Add(LabelBuyerProposedDeliveryDate)
        Controls.Add(GroupBox2)
        Controls.Add(Label6)
        Controls.Add(ComboBoxCurrency)
        Controls.Add(TextBoxProductCode)
        Controls.Add(DataGridViewFinishing)
        Controls.Add(DataGridViewSwing)
        Controls.Add(LabelStyleNo)
        Controls.Add(Label2)
        Controls.Add(DataGridViewFinishingSummary)
        Controls.Add(DataGridViewSwingSummary)
        Controls.Add(DataGridViewCuttingSummary)
        Controls.Add(GroupBox1)
        Controls.Add(Label13)
        Controls.Add(ComboBoxProductName)
        Controls.Add(DataGridViewCutting)
        Controls.Add(TextBoxTotalNetWeight)
        Controls.Add(TextBoxTotalGrossWeight)
        Controls.Add(TextBoxTotalCBM)
        Controls.Add(TextBoxTotalCTN)
        Controls.Add(TextBoxTotalQTY)
        Controls.Add(ComboBoxStyleNo)
        Controls.Add(ButtonSave)
        Controls.Add(LabelSaveAs)
        Controls.Add(Label12)
        Controls.Add(ButtonSaveDraft)
        Controls.Add(DataGridView1)
        Name = "scm_PlanProduction"
        Text = "Production Plan"
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewCutting, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(DataGridViewCuttingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewSwingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewFinishingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewSwing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridViewFinishing, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
