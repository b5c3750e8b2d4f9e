Partial Class PMS_DataImport
    Inherits System.Windows.Forms.Form


    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonImportData As System.Windows.Forms.Button
    Friend WithEvents TextBoxFile3Col7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile3Col2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3STX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile3Col10 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile3 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ButtonFile3 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFile3CRLF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFile3CheckSum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFile3STX As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxCheckSum3Format As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFile4Col7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col1 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile4Col2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4STX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFile4Col10 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile4 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents ButtonFile4 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFile4CRLF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFile4CheckSum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFile4STX As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxCheckSum4Format As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFile3Res1 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile4Res1 As System.Windows.Forms.TextBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonImportData = New System.Windows.Forms.Button()
        Me.TextBoxFile3Col7 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col5 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col9 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxFile3Col2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col4 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3STX = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col6 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col8 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile3Col10 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxFile3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ButtonFile3 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckBoxFile3CRLF = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFile3CheckSum = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFile3STX = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCheckSum3Format = New System.Windows.Forms.ComboBox()
        Me.TextBoxFile4Col7 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col5 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col9 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBoxFile4Col2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col4 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4STX = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col6 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col8 = New System.Windows.Forms.TextBox()
        Me.TextBoxFile4Col10 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxFile4 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ButtonFile4 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CheckBoxFile4CRLF = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFile4CheckSum = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFile4STX = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCheckSum4Format = New System.Windows.Forms.ComboBox()
        Me.TextBoxFile3Res1 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBoxFile4Res1 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonMicrosoftAccessFile = New System.Windows.Forms.Button()
        Me.TextBoxAccessFile = New System.Windows.Forms.TextBox()
        Me.TextBoxAccessFileUserName = New System.Windows.Forms.TextBox()
        Me.TextBoxAccessFilePassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonShowData = New System.Windows.Forms.Button()
        Me.GroupBoxAccessFile = New System.Windows.Forms.GroupBox()
        Me.GroupBoxTextFile = New System.Windows.Forms.GroupBox()
        Me.ButtonTextFile = New System.Windows.Forms.Button()
        Me.TextBoxTextFile = New System.Windows.Forms.TextBox()
        Me.RadioButtonMicrosoftAccessFile = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTextFile = New System.Windows.Forms.RadioButton()
        Me.ComboBoxAccessFileTableName = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxAccessFileSearchField = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxAccessFileSearchExt = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxTestFileMachineName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTestFileTestName = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonAbbottMachineFile = New System.Windows.Forms.Button()
        Me.TextBoxImageFile = New System.Windows.Forms.TextBox()
        Me.RadioButtonAbbottFile = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonExcelFile = New System.Windows.Forms.Button()
        Me.TextBoxExcelFile = New System.Windows.Forms.TextBox()
        Me.RadioButtonExcelFile = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxExcelSheetNo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxExcelResultColumnNo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxExcelTestColumnNo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxExcelTrackColumnNo = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxAccessPort = New System.Windows.Forms.TextBox()
        Me.TextBoxAccessIP = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxTextFilePort = New System.Windows.Forms.TextBox()
        Me.TextBoxTextFileIP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxAbbottMachinePort = New System.Windows.Forms.TextBox()
        Me.TextBoxAbbottMachineIP = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxExcelFilePort = New System.Windows.Forms.TextBox()
        Me.TextBoxExcelFileIP = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheckBoxLIS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLISMonitor = New System.Windows.Forms.CheckBox()
        Me.TextBoxResponseMessage = New System.Windows.Forms.TextBox()
        Me.GroupBoxCommunication = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButtonSerial = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTCPIP = New System.Windows.Forms.RadioButton()
        Me.ComboBoxBaudRate = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPortList = New System.Windows.Forms.ComboBox()
        Me.SerialPortArchitect = New System.IO.Ports.SerialPort()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.FieldEx1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldEx16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonImportException = New System.Windows.Forms.Button()
        Me.TextBoxTrackForTestOrder = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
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
        Me.TextBoxLISData = New System.Windows.Forms.TextBox()
        Me.ButtonSendTestOrder = New System.Windows.Forms.Button()
        Me.TextBoxLISRespond = New System.Windows.Forms.TextBox()
        Me.SerialPortELITE = New System.IO.Ports.SerialPort()
        Me.ComboBoxOrderType = New System.Windows.Forms.ComboBox()
        Me.CheckBoxCheckTestInDBResult = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.SerialPortCellDynRuby = New System.IO.Ports.SerialPort()
        Me.Label53 = New Label()
        Me.ComboBoxDataBits = New ComboBox()
        Me.Label52 = New Label()
        Me.ComboBoxStopBits = New ComboBox()
        Me.Label49 = New Label()
        Me.ComboBoxParity = New ComboBox()
        Me.ButtonENQ = New Button()
        Me.ComboBoxDepartment = New ComboBox()
        Me.ButtonBulkImport = New Button()
        Me.LabelSetupHide = New Label()
        Me.SerialPortSiemensAdvia = New System.IO.Ports.SerialPort()
        Me.CheckBoxHL7 = New System.Windows.Forms.CheckBox()
        Me.SerialPortSiemensDimension = New System.IO.Ports.SerialPort()
        Me.SerialPortImmulite2000 = New System.IO.Ports.SerialPort()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxLISPort = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ComboBoxLISIPAddress = New System.Windows.Forms.ComboBox()
        Me.Field1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialPortSysmex = New System.IO.Ports.SerialPort()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialPortBioradD10 = New System.IO.Ports.SerialPort()
        Me.SerialPortCelltacChemi = New System.IO.Ports.SerialPort()
        Me.SerialPortVIDAS = New System.IO.Ports.SerialPort()
        Me.SerialPortBioradVariant = New System.IO.Ports.SerialPort()
        Me.SerialPortMAGLUMI = New System.IO.Ports.SerialPort()
        Me.SerialPortCobas = New System.IO.Ports.SerialPort()
        Me.SerialPortPentra = New System.IO.Ports.SerialPort()
        Me.SerialPortURISED = New System.IO.Ports.SerialPort()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxSleepTime = New System.Windows.Forms.TextBox()
        Me.SerialPortDELFIA = New System.IO.Ports.SerialPort()
        Me.CheckBoxAutoImport = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPortErba = New System.IO.Ports.SerialPort()
        Me.CheckBoxDTR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRTS = New System.Windows.Forms.CheckBox()
        Me.SerialPortLauraXL = New System.IO.Ports.SerialPort()
        Me.SerialPortFUS2000 = New System.IO.Ports.SerialPort()
        Me.SerialPortCUBE30TOUCH = New System.IO.Ports.SerialPort()
        Me.CheckBoxWriteLog = New System.Windows.Forms.CheckBox()
        Me.SerialPortIndiko = New System.IO.Ports.SerialPort()
        Me.SerialPortVITALAB = New System.IO.Ports.SerialPort()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ComboBoxFormat = New System.Windows.Forms.ComboBox()
        Me.SerialPortADAMSA1cHA = New System.IO.Ports.SerialPort()
        Me.SerialPortRoller = New System.IO.Ports.SerialPort()
        Me.SerialPortFUS2000Urine = New System.IO.Ports.SerialPort()
        Me.SerialPortSTACompact = New System.IO.Ports.SerialPort()
        Me.SerialPortAccess2 = New System.IO.Ports.SerialPort()
        Me.CheckBoxImportImage = New System.Windows.Forms.CheckBox()
        Me.SerialPortMYTHIC = New System.IO.Ports.SerialPort()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBoxExcelDataRowNo = New System.Windows.Forms.ComboBox()
        Me.SerialPortPremier = New System.IO.Ports.SerialPort()
        Me.SerialPortVitek = New System.IO.Ports.SerialPort()
        Me.SerialPortHelena = New System.IO.Ports.SerialPort()
        Me.ButtonTrackTests = New System.Windows.Forms.Button()
        Me.SerialPortLIAISONXL = New System.IO.Ports.SerialPort()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxDepartment = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.ButtonImportData.Name = "ButtonImportData"
        Me.ButtonImportData.Text = "Import Data"
        Me.LayoutPanel.Controls.Add(Me.ButtonImportData)
        Me.TextBoxFile3Col7.Name = "TextBoxFile3Col7"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col7)
        Me.TextBoxFile3Col5.Name = "TextBoxFile3Col5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col5)
        Me.TextBoxFile3Col9.Name = "TextBoxFile3Col9"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col9)
        Me.TextBoxFile3Col3.Name = "TextBoxFile3Col3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col3)
        Me.TextBoxFile3Col1.Name = "TextBoxFile3Col1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col1)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.TextBoxFile3Col2.Name = "TextBoxFile3Col2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col2)
        Me.TextBoxFile3Col4.Name = "TextBoxFile3Col4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col4)
        Me.TextBoxFile3STX.Name = "TextBoxFile3STX"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3STX)
        Me.TextBoxFile3Col6.Name = "TextBoxFile3Col6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col6)
        Me.TextBoxFile3Col8.Name = "TextBoxFile3Col8"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col8)
        Me.TextBoxFile3Col10.Name = "TextBoxFile3Col10"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Col10)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxFile3.Name = "TextBoxFile3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.ButtonFile3.Name = "ButtonFile3"
        Me.ButtonFile3.Text = "File3"
        Me.LayoutPanel.Controls.Add(Me.ButtonFile3)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.CheckBoxFile3CRLF.Name = "CheckBoxFile3CRLF"
        Me.CheckBoxFile3CRLF.Text = "File3 CRLF"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile3CRLF)
        Me.CheckBoxFile3CheckSum.Name = "CheckBoxFile3CheckSum"
        Me.CheckBoxFile3CheckSum.Text = "File3 Check Sum"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile3CheckSum)
        Me.CheckBoxFile3STX.Name = "CheckBoxFile3STX"
        Me.CheckBoxFile3STX.Text = "File3 STX"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile3STX)
        Me.ComboBoxCheckSum3Format.Name = "ComboBoxCheckSum3Format"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCheckSum3Format)
        Me.TextBoxFile4Col7.Name = "TextBoxFile4Col7"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col7)
        Me.TextBoxFile4Col5.Name = "TextBoxFile4Col5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col5)
        Me.TextBoxFile4Col9.Name = "TextBoxFile4Col9"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col9)
        Me.TextBoxFile4Col3.Name = "TextBoxFile4Col3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col3)
        Me.TextBoxFile4Col1.Name = "TextBoxFile4Col1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col1)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.TextBoxFile4Col2.Name = "TextBoxFile4Col2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col2)
        Me.TextBoxFile4Col4.Name = "TextBoxFile4Col4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col4)
        Me.TextBoxFile4STX.Name = "TextBoxFile4STX"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4STX)
        Me.TextBoxFile4Col6.Name = "TextBoxFile4Col6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col6)
        Me.TextBoxFile4Col8.Name = "TextBoxFile4Col8"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col8)
        Me.TextBoxFile4Col10.Name = "TextBoxFile4Col10"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Col10)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.TextBoxFile4.Name = "TextBoxFile4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.ButtonFile4.Name = "ButtonFile4"
        Me.ButtonFile4.Text = "File4"
        Me.LayoutPanel.Controls.Add(Me.ButtonFile4)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.CheckBoxFile4CRLF.Name = "CheckBoxFile4CRLF"
        Me.CheckBoxFile4CRLF.Text = "File4 CRLF"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile4CRLF)
        Me.CheckBoxFile4CheckSum.Name = "CheckBoxFile4CheckSum"
        Me.CheckBoxFile4CheckSum.Text = "File4 Check Sum"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile4CheckSum)
        Me.CheckBoxFile4STX.Name = "CheckBoxFile4STX"
        Me.CheckBoxFile4STX.Text = "File4 STX"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFile4STX)
        Me.ComboBoxCheckSum4Format.Name = "ComboBoxCheckSum4Format"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCheckSum4Format)
        Me.TextBoxFile3Res1.Name = "TextBoxFile3Res1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile3Res1)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.TextBoxFile4Res1.Name = "TextBoxFile4Res1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFile4Res1)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTimeTo)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.ButtonMicrosoftAccessFile.Name = "ButtonMicrosoftAccessFile"
        Me.ButtonMicrosoftAccessFile.Text = "Microsoft Access File"
        Me.LayoutPanel.Controls.Add(Me.ButtonMicrosoftAccessFile)
        Me.TextBoxAccessFile.Name = "TextBoxAccessFile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessFile)
        Me.TextBoxAccessFileUserName.Name = "TextBoxAccessFileUserName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessFileUserName)
        Me.TextBoxAccessFilePassword.Name = "TextBoxAccessFilePassword"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessFilePassword)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ButtonShowData.Name = "ButtonShowData"
        Me.ButtonShowData.Text = "Show Data"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowData)
        Me.GroupBoxAccessFile.Name = "GroupBoxAccessFile"
        Me.GroupBoxAccessFile.Text = "Access File"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxAccessFile)
        Me.GroupBoxTextFile.Name = "GroupBoxTextFile"
        Me.GroupBoxTextFile.Text = "Text File"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxTextFile)
        Me.ButtonTextFile.Name = "ButtonTextFile"
        Me.ButtonTextFile.Text = "Text File"
        Me.LayoutPanel.Controls.Add(Me.ButtonTextFile)
        Me.TextBoxTextFile.Name = "TextBoxTextFile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTextFile)
        Me.RadioButtonMicrosoftAccessFile.Name = "RadioButtonMicrosoftAccessFile"
        Me.RadioButtonMicrosoftAccessFile.Text = "Microsoft Access File"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonMicrosoftAccessFile)
        Me.RadioButtonTextFile.Name = "RadioButtonTextFile"
        Me.RadioButtonTextFile.Text = "Text File"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonTextFile)
        Me.ComboBoxAccessFileTableName.Name = "ComboBoxAccessFileTableName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAccessFileTableName)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxAccessFileSearchField.Name = "TextBoxAccessFileSearchField"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessFileSearchField)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxAccessFileSearchExt.Name = "TextBoxAccessFileSearchExt"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessFileSearchExt)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.ComboBoxTestFileMachineName.Name = "ComboBoxTestFileMachineName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestFileMachineName)
        Me.ComboBoxTestFileTestName.Name = "ComboBoxTestFileTestName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestFileTestName)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.ButtonAbbottMachineFile.Name = "ButtonAbbottMachineFile"
        Me.ButtonAbbottMachineFile.Text = "Abbott Machine File"
        Me.LayoutPanel.Controls.Add(Me.ButtonAbbottMachineFile)
        Me.TextBoxImageFile.Name = "TextBoxImageFile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxImageFile)
        Me.RadioButtonAbbottFile.Name = "RadioButtonAbbottFile"
        Me.RadioButtonAbbottFile.Text = "Abbott File"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonAbbottFile)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.ButtonExcelFile.Name = "ButtonExcelFile"
        Me.ButtonExcelFile.Text = "Excel File"
        Me.LayoutPanel.Controls.Add(Me.ButtonExcelFile)
        Me.TextBoxExcelFile.Name = "TextBoxExcelFile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExcelFile)
        Me.RadioButtonExcelFile.Name = "RadioButtonExcelFile"
        Me.RadioButtonExcelFile.Text = "Excel File"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonExcelFile)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxExcelSheetNo.Name = "ComboBoxExcelSheetNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExcelSheetNo)
        Me.ComboBoxExcelResultColumnNo.Name = "ComboBoxExcelResultColumnNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExcelResultColumnNo)
        Me.ComboBoxExcelTestColumnNo.Name = "ComboBoxExcelTestColumnNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExcelTestColumnNo)
        Me.ComboBoxExcelTrackColumnNo.Name = "ComboBoxExcelTrackColumnNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExcelTrackColumnNo)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.TextBoxAccessPort.Name = "TextBoxAccessPort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessPort)
        Me.TextBoxAccessIP.Name = "TextBoxAccessIP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAccessIP)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxTextFilePort.Name = "TextBoxTextFilePort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTextFilePort)
        Me.TextBoxTextFileIP.Name = "TextBoxTextFileIP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTextFileIP)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxAbbottMachinePort.Name = "TextBoxAbbottMachinePort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAbbottMachinePort)
        Me.TextBoxAbbottMachineIP.Name = "TextBoxAbbottMachineIP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAbbottMachineIP)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.TextBoxExcelFilePort.Name = "TextBoxExcelFilePort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExcelFilePort)
        Me.TextBoxExcelFileIP.Name = "TextBoxExcelFileIP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExcelFileIP)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.CheckBoxLIS.Name = "CheckBoxLIS"
        Me.CheckBoxLIS.Text = "LIS"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLIS)
        Me.CheckBoxLISMonitor.Name = "CheckBoxLISMonitor"
        Me.CheckBoxLISMonitor.Text = "LISMonitor"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLISMonitor)
        Me.TextBoxResponseMessage.Name = "TextBoxResponseMessage"
        Me.LayoutPanel.Controls.Add(Me.TextBoxResponseMessage)
        Me.GroupBoxCommunication.Name = "GroupBoxCommunication"
        Me.GroupBoxCommunication.Text = "Communication"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxCommunication)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.RadioButtonSerial.Name = "RadioButtonSerial"
        Me.RadioButtonSerial.Text = "Serial"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonSerial)
        Me.RadioButtonTCPIP.Name = "RadioButtonTCPIP"
        Me.RadioButtonTCPIP.Text = "TCPIP"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonTCPIP)
        Me.ComboBoxBaudRate.Name = "ComboBoxBaudRate"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBaudRate)
        Me.ComboBoxPortList.Name = "ComboBoxPortList"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPortList)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.FieldEx1.Name = "FieldEx1"
        Me.FieldEx1.HeaderText = "Field Ex1"
        Me.DataGridView2.Columns.Add(Me.FieldEx1)
        Me.FieldEx2.Name = "FieldEx2"
        Me.FieldEx2.HeaderText = "Field Ex2"
        Me.DataGridView2.Columns.Add(Me.FieldEx2)
        Me.FieldEx3.Name = "FieldEx3"
        Me.FieldEx3.HeaderText = "Field Ex3"
        Me.DataGridView2.Columns.Add(Me.FieldEx3)
        Me.FieldEx4.Name = "FieldEx4"
        Me.FieldEx4.HeaderText = "Field Ex4"
        Me.DataGridView2.Columns.Add(Me.FieldEx4)
        Me.FieldEx5.Name = "FieldEx5"
        Me.FieldEx5.HeaderText = "Field Ex5"
        Me.DataGridView2.Columns.Add(Me.FieldEx5)
        Me.FieldEx6.Name = "FieldEx6"
        Me.FieldEx6.HeaderText = "Field Ex6"
        Me.DataGridView2.Columns.Add(Me.FieldEx6)
        Me.FieldEx7.Name = "FieldEx7"
        Me.FieldEx7.HeaderText = "Field Ex7"
        Me.DataGridView2.Columns.Add(Me.FieldEx7)
        Me.FieldEx8.Name = "FieldEx8"
        Me.FieldEx8.HeaderText = "Field Ex8"
        Me.DataGridView2.Columns.Add(Me.FieldEx8)
        Me.FieldEx9.Name = "FieldEx9"
        Me.FieldEx9.HeaderText = "Field Ex9"
        Me.DataGridView2.Columns.Add(Me.FieldEx9)
        Me.FieldEx10.Name = "FieldEx10"
        Me.FieldEx10.HeaderText = "Field Ex10"
        Me.DataGridView2.Columns.Add(Me.FieldEx10)
        Me.FieldEx11.Name = "FieldEx11"
        Me.FieldEx11.HeaderText = "Field Ex11"
        Me.DataGridView2.Columns.Add(Me.FieldEx11)
        Me.FieldEx12.Name = "FieldEx12"
        Me.FieldEx12.HeaderText = "Field Ex12"
        Me.DataGridView2.Columns.Add(Me.FieldEx12)
        Me.FieldEx13.Name = "FieldEx13"
        Me.FieldEx13.HeaderText = "Field Ex13"
        Me.DataGridView2.Columns.Add(Me.FieldEx13)
        Me.FieldEx14.Name = "FieldEx14"
        Me.FieldEx14.HeaderText = "Field Ex14"
        Me.DataGridView2.Columns.Add(Me.FieldEx14)
        Me.FieldEx15.Name = "FieldEx15"
        Me.FieldEx15.HeaderText = "Field Ex15"
        Me.DataGridView2.Columns.Add(Me.FieldEx15)
        Me.FieldEx16.Name = "FieldEx16"
        Me.FieldEx16.HeaderText = "Field Ex16"
        Me.DataGridView2.Columns.Add(Me.FieldEx16)
        Me.ButtonImportException.Name = "ButtonImportException"
        Me.ButtonImportException.Text = "Import Exception"
        Me.LayoutPanel.Controls.Add(Me.ButtonImportException)
        Me.TextBoxTrackForTestOrder.Name = "TextBoxTrackForTestOrder"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackForTestOrder)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Data Grid View Text Box Column29"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Data Grid View Text Box Column31"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Column32"
        Me.TextBoxLISData.Name = "TextBoxLISData"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLISData)
        Me.ButtonSendTestOrder.Name = "ButtonSendTestOrder"
        Me.ButtonSendTestOrder.Text = "Send Test Order"
        Me.LayoutPanel.Controls.Add(Me.ButtonSendTestOrder)
        Me.TextBoxLISRespond.Name = "TextBoxLISRespond"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLISRespond)
        Me.ComboBoxOrderType.Name = "ComboBoxOrderType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxOrderType)
        Me.CheckBoxCheckTestInDBResult.Name = "CheckBoxCheckTestInDBResult"
        Me.CheckBoxCheckTestInDBResult.Text = "Check Test In DBResult"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCheckTestInDBResult)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label53)
        Me.ComboBoxDataBits.Name = "ComboBoxDataBits"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDataBits)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label52)
        Me.ComboBoxStopBits.Name = "ComboBoxStopBits"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxStopBits)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.ComboBoxParity.Name = "ComboBoxParity"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxParity)
        Me.ButtonENQ.Name = "ButtonENQ"
        Me.ButtonENQ.Text = "ENQ"
        Me.LayoutPanel.Controls.Add(Me.ButtonENQ)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.ButtonBulkImport.Name = "ButtonBulkImport"
        Me.ButtonBulkImport.Text = "Bulk Import"
        Me.LayoutPanel.Controls.Add(Me.ButtonBulkImport)
        Me.LabelSetupHide.Name = "LabelSetupHide"
        Me.LabelSetupHide.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSetupHide)
        Me.CheckBoxHL7.Name = "CheckBoxHL7"
        Me.CheckBoxHL7.Text = "HL7"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHL7)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.TextBoxLISPort.Name = "TextBoxLISPort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLISPort)
        Me.Label55.Name = "Label55"
        Me.Label55.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label55)
        Me.ComboBoxLISIPAddress.Name = "ComboBoxLISIPAddress"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLISIPAddress)
        Me.Field1.Name = "Field1"
        Me.Field1.HeaderText = "Field1"
        Me.DataGridView1.Columns.Add(Me.Field1)
        Me.Field2.Name = "Field2"
        Me.Field2.HeaderText = "Field2"
        Me.DataGridView1.Columns.Add(Me.Field2)
        Me.Field3.Name = "Field3"
        Me.Field3.HeaderText = "Field3"
        Me.DataGridView1.Columns.Add(Me.Field3)
        Me.Field4.Name = "Field4"
        Me.Field4.HeaderText = "Field4"
        Me.DataGridView1.Columns.Add(Me.Field4)
        Me.Field5.Name = "Field5"
        Me.Field5.HeaderText = "Field5"
        Me.DataGridView1.Columns.Add(Me.Field5)
        Me.Field6.Name = "Field6"
        Me.Field6.HeaderText = "Field6"
        Me.DataGridView1.Columns.Add(Me.Field6)
        Me.TestTime.Name = "TestTime"
        Me.TestTime.HeaderText = "Test Time"
        Me.DataGridView1.Columns.Add(Me.TestTime)
        Me.Field7.Name = "Field7"
        Me.Field7.HeaderText = "Field7"
        Me.DataGridView1.Columns.Add(Me.Field7)
        Me.Field8.Name = "Field8"
        Me.Field8.HeaderText = "Field8"
        Me.DataGridView1.Columns.Add(Me.Field8)
        Me.Field9.Name = "Field9"
        Me.Field9.HeaderText = "Field9"
        Me.DataGridView1.Columns.Add(Me.Field9)
        Me.Field10.Name = "Field10"
        Me.Field10.HeaderText = "Field10"
        Me.DataGridView1.Columns.Add(Me.Field10)
        Me.Field11.Name = "Field11"
        Me.Field11.HeaderText = "Field11"
        Me.DataGridView1.Columns.Add(Me.Field11)
        Me.Field12.Name = "Field12"
        Me.Field12.HeaderText = "Field12"
        Me.DataGridView1.Columns.Add(Me.Field12)
        Me.Field13.Name = "Field13"
        Me.Field13.HeaderText = "Field13"
        Me.DataGridView1.Columns.Add(Me.Field13)
        Me.Field14.Name = "Field14"
        Me.Field14.HeaderText = "Field14"
        Me.DataGridView1.Columns.Add(Me.Field14)
        Me.Field15.Name = "Field15"
        Me.Field15.HeaderText = "Field15"
        Me.DataGridView1.Columns.Add(Me.Field15)
        Me.Field16.Name = "Field16"
        Me.Field16.HeaderText = "Field16"
        Me.DataGridView1.Columns.Add(Me.Field16)
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Data Grid View Text Box Column33"
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxSleepTime.Name = "TextBoxSleepTime"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSleepTime)
        Me.CheckBoxAutoImport.Name = "CheckBoxAutoImport"
        Me.CheckBoxAutoImport.Text = "Auto Import"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoImport)
        Me.CheckBoxDTR.Name = "CheckBoxDTR"
        Me.CheckBoxDTR.Text = "DTR"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDTR)
        Me.CheckBoxRTS.Name = "CheckBoxRTS"
        Me.CheckBoxRTS.Text = "RTS"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRTS)
        Me.CheckBoxWriteLog.Name = "CheckBoxWriteLog"
        Me.CheckBoxWriteLog.Text = "Write Log"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWriteLog)
        Me.Label56.Name = "Label56"
        Me.Label56.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label56)
        Me.ComboBoxFormat.Name = "ComboBoxFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFormat)
        Me.CheckBoxImportImage.Name = "CheckBoxImportImage"
        Me.CheckBoxImportImage.Text = "Import Image"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxImportImage)
        Me.Label58.Name = "Label58"
        Me.Label58.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label58)
        Me.ComboBoxExcelDataRowNo.Name = "ComboBoxExcelDataRowNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExcelDataRowNo)
        Me.ButtonTrackTests.Name = "ButtonTrackTests"
        Me.ButtonTrackTests.Text = "Track Tests"
        Me.LayoutPanel.Controls.Add(Me.ButtonTrackTests)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "4"
        Me.LayoutPanel.Controls.Add(Me.GroupBox4)
        Me.GroupBoxDepartment.Name = "GroupBoxDepartment"
        Me.GroupBoxDepartment.Text = "Department"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxDepartment)
        Me.Label54.Name = "Label54"
        Me.Label54.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label54)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_DataImport"
        Me.Text = "Data Import"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
