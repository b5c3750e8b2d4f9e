Imports System.Reflection

''' <summary>
''' The LIS console (PMS_DataImport): analyser results come in over a serial line, TCP or a file,
''' land in DataImportData and from there in the patients' pathology results (TestResult).
''' Its Shown runs the licence check, so the form is created and its handlers called, no Show.
''' </summary>
Public Class LisTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form), T)
    End Function

    Private Shared Sub Run(ByVal form As Object, ByVal method As String, ParamArray args As Object())
        form.GetType().GetMethod(method, Flags).Invoke(form, args)
    End Sub

    ''' <summary>A registered patient with a track, lab tests named as the analysers send them, and the machines' assays.</summary>
    Private Shared Function Console() As PMS_DataImport
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientSex, PatientBirthDate) values ('P1', 'Rahim Uddin', 'Male', '1990-02-03')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate) values ('26000001', 'P1', '2026-12-14')")
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, JobType, Description) values ('26000001', 'T', 'T1'), ('26000001', 'T', 'T2')")
        TestDatabase.Scalar("insert into TestSetup (TEST_CODE, TEST_NAME, TEST_TITLE, TEST_DEPARTMENTS, TEST_NAME_SEQUENCE, TestResultRoundTo) values ('T1', 'GLU', 'Glucose', 'Biochemistry', '1', 2), ('T2', 'NA', 'Sodium', 'Biochemistry', '1', 1), ('T3', 'WBC', 'White cells', 'Haematology', '1', 1)")
        TestDatabase.Scalar("insert into LISAssayList (MachineName, AssayCode, AssayName, AssayActive) values ('ARCHITECT', '101', 'GLU', 1), ('ARCHITECT', '102', 'NA', 1), ('SIEMENS DIMENSION', 'NA', 'NA', 1), ('VITROS', 'GLU', 'GLU', 1), ('LAB HL7', 'NA', 'NA', 1)")
        Dim form As New PMS_DataImport
        Run(form, "PMS_DataImport_Load", form, EventArgs.Empty)
        Part(Of TextBox)(form, "TextBoxSleepTime").Text = "20"
        Return form
    End Function

    <Fact>
    Public Sub SerialResultsOfTwoAnalysersReachThePatientsResults()
        Using prompts As New Prompts(), form As PMS_DataImport = Console(), peer As New AnalyserPeer
            ' Abbott ARCHITECT: ASTM frames, the result record names the assay in its third field.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "ARCHITECT"
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = peer.PortName
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Assert.Equal("ARCHITECT Connected...." & vbCrLf, Part(Of TextBox)(form, "TextBoxLISData").Text)
            peer.Send(Chr(5) & Chr(2) & "1H|\^&|||ARCHITECT" & vbCr & Chr(3) & "00" & vbCrLf & Chr(2) & "2P|1" & vbCr & Chr(3) & "00" & vbCrLf &
                      Chr(2) & "3O|1|0126000001||^^^GLU" & vbCr & Chr(3) & "00" & vbCrLf & Chr(2) & "4R|1|^^^GLU^0|5.6|mmol/L" & vbCr & Chr(3) & "00" & vbCrLf & Chr(4))
            Assert.Equal("5.6", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1'"))
            Assert.Equal("ARCHITECT 0126000001 26000001 GLU 5.6 T1", TestDatabase.Scalar("select DataFrom || ' ' || Field2 || ' ' || Field3 || ' ' || Field10 || ' ' || Field5 || ' ' || Field16 from DataImportData"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False

            ' Siemens Dimension: one message per STX .. ETX, fields apart by FS, answered "M" (accepted).
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "SIEMENS DIMENSION"
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = peer.PortName
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            peer.Send(Chr(2) & String.Join(Chr(28), {"R", "0", "", "0126000001", "", "", "", "", "", "", "", "NA", "140", "mmol/L", "0", ""}) & Chr(3))
            Assert.Equal("140", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T2'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TcpAstmAndHl7ResultsReachThePatientsResults()
        Using prompts As New Prompts(), form As PMS_DataImport = Console()
            Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            free.Start()
            Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
            free.Stop()
            ' ASTM over TCP: the console listens, acknowledges each block and parses the records.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "VITROS"
            Part(Of RadioButton)(form, "RadioButtonTCPIP").Checked = True
            Part(Of TextBox)(form, "TextBoxLISPort").Text = port
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Assert.Equal("127.0.0.1:" & port & ":ASTM", form.Text)
            Assert.Equal(Chr(6), AnalyserPeer.SendTcp(port, "1H|\^&" & vbCr & "2O|1|0126000001||^^^GLU" & vbCr & "3R|1|^^^GLU|4.9|mmol/L" & vbCr & "4L|1|N" & vbCr))
            Assert.Equal("4.9", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False

            ' HL7 over TCP: OBR gives the barcode, OBX the test (field 4) and its value; the answer is an ACK message.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "LAB HL7"
            Part(Of RadioButton)(form, "RadioButtonTCPIP").Checked = True
            Part(Of CheckBox)(form, "CheckBoxHL7").Checked = True
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Dim answer As String = AnalyserPeer.SendTcp(port, Chr(11) & "MSH|^~\&|LAB||||20261214101500||ORU^R01|7|P|2.3.1" & vbCr & "OBR|1||0126000001|NA" & vbCr & "OBX|1|NM||NA|138|mmol/L" & vbCr & Chr(28) & vbCr)
            Assert.StartsWith(Chr(11) & "MSH|", answer)
            Assert.Contains("MSA|AA|1", answer)
            Assert.Equal("138", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T2'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
