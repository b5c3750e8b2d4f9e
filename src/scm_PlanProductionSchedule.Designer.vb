Partial Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCuttingSummary = New System.Windows.Forms.DataGridView()
        Me.SNCuttingFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuttingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequiredQtyCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuttingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonRemove = New System.Windows.Forms.Button()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonPlanNumber = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPlanNumber = New System.Windows.Forms.TextBox()
        Me.ButtonVoidSchedule = New System.Windows.Forms.Button()
        Me.ButtonPlanSchedule = New System.Windows.Forms.Button()
        Me.TextBoxScheduleNo = New System.Windows.Forms.TextBox()
        Me.DataGridViewSwingSummary = New System.Windows.Forms.DataGridView()
        Me.SNSwingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequiredQtySwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewFinishingSummary = New System.Windows.Forms.DataGridView()
        Me.SNFinishingSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishingItemSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequiredQtyFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishingItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonProductionScheduleReport = New System.Windows.Forms.Button()
        Me.TextBoxVoidFor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridViewFinishing = New System.Windows.Forms.DataGridView()
        Me.SNFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameFinishing = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.OrderFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalRequiredFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionRequiredFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleRequiredFinishing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewSwing = New System.Windows.Forms.DataGridView()
        Me.SNSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameSwing = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.OrderSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalRequiredSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionRequiredSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleRequiredSwing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCutting = New System.Windows.Forms.DataGridView()
        Me.SNCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameCutting = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.OrderCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalRequiredCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionRequiredCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleRequiredCutting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelStyleNo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxTotalNetWeight = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalGrossWeight = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalCBM = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalCTN = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalQTY = New System.Windows.Forms.TextBox()
        Me.ComboBoxStyleNo = New System.Windows.Forms.ComboBox()
        Me.TextBoxProductCode = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.LabelBuyerProposedDeliveryDate = New System.Windows.Forms.Label()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlanNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RefPO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishedGoodStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerProposedDeliveryDate = New AlnoLia.CalendarColumn()
        Me.ShipmentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousShipmentQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShipmentQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShipmentBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionQuantityPrevious = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionQuantityOutstanding = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScheduleQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionStartDate = New AlnoLia.CalendarColumn()
        Me.ProductionEndDate = New AlnoLia.CalendarColumn()
        Me.CTN_DOZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PONo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrossWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackingLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackingHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackingWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FactoryProposedDeliveryDate = New AlnoLia.CalendarColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuttingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishingItems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewCuttingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewSwingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewFinishingSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridViewFinishing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewSwing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCutting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn12.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 30
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Ref. No."
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn14.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Price"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "CuttingItems"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "SwingItems"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Expire Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "FinishingItems"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 30
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn47.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn47.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 60
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 60
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        Me.DataGridViewTextBoxColumn50.Width = 60
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 50
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Req(T)"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 50
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Req(P)"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 50
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn54.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn54.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Width = 30
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn55.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn55.Width = 60
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn56.HeaderText = "Prod"
        Me.DataGridViewTextBoxColumn56.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 60
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn57.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 50
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        Me.DataGridViewTextBoxColumn58.Width = 50
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Req(T)"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Width = 50
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "Req(F)"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Width = 50
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Req(T)"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Width = 50
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "Req(P)"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.Width = 50
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn63.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn63.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Width = 30
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn64.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.Visible = False
        Me.DataGridViewTextBoxColumn64.Width = 60
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "Prod"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.Visible = False
        Me.DataGridViewTextBoxColumn65.Width = 60
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.Width = 50
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Width = 50
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.HeaderText = "Req(T)"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.Width = 50
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Req(F)"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Width = 50
        '
        'DataGridViewTextBoxColumn48
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn48.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Visible = False
        Me.DataGridViewTextBoxColumn48.Width = 60
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.Location = New System.Drawing.Point(5, 13)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(143, 36)
        Me.ButtonClearForm.TabIndex = 1047
        Me.ButtonClearForm.Text = "Clear Form"
        Me.ButtonClearForm.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 60
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn22.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 30
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn23.HeaderText = "Summary Cutting Item"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 200
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn24.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 60
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn25.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 60
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 60
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn27.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 30
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn28.HeaderText = "Summary Swing Item"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 150
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn29.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 60
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 60
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 60
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn32.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 30
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn21.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 60
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Summary Finishing Item"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 150
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 60
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 60
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn37.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn37.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 30
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Summary Swing Item"
        Me.DataGridViewTextBoxColumn38.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 150
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 60
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn40.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn40.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 60
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn41.HeaderText = "Need"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 60
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn42.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn42.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 30
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn43.HeaderText = "Summary Finishing Item"
        Me.DataGridViewTextBoxColumn43.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 150
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn44.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 60
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 60
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn45.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 60
        '
        'DataGridViewCuttingSummary
        '
        Me.DataGridViewCuttingSummary.AllowDrop = True
        Me.DataGridViewCuttingSummary.AllowUserToAddRows = False
        Me.DataGridViewCuttingSummary.AllowUserToDeleteRows = False
        Me.DataGridViewCuttingSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCuttingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCuttingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewCuttingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCuttingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNCuttingFinishing, Me.CuttingItemSummary, Me.RequiredQtyCutting, Me.CuttingItemUnit})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCuttingSummary.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewCuttingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewCuttingSummary.Location = New System.Drawing.Point(2, 425)
        Me.DataGridViewCuttingSummary.MultiSelect = False
        Me.DataGridViewCuttingSummary.Name = "DataGridViewCuttingSummary"
        Me.DataGridViewCuttingSummary.ReadOnly = True
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCuttingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewCuttingSummary.RowHeadersVisible = False
        Me.DataGridViewCuttingSummary.RowHeadersWidth = 20
        Me.DataGridViewCuttingSummary.Size = New System.Drawing.Size(447, 154)
        Me.DataGridViewCuttingSummary.TabIndex = 1036
        '
        'SNCuttingFinishing
        '
        Me.SNCuttingFinishing.HeaderText = "SN"
        Me.SNCuttingFinishing.Name = "SNCuttingFinishing"
        Me.SNCuttingFinishing.ReadOnly = True
        Me.SNCuttingFinishing.Width = 30
        '
        'CuttingItemSummary
        '
        Me.CuttingItemSummary.HeaderText = "Cutting Item Summary"
        Me.CuttingItemSummary.Name = "CuttingItemSummary"
        Me.CuttingItemSummary.ReadOnly = True
        Me.CuttingItemSummary.Width = 190
        '
        'RequiredQtyCutting
        '
        Me.RequiredQtyCutting.HeaderText = "Required Qty"
        Me.RequiredQtyCutting.Name = "RequiredQtyCutting"
        Me.RequiredQtyCutting.ReadOnly = True
        '
        'CuttingItemUnit
        '
        Me.CuttingItemUnit.HeaderText = "Unit"
        Me.CuttingItemUnit.Name = "CuttingItemUnit"
        Me.CuttingItemUnit.ReadOnly = True
        Me.CuttingItemUnit.Width = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.SeaGreen
        Me.GroupBox1.Controls.Add(Me.ButtonRemove)
        Me.GroupBox1.Controls.Add(Me.ButtonAdd)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ButtonPlanNumber)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxPlanNumber)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1211, 64)
        Me.GroupBox1.TabIndex = 1033
        Me.GroupBox1.TabStop = False
        '
        'ButtonRemove
        '
        Me.ButtonRemove.Location = New System.Drawing.Point(466, 23)
        Me.ButtonRemove.Name = "ButtonRemove"
        Me.ButtonRemove.Size = New System.Drawing.Size(78, 23)
        Me.ButtonRemove.TabIndex = 1015
        Me.ButtonRemove.Text = "Remove"
        Me.ButtonRemove.UseVisualStyleBackColor = True
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(418, 23)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(42, 23)
        Me.ButtonAdd.TabIndex = 1014
        Me.ButtonAdd.Text = "Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(67, 13)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(81, 20)
        Me.DTPFrom.TabIndex = 1010
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 1011
        Me.Label1.Text = "Date From"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(67, 36)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(81, 20)
        Me.DTPTo.TabIndex = 1012
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1013
        Me.Label2.Text = "Date To"
        '
        'ButtonPlanNumber
        '
        Me.ButtonPlanNumber.Location = New System.Drawing.Point(162, 22)
        Me.ButtonPlanNumber.Name = "ButtonPlanNumber"
        Me.ButtonPlanNumber.Size = New System.Drawing.Size(76, 23)
        Me.ButtonPlanNumber.TabIndex = 938
        Me.ButtonPlanNumber.Text = "Plan Number"
        Me.ButtonPlanNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPlanNumber.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(236, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 912
        Me.Label3.Text = ":"
        '
        'TextBoxPlanNumber
        '
        Me.TextBoxPlanNumber.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxPlanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPlanNumber.Location = New System.Drawing.Point(250, 23)
        Me.TextBoxPlanNumber.MaxLength = 35
        Me.TextBoxPlanNumber.Name = "TextBoxPlanNumber"
        Me.TextBoxPlanNumber.Size = New System.Drawing.Size(162, 23)
        Me.TextBoxPlanNumber.TabIndex = 909
        '
        'ButtonVoidSchedule
        '
        Me.ButtonVoidSchedule.Location = New System.Drawing.Point(53, 275)
        Me.ButtonVoidSchedule.Name = "ButtonVoidSchedule"
        Me.ButtonVoidSchedule.Size = New System.Drawing.Size(94, 23)
        Me.ButtonVoidSchedule.TabIndex = 984
        Me.ButtonVoidSchedule.Text = "Void Schedule"
        Me.ButtonVoidSchedule.UseVisualStyleBackColor = True
        '
        'ButtonPlanSchedule
        '
        Me.ButtonPlanSchedule.Location = New System.Drawing.Point(5, 104)
        Me.ButtonPlanSchedule.Name = "ButtonPlanSchedule"
        Me.ButtonPlanSchedule.Size = New System.Drawing.Size(143, 23)
        Me.ButtonPlanSchedule.TabIndex = 983
        Me.ButtonPlanSchedule.Text = "Load Schedule No"
        Me.ButtonPlanSchedule.UseVisualStyleBackColor = True
        '
        'TextBoxScheduleNo
        '
        Me.TextBoxScheduleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxScheduleNo.Location = New System.Drawing.Point(5, 133)
        Me.TextBoxScheduleNo.Name = "TextBoxScheduleNo"
        Me.TextBoxScheduleNo.Size = New System.Drawing.Size(143, 23)
        Me.TextBoxScheduleNo.TabIndex = 910
        '
        'DataGridViewSwingSummary
        '
        Me.DataGridViewSwingSummary.AllowDrop = True
        Me.DataGridViewSwingSummary.AllowUserToAddRows = False
        Me.DataGridViewSwingSummary.AllowUserToDeleteRows = False
        Me.DataGridViewSwingSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSwingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSwingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewSwingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSwingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNSwingSummary, Me.SwingItemSummary, Me.RequiredQtySwing, Me.SwingItemUnit})
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewSwingSummary.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewSwingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewSwingSummary.Location = New System.Drawing.Point(448, 425)
        Me.DataGridViewSwingSummary.MultiSelect = False
        Me.DataGridViewSwingSummary.Name = "DataGridViewSwingSummary"
        Me.DataGridViewSwingSummary.ReadOnly = True
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSwingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewSwingSummary.RowHeadersVisible = False
        Me.DataGridViewSwingSummary.RowHeadersWidth = 20
        Me.DataGridViewSwingSummary.Size = New System.Drawing.Size(398, 154)
        Me.DataGridViewSwingSummary.TabIndex = 1037
        '
        'SNSwingSummary
        '
        Me.SNSwingSummary.HeaderText = "SN"
        Me.SNSwingSummary.Name = "SNSwingSummary"
        Me.SNSwingSummary.ReadOnly = True
        Me.SNSwingSummary.Width = 30
        '
        'SwingItemSummary
        '
        Me.SwingItemSummary.HeaderText = "Sewing Item Summary"
        Me.SwingItemSummary.Name = "SwingItemSummary"
        Me.SwingItemSummary.ReadOnly = True
        Me.SwingItemSummary.Width = 140
        '
        'RequiredQtySwing
        '
        Me.RequiredQtySwing.HeaderText = "Required Qty"
        Me.RequiredQtySwing.Name = "RequiredQtySwing"
        Me.RequiredQtySwing.ReadOnly = True
        '
        'SwingItemUnit
        '
        Me.SwingItemUnit.HeaderText = "Unit"
        Me.SwingItemUnit.Name = "SwingItemUnit"
        Me.SwingItemUnit.ReadOnly = True
        Me.SwingItemUnit.Width = 50
        '
        'DataGridViewFinishingSummary
        '
        Me.DataGridViewFinishingSummary.AllowDrop = True
        Me.DataGridViewFinishingSummary.AllowUserToAddRows = False
        Me.DataGridViewFinishingSummary.AllowUserToDeleteRows = False
        Me.DataGridViewFinishingSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewFinishingSummary.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewFinishingSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewFinishingSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFinishingSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNFinishingSummary, Me.FinishingItemSummary, Me.RequiredQtyFinishing, Me.FinishingItemUnit})
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFinishingSummary.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewFinishingSummary.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewFinishingSummary.Location = New System.Drawing.Point(845, 425)
        Me.DataGridViewFinishingSummary.MultiSelect = False
        Me.DataGridViewFinishingSummary.Name = "DataGridViewFinishingSummary"
        Me.DataGridViewFinishingSummary.ReadOnly = True
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewFinishingSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewFinishingSummary.RowHeadersVisible = False
        Me.DataGridViewFinishingSummary.RowHeadersWidth = 20
        Me.DataGridViewFinishingSummary.Size = New System.Drawing.Size(213, 154)
        Me.DataGridViewFinishingSummary.TabIndex = 1038
        '
        'SNFinishingSummary
        '
        Me.SNFinishingSummary.HeaderText = "SN"
        Me.SNFinishingSummary.Name = "SNFinishingSummary"
        Me.SNFinishingSummary.ReadOnly = True
        Me.SNFinishingSummary.Width = 30
        '
        'FinishingItemSummary
        '
        Me.FinishingItemSummary.HeaderText = "Finishing Item Summary"
        Me.FinishingItemSummary.Name = "FinishingItemSummary"
        Me.FinishingItemSummary.ReadOnly = True
        Me.FinishingItemSummary.Width = 200
        '
        'RequiredQtyFinishing
        '
        Me.RequiredQtyFinishing.HeaderText = "Required Qty"
        Me.RequiredQtyFinishing.Name = "RequiredQtyFinishing"
        Me.RequiredQtyFinishing.ReadOnly = True
        '
        'FinishingItemUnit
        '
        Me.FinishingItemUnit.HeaderText = "Unit"
        Me.FinishingItemUnit.Name = "FinishingItemUnit"
        Me.FinishingItemUnit.ReadOnly = True
        Me.FinishingItemUnit.Width = 60
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(925, 584)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(132, 34)
        Me.ButtonSave.TabIndex = 1009
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(14, 522)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(132, 40)
        Me.ButtonPrintPreview.TabIndex = 1013
        Me.ButtonPrintPreview.Text = "Preview in Excel"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.PlanNo, Me.BuyerName, Me.OrderNumber, Me.RefPO, Me.StyleNo, Me.Qty, Me.FinishedGoodStock, Me.BuyerProposedDeliveryDate, Me.ShipmentDate, Me.PreviousShipmentQty, Me.ShipmentQty, Me.ShipmentBalance, Me.ProductionQuantity, Me.ProductionQuantityPrevious, Me.ProductionQuantityOutstanding, Me.ScheduleQty, Me.ProductionStartDate, Me.ProductionEndDate, Me.CTN_DOZ, Me.CTN, Me.PONo, Me.dgvProductCode, Me.dgvProductName, Me.FileNo, Me.CBM, Me.GrossWeight, Me.NetWeight, Me.PackingLength, Me.PackingHeight, Me.PackingWidth, Me.Remarks, Me.RefNo, Me.FactoryProposedDeliveryDate, Me.Stock, Me.UnitPrice, Me.TotalPrice, Me.CuttingItems, Me.SwingItems, Me.FinishingItems})
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(2, 92)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridView1.RowHeadersWidth = 40
        Me.DataGridView1.Size = New System.Drawing.Size(1056, 119)
        Me.DataGridView1.TabIndex = 1010
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.SeaGreen
        Me.GroupBox2.Controls.Add(Me.ButtonProductionScheduleReport)
        Me.GroupBox2.Controls.Add(Me.TextBoxVoidFor)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.ButtonVoidSchedule)
        Me.GroupBox2.Controls.Add(Me.ButtonClearForm)
        Me.GroupBox2.Controls.Add(Me.ButtonPlanSchedule)
        Me.GroupBox2.Controls.Add(Me.TextBoxScheduleNo)
        Me.GroupBox2.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox2.Location = New System.Drawing.Point(1060, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(153, 568)
        Me.GroupBox2.TabIndex = 1048
        Me.GroupBox2.TabStop = False
        '
        'ButtonProductionScheduleReport
        '
        Me.ButtonProductionScheduleReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonProductionScheduleReport.Location = New System.Drawing.Point(13, 481)
        Me.ButtonProductionScheduleReport.Name = "ButtonProductionScheduleReport"
        Me.ButtonProductionScheduleReport.Size = New System.Drawing.Size(132, 40)
        Me.ButtonProductionScheduleReport.TabIndex = 1054
        Me.ButtonProductionScheduleReport.Text = "Production Schedule Report"
        Me.ButtonProductionScheduleReport.UseVisualStyleBackColor = True
        '
        'TextBoxVoidFor
        '
        Me.TextBoxVoidFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVoidFor.Location = New System.Drawing.Point(5, 198)
        Me.TextBoxVoidFor.Multiline = True
        Me.TextBoxVoidFor.Name = "TextBoxVoidFor"
        Me.TextBoxVoidFor.Size = New System.Drawing.Size(143, 72)
        Me.TextBoxVoidFor.TabIndex = 1053
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 1052
        Me.Label5.Text = "Void For"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(64, 55)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(81, 20)
        Me.DateTimePickerDateFrom.TabIndex = 1048
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 1049
        Me.Label17.Text = "Date From"
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(64, 78)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(81, 20)
        Me.DateTimePickerDateTo.TabIndex = 1050
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 1051
        Me.Label18.Text = "Date To"
        '
        'DataGridViewFinishing
        '
        Me.DataGridViewFinishing.AllowDrop = True
        Me.DataGridViewFinishing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewFinishing.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewFinishing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewFinishing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFinishing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNFinishing, Me.ItemNameFinishing, Me.OrderFinishing, Me.ProductionFinishing, Me.ScheduleFinishing, Me.StockFinishing, Me.NeedFinishing, Me.TotalRequiredFinishing, Me.ProductionRequiredFinishing, Me.ScheduleRequiredFinishing})
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFinishing.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewFinishing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewFinishing.Location = New System.Drawing.Point(845, 243)
        Me.DataGridViewFinishing.MultiSelect = False
        Me.DataGridViewFinishing.Name = "DataGridViewFinishing"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewFinishing.RowHeadersDefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewFinishing.RowHeadersWidth = 20
        Me.DataGridViewFinishing.Size = New System.Drawing.Size(213, 178)
        Me.DataGridViewFinishing.TabIndex = 1051
        '
        'SNFinishing
        '
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SNFinishing.DefaultCellStyle = DataGridViewCellStyle53
        Me.SNFinishing.HeaderText = "SN"
        Me.SNFinishing.MinimumWidth = 6
        Me.SNFinishing.Name = "SNFinishing"
        Me.SNFinishing.ReadOnly = True
        Me.SNFinishing.Width = 30
        '
        'ItemNameFinishing
        '
        Me.ItemNameFinishing.HeaderText = "Finishing Item Name"
        Me.ItemNameFinishing.MinimumWidth = 6
        Me.ItemNameFinishing.Name = "ItemNameFinishing"
        Me.ItemNameFinishing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemNameFinishing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ItemNameFinishing.Width = 180
        '
        'OrderFinishing
        '
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderFinishing.DefaultCellStyle = DataGridViewCellStyle54
        Me.OrderFinishing.HeaderText = "Order"
        Me.OrderFinishing.Name = "OrderFinishing"
        Me.OrderFinishing.Visible = False
        Me.OrderFinishing.Width = 60
        '
        'ProductionFinishing
        '
        Me.ProductionFinishing.HeaderText = "Prod"
        Me.ProductionFinishing.Name = "ProductionFinishing"
        Me.ProductionFinishing.Visible = False
        '
        'ScheduleFinishing
        '
        Me.ScheduleFinishing.HeaderText = "Sch"
        Me.ScheduleFinishing.Name = "ScheduleFinishing"
        Me.ScheduleFinishing.Visible = False
        Me.ScheduleFinishing.Width = 60
        '
        'StockFinishing
        '
        Me.StockFinishing.HeaderText = "Stock"
        Me.StockFinishing.Name = "StockFinishing"
        Me.StockFinishing.Width = 50
        '
        'NeedFinishing
        '
        Me.NeedFinishing.HeaderText = "Need"
        Me.NeedFinishing.Name = "NeedFinishing"
        Me.NeedFinishing.ReadOnly = True
        Me.NeedFinishing.Width = 50
        '
        'TotalRequiredFinishing
        '
        Me.TotalRequiredFinishing.HeaderText = "Req(T)"
        Me.TotalRequiredFinishing.Name = "TotalRequiredFinishing"
        Me.TotalRequiredFinishing.Width = 50
        '
        'ProductionRequiredFinishing
        '
        Me.ProductionRequiredFinishing.HeaderText = "Req(P)"
        Me.ProductionRequiredFinishing.Name = "ProductionRequiredFinishing"
        Me.ProductionRequiredFinishing.Width = 50
        '
        'ScheduleRequiredFinishing
        '
        Me.ScheduleRequiredFinishing.HeaderText = "Req(S)"
        Me.ScheduleRequiredFinishing.Name = "ScheduleRequiredFinishing"
        Me.ScheduleRequiredFinishing.Width = 50
        '
        'DataGridViewSwing
        '
        Me.DataGridViewSwing.AllowDrop = True
        Me.DataGridViewSwing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSwing.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSwing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewSwing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSwing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNSwing, Me.ItemNameSwing, Me.OrderSwing, Me.ProductionSwing, Me.ScheduleSwing, Me.StockSwing, Me.NeedSwing, Me.TotalRequiredSwing, Me.ProductionRequiredSwing, Me.ScheduleRequiredSwing})
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewSwing.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewSwing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewSwing.Location = New System.Drawing.Point(448, 243)
        Me.DataGridViewSwing.MultiSelect = False
        Me.DataGridViewSwing.Name = "DataGridViewSwing"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSwing.RowHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewSwing.RowHeadersWidth = 20
        Me.DataGridViewSwing.Size = New System.Drawing.Size(398, 178)
        Me.DataGridViewSwing.TabIndex = 1050
        '
        'SNSwing
        '
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SNSwing.DefaultCellStyle = DataGridViewCellStyle58
        Me.SNSwing.HeaderText = "SN"
        Me.SNSwing.MinimumWidth = 6
        Me.SNSwing.Name = "SNSwing"
        Me.SNSwing.ReadOnly = True
        Me.SNSwing.Width = 30
        '
        'ItemNameSwing
        '
        Me.ItemNameSwing.HeaderText = "Sewing Item Name"
        Me.ItemNameSwing.MinimumWidth = 6
        Me.ItemNameSwing.Name = "ItemNameSwing"
        Me.ItemNameSwing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemNameSwing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ItemNameSwing.Width = 130
        '
        'OrderSwing
        '
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSwing.DefaultCellStyle = DataGridViewCellStyle59
        Me.OrderSwing.HeaderText = "Order"
        Me.OrderSwing.Name = "OrderSwing"
        Me.OrderSwing.Visible = False
        Me.OrderSwing.Width = 60
        '
        'ProductionSwing
        '
        Me.ProductionSwing.HeaderText = "Prod"
        Me.ProductionSwing.Name = "ProductionSwing"
        Me.ProductionSwing.Visible = False
        '
        'ScheduleSwing
        '
        Me.ScheduleSwing.HeaderText = "Sch"
        Me.ScheduleSwing.Name = "ScheduleSwing"
        Me.ScheduleSwing.Visible = False
        Me.ScheduleSwing.Width = 60
        '
        'StockSwing
        '
        Me.StockSwing.HeaderText = "Stock"
        Me.StockSwing.Name = "StockSwing"
        Me.StockSwing.Width = 50
        '
        'NeedSwing
        '
        Me.NeedSwing.HeaderText = "Need"
        Me.NeedSwing.Name = "NeedSwing"
        Me.NeedSwing.ReadOnly = True
        Me.NeedSwing.Width = 50
        '
        'TotalRequiredSwing
        '
        Me.TotalRequiredSwing.HeaderText = "Req(T)"
        Me.TotalRequiredSwing.Name = "TotalRequiredSwing"
        Me.TotalRequiredSwing.Width = 50
        '
        'ProductionRequiredSwing
        '
        Me.ProductionRequiredSwing.HeaderText = "Req(P)"
        Me.ProductionRequiredSwing.Name = "ProductionRequiredSwing"
        Me.ProductionRequiredSwing.Width = 50
        '
        'ScheduleRequiredSwing
        '
        Me.ScheduleRequiredSwing.HeaderText = "Req(S)"
        Me.ScheduleRequiredSwing.Name = "ScheduleRequiredSwing"
        Me.ScheduleRequiredSwing.Width = 50
        '
        'DataGridViewCutting
        '
        Me.DataGridViewCutting.AllowDrop = True
        Me.DataGridViewCutting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCutting.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCutting.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewCutting.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCutting.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNCutting, Me.ItemNameCutting, Me.OrderCutting, Me.ProductionCutting, Me.ScheduleCutting, Me.StockCutting, Me.NeedCutting, Me.TotalRequiredCutting, Me.ProductionRequiredCutting, Me.ScheduleRequiredCutting})
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCutting.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewCutting.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewCutting.Location = New System.Drawing.Point(2, 243)
        Me.DataGridViewCutting.MultiSelect = False
        Me.DataGridViewCutting.Name = "DataGridViewCutting"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCutting.RowHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewCutting.RowHeadersWidth = 20
        Me.DataGridViewCutting.Size = New System.Drawing.Size(447, 178)
        Me.DataGridViewCutting.TabIndex = 1049
        '
        'SNCutting
        '
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SNCutting.DefaultCellStyle = DataGridViewCellStyle63
        Me.SNCutting.HeaderText = "SN"
        Me.SNCutting.MinimumWidth = 6
        Me.SNCutting.Name = "SNCutting"
        Me.SNCutting.ReadOnly = True
        Me.SNCutting.Width = 30
        '
        'ItemNameCutting
        '
        Me.ItemNameCutting.HeaderText = "Cutting Item Name"
        Me.ItemNameCutting.MinimumWidth = 6
        Me.ItemNameCutting.Name = "ItemNameCutting"
        Me.ItemNameCutting.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemNameCutting.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ItemNameCutting.Width = 180
        '
        'OrderCutting
        '
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderCutting.DefaultCellStyle = DataGridViewCellStyle64
        Me.OrderCutting.HeaderText = "Order"
        Me.OrderCutting.Name = "OrderCutting"
        Me.OrderCutting.Visible = False
        Me.OrderCutting.Width = 60
        '
        'ProductionCutting
        '
        Me.ProductionCutting.HeaderText = "Prod"
        Me.ProductionCutting.Name = "ProductionCutting"
        Me.ProductionCutting.Visible = False
        '
        'ScheduleCutting
        '
        Me.ScheduleCutting.HeaderText = "Sch"
        Me.ScheduleCutting.Name = "ScheduleCutting"
        Me.ScheduleCutting.Visible = False
        Me.ScheduleCutting.Width = 60
        '
        'StockCutting
        '
        Me.StockCutting.HeaderText = "Stock"
        Me.StockCutting.Name = "StockCutting"
        Me.StockCutting.Width = 50
        '
        'NeedCutting
        '
        Me.NeedCutting.HeaderText = "Need"
        Me.NeedCutting.Name = "NeedCutting"
        Me.NeedCutting.ReadOnly = True
        Me.NeedCutting.Width = 50
        '
        'TotalRequiredCutting
        '
        Me.TotalRequiredCutting.HeaderText = "Req(T)"
        Me.TotalRequiredCutting.Name = "TotalRequiredCutting"
        Me.TotalRequiredCutting.Width = 50
        '
        'ProductionRequiredCutting
        '
        Me.ProductionRequiredCutting.HeaderText = "Req(P)"
        Me.ProductionRequiredCutting.Name = "ProductionRequiredCutting"
        Me.ProductionRequiredCutting.Width = 50
        '
        'ScheduleRequiredCutting
        '
        Me.ScheduleRequiredCutting.HeaderText = "Req(S)"
        Me.ScheduleRequiredCutting.Name = "ScheduleRequiredCutting"
        Me.ScheduleRequiredCutting.Width = 50
        '
        'LabelStyleNo
        '
        Me.LabelStyleNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelStyleNo.AutoSize = True
        Me.LabelStyleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStyleNo.ForeColor = System.Drawing.Color.Navy
        Me.LabelStyleNo.Location = New System.Drawing.Point(5, 221)
        Me.LabelStyleNo.Name = "LabelStyleNo"
        Me.LabelStyleNo.Size = New System.Drawing.Size(55, 13)
        Me.LabelStyleNo.TabIndex = 1058
        Me.LabelStyleNo.Text = "Style No"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(247, 221)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 1057
        Me.Label4.Text = "Total:"
        '
        'TextBoxTotalNetWeight
        '
        Me.TextBoxTotalNetWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalNetWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalNetWeight.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxTotalNetWeight.Location = New System.Drawing.Point(898, 216)
        Me.TextBoxTotalNetWeight.Name = "TextBoxTotalNetWeight"
        Me.TextBoxTotalNetWeight.ReadOnly = True
        Me.TextBoxTotalNetWeight.Size = New System.Drawing.Size(69, 23)
        Me.TextBoxTotalNetWeight.TabIndex = 1056
        Me.TextBoxTotalNetWeight.Text = "0"
        Me.TextBoxTotalNetWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalGrossWeight
        '
        Me.TextBoxTotalGrossWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalGrossWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalGrossWeight.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxTotalGrossWeight.Location = New System.Drawing.Point(810, 216)
        Me.TextBoxTotalGrossWeight.Name = "TextBoxTotalGrossWeight"
        Me.TextBoxTotalGrossWeight.ReadOnly = True
        Me.TextBoxTotalGrossWeight.Size = New System.Drawing.Size(82, 23)
        Me.TextBoxTotalGrossWeight.TabIndex = 1055
        Me.TextBoxTotalGrossWeight.Text = "0"
        Me.TextBoxTotalGrossWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalCBM
        '
        Me.TextBoxTotalCBM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalCBM.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxTotalCBM.Location = New System.Drawing.Point(736, 216)
        Me.TextBoxTotalCBM.Name = "TextBoxTotalCBM"
        Me.TextBoxTotalCBM.ReadOnly = True
        Me.TextBoxTotalCBM.Size = New System.Drawing.Size(68, 23)
        Me.TextBoxTotalCBM.TabIndex = 1054
        Me.TextBoxTotalCBM.Text = "0"
        Me.TextBoxTotalCBM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalCTN
        '
        Me.TextBoxTotalCTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalCTN.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxTotalCTN.Location = New System.Drawing.Point(605, 216)
        Me.TextBoxTotalCTN.Name = "TextBoxTotalCTN"
        Me.TextBoxTotalCTN.ReadOnly = True
        Me.TextBoxTotalCTN.Size = New System.Drawing.Size(59, 23)
        Me.TextBoxTotalCTN.TabIndex = 1053
        Me.TextBoxTotalCTN.Text = "0"
        Me.TextBoxTotalCTN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalQTY
        '
        Me.TextBoxTotalQTY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalQTY.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxTotalQTY.Location = New System.Drawing.Point(302, 216)
        Me.TextBoxTotalQTY.Name = "TextBoxTotalQTY"
        Me.TextBoxTotalQTY.ReadOnly = True
        Me.TextBoxTotalQTY.Size = New System.Drawing.Size(95, 23)
        Me.TextBoxTotalQTY.TabIndex = 1052
        Me.TextBoxTotalQTY.Text = "0"
        Me.TextBoxTotalQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxStyleNo
        '
        Me.ComboBoxStyleNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStyleNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStyleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxStyleNo.FormattingEnabled = True
        Me.ComboBoxStyleNo.Location = New System.Drawing.Point(69, 139)
        Me.ComboBoxStyleNo.Name = "ComboBoxStyleNo"
        Me.ComboBoxStyleNo.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxStyleNo.Sorted = True
        Me.ComboBoxStyleNo.TabIndex = 1059
        Me.ComboBoxStyleNo.Visible = False
        '
        'TextBoxProductCode
        '
        Me.TextBoxProductCode.AcceptsReturn = True
        Me.TextBoxProductCode.BackColor = System.Drawing.Color.White
        Me.TextBoxProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProductCode.Enabled = False
        Me.TextBoxProductCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProductCode.Location = New System.Drawing.Point(274, 67)
        Me.TextBoxProductCode.MaxLength = 100
        Me.TextBoxProductCode.Name = "TextBoxProductCode"
        Me.TextBoxProductCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxProductCode.Size = New System.Drawing.Size(79, 20)
        Me.TextBoxProductCode.TabIndex = 1062
        Me.TextBoxProductCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(3, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 1061
        Me.Label13.Text = "Product:"
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(60, 67)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(208, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 1060
        '
        'LabelBuyerProposedDeliveryDate
        '
        Me.LabelBuyerProposedDeliveryDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelBuyerProposedDeliveryDate.AutoSize = True
        Me.LabelBuyerProposedDeliveryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBuyerProposedDeliveryDate.ForeColor = System.Drawing.Color.Navy
        Me.LabelBuyerProposedDeliveryDate.Location = New System.Drawing.Point(129, 221)
        Me.LabelBuyerProposedDeliveryDate.Name = "LabelBuyerProposedDeliveryDate"
        Me.LabelBuyerProposedDeliveryDate.Size = New System.Drawing.Size(34, 13)
        Me.LabelBuyerProposedDeliveryDate.TabIndex = 1063
        Me.LabelBuyerProposedDeliveryDate.Text = "Date"
        '
        'SN
        '
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle65
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'PlanNo
        '
        Me.PlanNo.HeaderText = "PlanNo"
        Me.PlanNo.Name = "PlanNo"
        '
        'BuyerName
        '
        Me.BuyerName.HeaderText = "Buyer Name"
        Me.BuyerName.Name = "BuyerName"
        Me.BuyerName.Width = 150
        '
        'OrderNumber
        '
        Me.OrderNumber.HeaderText = "Sales Order No"
        Me.OrderNumber.Name = "OrderNumber"
        '
        'RefPO
        '
        Me.RefPO.HeaderText = "RefPO"
        Me.RefPO.Name = "RefPO"
        '
        'StyleNo
        '
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StyleNo.DefaultCellStyle = DataGridViewCellStyle66
        Me.StyleNo.HeaderText = "Style No"
        Me.StyleNo.MinimumWidth = 6
        Me.StyleNo.Name = "StyleNo"
        Me.StyleNo.Width = 80
        '
        'Qty
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle67.NullValue = Nothing
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle67
        Me.Qty.HeaderText = "ORDER QTY"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 80
        '
        'FinishedGoodStock
        '
        Me.FinishedGoodStock.HeaderText = "STOCK "
        Me.FinishedGoodStock.Name = "FinishedGoodStock"
        Me.FinishedGoodStock.Visible = False
        Me.FinishedGoodStock.Width = 80
        '
        'BuyerProposedDeliveryDate
        '
        DataGridViewCellStyle68.Format = "dd/MM/yyyy"
        Me.BuyerProposedDeliveryDate.DefaultCellStyle = DataGridViewCellStyle68
        Me.BuyerProposedDeliveryDate.HeaderText = "Buyer Proposed Delivery Date"
        Me.BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        Me.BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.BuyerProposedDeliveryDate.Width = 120
        '
        'ShipmentDate
        '
        DataGridViewCellStyle69.Format = "dd/MM/yyyy"
        DataGridViewCellStyle69.NullValue = Nothing
        Me.ShipmentDate.DefaultCellStyle = DataGridViewCellStyle69
        Me.ShipmentDate.HeaderText = "Shipment Date"
        Me.ShipmentDate.Name = "ShipmentDate"
        '
        'PreviousShipmentQty
        '
        Me.PreviousShipmentQty.HeaderText = "Previous Shipment"
        Me.PreviousShipmentQty.Name = "PreviousShipmentQty"
        Me.PreviousShipmentQty.ReadOnly = True
        '
        'ShipmentQty
        '
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShipmentQty.DefaultCellStyle = DataGridViewCellStyle70
        Me.ShipmentQty.HeaderText = "Shipment Qty"
        Me.ShipmentQty.Name = "ShipmentQty"
        '
        'ShipmentBalance
        '
        Me.ShipmentBalance.HeaderText = "Shipment Balance"
        Me.ShipmentBalance.Name = "ShipmentBalance"
        Me.ShipmentBalance.ReadOnly = True
        '
        'ProductionQuantity
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductionQuantity.DefaultCellStyle = DataGridViewCellStyle71
        Me.ProductionQuantity.HeaderText = "PRODUCTION QTY"
        Me.ProductionQuantity.Name = "ProductionQuantity"
        Me.ProductionQuantity.Width = 90
        '
        'ProductionQuantityPrevious
        '
        Me.ProductionQuantityPrevious.HeaderText = "PREVIOUS PRODUCTION QTY"
        Me.ProductionQuantityPrevious.Name = "ProductionQuantityPrevious"
        '
        'ProductionQuantityOutstanding
        '
        Me.ProductionQuantityOutstanding.HeaderText = "OUTSTANDING QTY"
        Me.ProductionQuantityOutstanding.Name = "ProductionQuantityOutstanding"
        '
        'ScheduleQty
        '
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ScheduleQty.DefaultCellStyle = DataGridViewCellStyle72
        Me.ScheduleQty.HeaderText = "SCHEDULE QTY"
        Me.ScheduleQty.Name = "ScheduleQty"
        Me.ScheduleQty.Width = 80
        '
        'ProductionStartDate
        '
        DataGridViewCellStyle73.Format = "dd/MM/yyyy"
        Me.ProductionStartDate.DefaultCellStyle = DataGridViewCellStyle73
        Me.ProductionStartDate.HeaderText = "PRODUCTION START DATE"
        Me.ProductionStartDate.Name = "ProductionStartDate"
        Me.ProductionStartDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProductionStartDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ProductionEndDate
        '
        DataGridViewCellStyle74.Format = "dd/MM/yyyy"
        Me.ProductionEndDate.DefaultCellStyle = DataGridViewCellStyle74
        Me.ProductionEndDate.HeaderText = "PRODUCTION END DATE"
        Me.ProductionEndDate.Name = "ProductionEndDate"
        Me.ProductionEndDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProductionEndDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'CTN_DOZ
        '
        Me.CTN_DOZ.HeaderText = "CTN/DOZ"
        Me.CTN_DOZ.Name = "CTN_DOZ"
        '
        'CTN
        '
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CTN.DefaultCellStyle = DataGridViewCellStyle75
        Me.CTN.HeaderText = "CTN"
        Me.CTN.Name = "CTN"
        Me.CTN.Width = 60
        '
        'PONo
        '
        Me.PONo.HeaderText = "PO No"
        Me.PONo.Name = "PONo"
        Me.PONo.Width = 80
        '
        'dgvProductCode
        '
        Me.dgvProductCode.HeaderText = "Product Code"
        Me.dgvProductCode.Name = "dgvProductCode"
        Me.dgvProductCode.ReadOnly = True
        Me.dgvProductCode.Visible = False
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Product Name"
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.ReadOnly = True
        Me.dgvProductName.Visible = False
        Me.dgvProductName.Width = 150
        '
        'FileNo
        '
        Me.FileNo.HeaderText = "File No"
        Me.FileNo.Name = "FileNo"
        '
        'CBM
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle76.NullValue = Nothing
        Me.CBM.DefaultCellStyle = DataGridViewCellStyle76
        Me.CBM.HeaderText = "CBM"
        Me.CBM.MinimumWidth = 6
        Me.CBM.Name = "CBM"
        Me.CBM.Width = 60
        '
        'GrossWeight
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrossWeight.DefaultCellStyle = DataGridViewCellStyle77
        Me.GrossWeight.HeaderText = "G. Weight"
        Me.GrossWeight.MinimumWidth = 6
        Me.GrossWeight.Name = "GrossWeight"
        Me.GrossWeight.Width = 80
        '
        'NetWeight
        '
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NetWeight.DefaultCellStyle = DataGridViewCellStyle78
        Me.NetWeight.HeaderText = "N. Weight"
        Me.NetWeight.MinimumWidth = 6
        Me.NetWeight.Name = "NetWeight"
        Me.NetWeight.Width = 80
        '
        'PackingLength
        '
        Me.PackingLength.HeaderText = "P. Length"
        Me.PackingLength.MinimumWidth = 6
        Me.PackingLength.Name = "PackingLength"
        Me.PackingLength.Width = 80
        '
        'PackingHeight
        '
        Me.PackingHeight.HeaderText = "P. Hight"
        Me.PackingHeight.MinimumWidth = 6
        Me.PackingHeight.Name = "PackingHeight"
        Me.PackingHeight.Width = 80
        '
        'PackingWidth
        '
        Me.PackingWidth.HeaderText = "P. Width"
        Me.PackingWidth.MinimumWidth = 6
        Me.PackingWidth.Name = "PackingWidth"
        Me.PackingWidth.Width = 80
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'RefNo
        '
        Me.RefNo.HeaderText = "Ref. No."
        Me.RefNo.MinimumWidth = 6
        Me.RefNo.Name = "RefNo"
        Me.RefNo.Width = 80
        '
        'FactoryProposedDeliveryDate
        '
        DataGridViewCellStyle79.Format = "dd/MM/yyyy"
        Me.FactoryProposedDeliveryDate.DefaultCellStyle = DataGridViewCellStyle79
        Me.FactoryProposedDeliveryDate.HeaderText = "Factory Proposed Delivery Date"
        Me.FactoryProposedDeliveryDate.Name = "FactoryProposedDeliveryDate"
        Me.FactoryProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FactoryProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FactoryProposedDeliveryDate.Width = 120
        '
        'Stock
        '
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        Me.Stock.Width = 80
        '
        'UnitPrice
        '
        Me.UnitPrice.HeaderText = "Price"
        Me.UnitPrice.Name = "UnitPrice"
        '
        'TotalPrice
        '
        Me.TotalPrice.HeaderText = "Total"
        Me.TotalPrice.Name = "TotalPrice"
        '
        'CuttingItems
        '
        Me.CuttingItems.HeaderText = "CuttingItems"
        Me.CuttingItems.Name = "CuttingItems"
        '
        'SwingItems
        '
        Me.SwingItems.HeaderText = "SwingItems"
        Me.SwingItems.Name = "SwingItems"
        '
        'FinishingItems
        '
        Me.FinishingItems.HeaderText = "FinishingItems"
        Me.FinishingItems.Name = "FinishingItems"
        '
        'scm_PlanProductionSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1212, 622)
        Me.Controls.Add(Me.LabelBuyerProposedDeliveryDate)
        Me.Controls.Add(Me.TextBoxProductCode)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.ComboBoxStyleNo)
        Me.Controls.Add(Me.LabelStyleNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxTotalNetWeight)
        Me.Controls.Add(Me.TextBoxTotalGrossWeight)
        Me.Controls.Add(Me.TextBoxTotalCBM)
        Me.Controls.Add(Me.TextBoxTotalCTN)
        Me.Controls.Add(Me.TextBoxTotalQTY)
        Me.Controls.Add(Me.DataGridViewFinishing)
        Me.Controls.Add(Me.DataGridViewSwing)
        Me.Controls.Add(Me.DataGridViewCutting)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DataGridViewCuttingSummary)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridViewSwingSummary)
        Me.Controls.Add(Me.DataGridViewFinishingSummary)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "scm_PlanProductionSchedule"
        Me.Text = "scm_PlanProductionSchedule"
        CType(Me.DataGridViewCuttingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewSwingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewFinishingSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridViewFinishing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewSwing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCutting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
