' Takes each change to the response text box and passes the full text to one parser per analyzer.
' The parser is chosen from the registered machine name and the transport controls: the serial or
' TCP/IP radio buttons, the HL7 check box, and, for Pentra, LISDataFormat. SendSysmexOrder builds
' one framed record of an order reply, as chosen by its argument, and writes it to the Sysmex
' serial port. It fills the order record from a stored-procedure query keyed on the track number
' taken from OrderQuery. The remaining members stop the program when the form is shown if the
' import check fails, keep the sleep time from its text box, and map Urised colour and turbidity
' codes to words.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports System.text
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.FileIO
Imports HL7Messaging

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to the text box, whether the text was typed or set by code, and always
    ''' hands over the whole current text. Each test is a separate If, not ElseIf, so every branch
    ''' whose condition holds runs in turn. One change can reach more than one parser when a machine
    ''' has branches that overlap, as ALINITY does below.
    ''' </summary>
    Private Sub TextBoxResponseMessage_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxResponseMessage.TextChanged
        'Machine List of Special Character:
        'Abbott-Architect: SI? 
        'Biomerieux-Vidas: id_data NULL SOH PatSsId NULL ~ Cob ~ SharedTestQue NULL ,, OK
        'Sysmex-CA500: OF\r\n, else visit website, ok
        'Nihon Kohden  A_Line data: x1B, OK  
        'Nihon Kohden  Qline data: OF\r\n, OF\r\n, else visit website
    
        'Siemens Dimension - Serial Port - 4800/Even/7/1/True
        'Immulite 2000 - Serial Port - 9600,8,None,One,True
        'Immulite 2000 XPi - Serial Port - 4800,7,Even,One,True
        'Chemistry Analyzer Machine, Abbott Architect, Analyzer Interface Protocol - 9600,7,Even,One,False
        'Blood Analyzer Sysmex CA500 - Serial Port  9600 8 F1 R1 FusionLink
        'Blood Analyzer Premier Sigma Analyzer - RS-232 - 9600 8 N 1 ASTM 1381
        'VITEK/ACCESS 2 - Serial Port - F1 R1
        'Sysmex CA 2500
        'N.H.Kohden Q1000/A5000 - Serial Port
        'Siemens Dimension Dade Behring
        'ARCHITECT

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "SIEMENS DIMENSION" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataSiemensDimension(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "IMMULITE 2000" And RadioButtonSerial.Checked = True Then
            ' This is the only branch that trims the text before passing it on, so leading and
            ' trailing whitespace and line breaks never reach the Immulite parser.
            AnalyzeBufferDataImmulite2000(TextBoxResponseMessage.Text.Trim)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ARCHITECT" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataArchitect(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Premier" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataPremier(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ACCESS 2" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataAccess2(TextBoxResponseMessage.Text)
        End If

        'FUS-URINE instrument by Mindray
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "FUS-URINE" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataFUS2000Urine(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "VITALAB" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataVITALAB(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Cell Dyn Rubi" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataCellDynRuby(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "SIEMENS ADVIA" And RadioButtonSerial.Checked = True Then
            ' SIEMENS ADVIA goes to a handler named for TCP/IP, but the branch is taken only when
            ' the serial radio button is checked.
            Handle_TCPIP_ASTM_Advia_Data(TextBoxResponseMessage.Text)
        End If

        ' VITROS needs TCP/IP selected and HL7 unchecked; with HL7 checked no branch here handles
        ' VITROS text.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "VITROS" And RadioButtonTCPIP.Checked = True And CheckBoxHL7.Checked = False Then
            Handle_TCPIP_ASTM_VITROS_Data(TextBoxResponseMessage.Text)
        End If

        ' LIAISON XL is split by transport: TCP/IP with HL7 unchecked goes to the ASTM handler,
        ' and serial goes to the buffer parser on the next test.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "LIAISON XL" And RadioButtonTCPIP.Checked = True And CheckBoxHL7.Checked = False Then
            Handle_TCPIP_ASTM_LIAISONXL_Data(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "LIAISON XL" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataLIAISONXL(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "INDIKO" And RadioButtonTCPIP.Checked = True And CheckBoxHL7.Checked = False Then
            Handle_TCPIP_ASTM_INDIKO_Data(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "MACCURA" And RadioButtonTCPIP.Checked = True And CheckBoxHL7.Checked = False Then
            Handle_TCPIP_ASTM_MACCURA_Data(TextBoxResponseMessage.Text)
        End If

        ' The TCP/IP branch for ALINITY does not test the HL7 box. With TCP/IP selected and HL7
        ' checked, this handler and the HL7 handler below both run for the same text.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ALINITY" And RadioButtonTCPIP.Checked = True Then
            Handle_TCPIP_ASTM_ALINITY_Data(TextBoxResponseMessage.Text)
        End If
        ' Selected only by the HL7 box, whichever transport radio button is checked.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ALINITY" And CheckBoxHL7.Checked = True Then
            HandleHL7Data_Alinity(TextBoxResponseMessage.Text)
        End If

        ' CobasPro and URIT US-500 go to HL7 handlers on TCP/IP alone; the HL7 check box is not
        ' consulted.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "CobasPro" And RadioButtonTCPIP.Checked = True Then
            HandleHL7Data_CobasPro(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URIT US-500" And RadioButtonTCPIP.Checked = True Then
            HandleHL7Data_URITUS500(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "STARRSED_RS" And RadioButtonTCPIP.Checked = True Then
            Handle_TCPIP_ASTM_STARRSEDRS_Data(TextBoxResponseMessage.Text)
        End If

        ' ELITE, AUTOLUMO, Erba CBC, MAGLUMI, diarad and the Urised, FUS, DELFIA, Cobas, Helena,
        ' MYTHIC, CUBE30TOUCH, STA Comact and VITEK branches test no transport control, so they
        ' run under either radio button.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ELITE" Then '''Both Serial and TCPIP
            HandleEliteMachineSerialData(TextBoxResponseMessage.Text)
        End If

        'SYSMEX TCPIP
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Sysmex" And RadioButtonTCPIP.Checked = True Then
            Handle_TCPIP_ASTM_Sysmex_Data(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Sysmex" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataSysmex(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Selectra" And RadioButtonTCPIP.Checked = True Then
            Handle_TCPIP_ASTM_Selectra_Data(TextBoxResponseMessage.Text)
        End If

        'Biorad D10 - Serial Port - 9600,8,None,One,True   tested and working ok
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Biorad D10" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataBioradD10(TextBoxResponseMessage.Text)
        End If

        '  Biorad Variant - Serial Port - 9600,8,None,One,True   tested and working ok
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Biorad Variant" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataBioradvariant(TextBoxResponseMessage.Text)
        End If
        'Celltac Chemi
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Celltac Chemi" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataCelltacChemi(TextBoxResponseMessage.Text)
        End If

        'VIDAS
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "VIDAS" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataVIDAS(TextBoxResponseMessage.Text)
        End If

        'Adams A1C HA
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ADAMS A1c HA" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataADAMSA1cHA(TextBoxResponseMessage.Text)
        End If

        '  Chemray - Serial Port - 9600,8,None,One,True   tested and working ok
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Chemray" And RadioButtonSerial.Checked = True Then
            HandleHL7Data_Chemray(TextBoxResponseMessage.Text)
        End If

        'Hemaray
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Hemaray" And RadioButtonSerial.Checked = True Then
            HandleHL7Data_Hemaray(TextBoxResponseMessage.Text)
        End If

        ' MINDRAY is chosen by the HL7 box alone, ignoring the transport radio buttons, so exactly
        ' one of these two handlers runs for a MINDRAY name.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "MINDRAY" And CheckBoxHL7.Checked = False Then
            Handle_TCPIP_ASTM_Mindray_Data(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "MINDRAY" And CheckBoxHL7.Checked = True Then
            HandleHL7Data_MINDRAY(TextBoxResponseMessage.Text)
        End If

        ' SCIKEY has only an HL7 branch; with the box unchecked its text is not handled here.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "SCIKEY" And CheckBoxHL7.Checked = True Then
            HandleHL7Data_SCIKEY(TextBoxResponseMessage.Text)
        End If

        'Autolumo
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "AUTOLUMO" Then '''Both Serial and TCPIP
            HandleHL7Data_Autolumo(TextBoxResponseMessage.Text)
        End If

        ' Erba CBC
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Erba CBC" Then '''Both Serial and TCPIP
            HandleHL7Data_Erba_CBC(TextBoxResponseMessage.Text)
        End If

        '  Maglumi TCPIP
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "MAGLUMI" Then '''Currently Only TCPIP
            Handle_TCPIP_ASTM_Maglumi_Data(TextBoxResponseMessage.Text)
        End If
        'diarad
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "diarad" Then '''Both Serial and TCPIP
            HandleHL7Data_Diarad(TextBoxResponseMessage.Text)
        End If

        ' Pentra is split by LISDataFormat: exactly "ABX" goes to the ABX parser on the next test,
        ' and any other value, an empty one included, goes here.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Pentra" And LISDataFormat <> "ABX" Then
            AnalyzeBufferDataPentra(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Pentra" And LISDataFormat = "ABX" Then
            AnalyzeBufferDataPentraABX(TextBoxResponseMessage.Text)
        End If

        ' Two registered names share the same Urised parser.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED" Or ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED (ul)" Then
            AnalyzeBufferDataURISED(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED Mini" Then
            AnalyzeBufferDataURISEDMini(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "FUS-2000" Then
            HandleFUS2000HL7SerialData(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "FUS-1000" Then
            HandleHL7Data_FUS1000(TextBoxResponseMessage.Text)
        End If

        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "DELFIA" Then
            AnalyzeBufferDataDELFIA(TextBoxResponseMessage.Text)
        End If

        ' Erba is split on the serial button alone: anything other than serial goes to the TCP/IP
        ' ASTM handler, including the case where neither button is checked.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Erba" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataErba(TextBoxResponseMessage.Text)
        End If
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Erba" And RadioButtonSerial.Checked = False Then
            Handle_TCPIP_ASTM_Erba_Data(TextBoxResponseMessage.Text)
        End If
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Cobas" Then
            AnalyzeBufferDataCobas(TextBoxResponseMessage.Text)
        End If
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Helena" Then
            AnalyzeBufferDataHelena(TextBoxResponseMessage.Text)
        End If
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "MYTHIC" Then
            AnalyzeBufferDataMYTHIC(TextBoxResponseMessage.Text)
        End If

        ' Laura XL runs neither parser if neither transport button is checked.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Laura XL" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataLauraXL(TextBoxResponseMessage.Text)
        End If
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Laura XL" And RadioButtonTCPIP.Checked = True Then
            Handle_TCPIP_ASTM_LauraXL_Data(TextBoxResponseMessage.Text)
        End If
        ' 'CUBE 30 TOUCH - Serial Port - 9600,N/A,One,Seven,True   tested and working ok
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "CUBE30TOUCH" Then
            AnalyzeBufferDataCube30Touch(TextBoxResponseMessage.Text)
        End If

        '  Indiko - Serial Port - 9600,8,None,One,True   tested and working ok
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "INDIKO" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataIndiko(TextBoxResponseMessage.Text)
        End If
        'roller
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "ROLLER" And RadioButtonSerial.Checked = True Then
            AnalyzeBufferDataRoller(TextBoxResponseMessage.Text)
        End If

        '   STA Comact - Serial Port - 9600,7,Even,One  
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "STA Comact" Then
            AnalyzeBufferDataSTACompact(TextBoxResponseMessage.Text)
        End If
        '   Vitek - Serial Port - 9600,7,Even,One    
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "VITEK" Then
            AnalyzeBufferDataVitek(TextBoxResponseMessage.Text)
        End If
        '  Vision - TCPIP
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "Vision" And RadioButtonTCPIP.Checked = True Then
            HandleHL7Data_Vision(TextBoxResponseMessage.Text)
        End If

    End Sub

    ''' <summary>
    ''' Builds and sends one ASTM-style frame: STX, frame number, record text ending in CR, ETX, two
    ''' checksum characters, then CR LF. k chooses the record: 0 header, 1 patient, 2 order, and any
    ''' other value the terminator. The frame number is k + 1.
    ''' </summary>
    Private Sub SendSysmexOrder(k As Integer)
        Dim FullMessage As String = ""
        Dim Frameno As Integer = k + 1
        Dim MessageToSend As New StringBuilder
        MessageToSend.Append(Chr(2))
        ' The frame number is appended as its decimal digits, so k = 0 sends "1" and k = 3 sends
        ' "4".
        MessageToSend.Append(Frameno)
        If k = 0 Then
            FullMessage = "H|\^&|||Belnelor^^^^|||||CA-600" & vbCr
        ElseIf k = 1 Then
            ' The track number comes from the third "^" component of the third "|" field of
            ' OrderQuery, cut to 8 characters. "Q|1|S1^V1^1234567890^B" gives field
            ' "S1^V1^1234567890^B", then component "1234567890", then "12345678".
            TrackNumber = Mid(OrderQuery.Split("|")(2).Split("^")(2).Trim, 1, 8)
            ' Single quotes in the track number are doubled before it is spliced into the SQL
            ' literal. The lookup returns the name of the patient of the first registration with
            ' that track number.
            PatientName = RegisterMicrosoftVisualStudio.GetSingleData("Patient", "PatientName", "select top 1 PatientName from Patient where patientID=(select top 1 PatientID from Registration Where TrackNumber ='" & Replace(TrackNumber, "'", "''") & "')")
            FullMessage = "P|1||" & TrackNumber & "||" & PatientName & "||" & vbCr
        ElseIf k = 2 Then 'Order
            Dim HL7Sender, HL7Version As String
            HL7Sender = ""
            HL7Version = ""
            Dim TestList As String = ""

            ' The default split, used when LISBarcode8Bit is neither "1" nor "0". With
            ' "1234567890", TrackNumber is "12345678" and SampleID is the rest, "90".
            ' LISTrackNumber stays the 8-character track number.
            TrackNumber = Mid(OrderQuery.Split("|")(2).Split("^")(2).Trim, 1, 8) 'This Sysmex Machine allow only 8 characters, while in HMS we have 10 char
            LISTrackNumber = TrackNumber
            HL7Sender = Trim(OrderQuery.Split("|")(2).Split("^")(0))
            HL7Version = Trim(OrderQuery.Split("|")(2).Split("^")(1))
            SampleID = Mid(OrderQuery.Split("|")(2).Split("^")(2).Trim, 9) '20200902
            ' Mode "1" keeps 8 characters but moves the last one into SampleID. With "12345678"
            ' this gives SampleID "8" and TrackNumber equal to the first digit of the current
            ' two-digit year followed by "1234567".
            If LISBarcode8Bit = "1" Then
                SampleID = Strings.Right(TrackNumber.Trim, 1) '20200814 1 numeric new
                TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7) '20200814 1 numeric new 
            ElseIf LISBarcode8Bit = "0" Then
                TrackNumber = Mid(OrderQuery.Split("|")(2).Split("^")(2).Trim, 3, 8) '20200814 original 2 numeric
                SampleID = Mid(OrderQuery.Split("|")(2).Split("^")(2).Trim, 1, 2) '20200814 original 2 numeric
                LISTrackNumber = SampleID & TrackNumber '20200814 original 2 numeric
                HL7Sender = Trim(OrderQuery.Split("|")(2).Split("^")(0))
                HL7Version = Trim(OrderQuery.Split("|")(2).Split("^")(1))
            End If
            ' OleDb parameters are positional, so the AddWithValue calls below must stay in the
            ' same order as the "?" markers. The names given to them do not bind anything. Null
            ' values are sent as empty strings.
            RegisterMicrosoftVisualStudio.SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("@MachineName", If(RegisterMicrosoftVisualStudio.MachineName, ""))
            ' The flag is sent as the string form of CheckTestInDBResult, matching the parameter
            ' named ExcludeExistingDBTest.
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(Me.CheckTestInDBResult))
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
            ' The shared DataSet keeps this table between calls. Clearing it first stops Fill from
            ' adding this query's rows to the rows of an earlier order.
            If RegisterMicrosoftVisualStudio.ds.Tables("PatientTestList") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("PatientTestList").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "PatientTestList")
            With RegisterMicrosoftVisualStudio.ds.Tables("PatientTestList")
                ' With no tests found, the method returns before anything is written, so no order
                ' frame goes out for this request.
                If .Rows.Count < 1 Then
                    Exit Sub
                End If
                ' Patient name, birth date and sex are read from the first row only; the procedure
                ' returns them on each test row.
                PatientName = .Rows(0)("PatientName")
                PatientBirthdate = .Rows(0)("PatientBirthdate")
                PatientSex = .Rows(0)("PatientSex")
                TestList = ""
                ' Each test adds "\^^^code^^100", where "\" separates repeats. Codes "040" and
                ' "050" build "\^^^040^^100\^^^050^^100". Mid(TestList, 2) later drops the leading
                ' "\". This loop reuses k, so k no longer holds the record selector after it.
                For k = 0 To .Rows.Count - 1
                    TestList &= "\^^^" & .Rows(k)("TEST_CODE") & "^^100"
                Next
                ' The specimen field is sender^version^LISTrackNumber^B. The remaining order
                ' fields are fixed text.
                FullMessage = "O|1|" & HL7Sender & "^" & HL7Version & "^" & LISTrackNumber & "^B||" & Mid(TestList, 2) & "|R|20180207101000|||||N" & vbCr
            End With
        Else 'k=3
            FullMessage = "L|1|N" & vbCr
        End If
        MessageToSend.Append(FullMessage)
        MessageToSend.Append(Chr(3))
        ' The checksum is worked out from the frame number and the record text, CR included but
        ' ETX excluded, with a third argument of 0.
        Dim f As String = CheckSumAnalyzerMachinSerialData(Frameno, FullMessage, 0)
        ' Only the first and last characters of the returned checksum are sent, so exactly two
        ' characters are written whatever length it has.
        MessageToSend.Append(Strings.Left(f, 1))
        MessageToSend.Append(Strings.Right(f, 1))
        MessageToSend.Append(vbCr)
        MessageToSend.Append(vbLf)

        ' Opens the port on first use and leaves it open for the following frames.
        If SerialPortSysmex.IsOpen = False Then
            SerialPortSysmex.Open()
        End If
        SerialPortSysmex.Write(MessageToSend.ToString())
    End Sub

    ''' <summary>
    ''' Runs once, when the form is first displayed.
    ''' </summary>
    Private Sub PMS_DataImport_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' End stops the whole program at once, without closing forms or running further event
        ' code, whenever DataImportFail returns True.
        If DataImportFail() Then
            End
        End If

    End Sub

    Private Sub TextBoxSleepTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxSleepTime.TextChanged
        ' Val reads the leading number and ignores what follows, so "250ms" gives 250. Text with
        ' no leading number, or an empty box, gives 0.
        SleepTime = Val(TextBoxSleepTime.Text)
    End Sub

    ''' <summary>
    ''' Maps a Urised colour code "0" to "8" to its name. Any other code, including a blank or "9",
    ''' returns an empty string. No return type is declared, so the String comes back typed as
    ''' Object.
    ''' </summary>
    Private Function Urised_Color(ColorCode As String)
        Dim Color As String = ""
        If ColorCode = "0" Then
            Color = "Other"
        ElseIf ColorCode = "1" Then
            Color = "Pale yellow"
        ElseIf ColorCode = "2" Then
            Color = "Yellow"
        ElseIf ColorCode = "3" Then
            Color = "Amber"
        ElseIf ColorCode = "4" Then
            Color = "Brown"
        ElseIf ColorCode = "5" Then
            Color = "Orange"
        ElseIf ColorCode = "6" Then
            Color = "Red"
        ElseIf ColorCode = "7" Then
            Color = "Green"
        ElseIf ColorCode = "8" Then
            Color = "No Color"
        End If
        Return Color
    End Function

    ''' <summary>
    ''' Maps turbidity codes "0" to "3" to text, with "0" meaning no parameter. Any other code
    ''' returns an empty string, returned as Object since no return type is declared.
    ''' </summary>
    Private Function Urised_Turbidity(TurbidityCode As String)
        Dim Turbidity As String = ""
        If TurbidityCode = "0" Then
            Turbidity = "No parameter"
        ElseIf TurbidityCode = "1" Then
            Turbidity = "Clear"
        ElseIf TurbidityCode = "2" Then
            Turbidity = "Light turbid"
        ElseIf TurbidityCode = "3" Then
            Turbidity = "Very turbid"
        End If
        Return Turbidity
    End Function

End Class
