Imports System.Reflection

''' <summary>
''' The records of single analysers in the LIS console (PMS_DataImport): the machine's LIS is
''' started (TCP, a free port on 127.0.0.1) and its parser handed the message, as one received is.
''' </summary>
Public Class LisRecordTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form), T)
    End Function

    ''' <summary>A registered track 26000001 with lab tests GLU (T1), NA (T2), WBC (T3), and the machines.</summary>
    Private Shared Function Console(ByVal barcode8Bit As String) As PMS_DataImport
        TestDatabase.Fresh()
        TestDatabase.Scalar("update DefaultSettingPMS set LISBarcode8Bit = '" & barcode8Bit & "'")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate) values ('26000001', 'P1', '2026-12-14'), ('" & Now.ToString("yy").Substring(0, 1) & "7000001', 'P1', '2026-12-14')")
        TestDatabase.Scalar("insert into TestSetup (TEST_CODE, TEST_NAME, TEST_TITLE, TEST_DEPARTMENTS, TEST_NAME_SEQUENCE) values ('T1', 'GLU', 'Glucose', 'Biochemistry', '1'), ('T2', 'NA', 'Sodium', 'Biochemistry', '1'), ('T3', 'ESR', 'ESR', 'Haematology', '1')")
        TestDatabase.Scalar("insert into LISAssayList (MachineName, AssayCode, AssayName, AssayActive) values ('ALINITY', 'GLU', 'GLU', 1), ('CobasPro', '1001', 'GLU', 1), ('MINDRAY', 'NA', 'NA', 1), ('Laura XL', 'GLU', 'GLU', 1), ('URISED', 'NA', 'NA', 1), ('CUBE30TOUCH', 'ESR', 'ESR', 1), ('Selectra', 'GLU', 'GLU', 1)")
        TestDatabase.Scalar("insert into LISAssayList (MachineName, LISFormat, AssayActive) values ('Premier', '', 1), ('Sysmex', 'Format 1', 1), ('SCIKEY', '', 1), ('Hemaray', '', 1), ('diarad', '', 1), ('Chemray', '', 1), ('URIT US-500', '', 1), ('Vision', '', 1), ('AUTOLUMO', '', 1), ('FUS-1000', '', 1)")
        Dim form As New PMS_DataImport
        form.GetType().GetMethod("PMS_DataImport_Load", Flags).Invoke(form, {form, EventArgs.Empty})
        Return form
    End Function

    ''' <summary>Starts the machine's LIS, hands its parser the message and stops the LIS.</summary>
    Private Shared Sub Receive(ByVal form As PMS_DataImport, ByVal machine As String, ByVal parser As String, ByVal message As String)
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Part(Of TextBox)(form, "TextBoxLISPort").Text = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = machine
        Part(Of RadioButton)(form, "RadioButtonTCPIP").Checked = True
        Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
        form.GetType().GetMethod(parser, Flags).Invoke(form, {message})
        Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
    End Sub

    Private Shared Function Result(ByVal track As String, ByVal test As String) As Object
        Return TestDatabase.Scalar("select EstimatedValue from TestResult where TrackNumber = '" & track & "' and TestCode = '" & test & "'")
    End Function

    <Fact>
    Public Sub QualifiedHl7ResultsAreStoredAsSent()
        Using prompts As New Prompts(), form As PMS_DataImport = Console("0")
            ' A result below or above the measuring range is kept as the analyser's text, not 0.
            ' A short OBX line (fewer than six fields) after a result is skipped, not the end of the message.
            Receive(form, "CobasPro", "HandleHL7Data_CobasPro", "MSH|^~\&|cobas pro" & vbCr & "SAC|||0126000001" & vbCr & "OBX|1|ST|1001^^99ROC||<0.5||||||F" & vbCr)
            Assert.Equal("<0.5", Result("26000001", "T1"))
            ' As the HL7 line hands them on: a message cut short after a result keeps the result and is not read again before the next.
            Dim hl7 As MethodInfo = form.GetType().GetMethod("OnlineReceived", Flags, Nothing, {GetType(HL7Control), GetType(String)}, Nothing)
            hl7.Invoke(form, {Nothing, "MSH|^~\&|cobas pro" & vbCr & "SAC|||0126000001" & vbCr & "OBX|1|ST|1001^^99ROC||5.5||||||F" & vbCr & "QPD|IHE" & vbCr})
            hl7.Invoke(form, {Nothing, "MSH|^~\&|cobas pro" & vbCr & "SAC|||0126000001" & vbCr & "OBX|1|ST|1001^^99ROC||6.5||||||F" & vbCr})
            Assert.Equal("5.5 6.5", TestDatabase.Scalar("select coalesce(group_concat(Field5, ' '), '') from DataImportData where Field5 in ('5.5', '6.5')"))
            Receive(form, "MINDRAY", "HandleHL7Data_MINDRAY", "MSH|^~\&|Mindray" & vbCr & "OBR|1||0126000001" & vbCr & "OBX|1|NM||NA|>180|mmol/L" & vbCr & "OBX|2|TX||NOTE" & vbCr)
            Assert.Equal(">180", Result("26000001", "T2"))
            TestDatabase.Scalar("update LISAssayList set LISFormat = 'Format 1' where MachineName = 'ALINITY'")
            Receive(form, "ALINITY", "HandleHL7Data_Alinity", "MSH|^~\&|Alinity" & vbCr & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|>30|mmol/L" & vbCr & "OBX|2|TX||NOTE" & vbCr)
            Assert.Equal(">30", Result("26000001", "T1"))
            ' Alinity's ASTM line: a message whose order record is cut short is not kept to be read again.
            form.OnlineReceived(Nothing, "1H|\^&" & vbCr & "2O|1" & vbCr & Chr(4))
            Assert.Equal("", form.BufferData)
            ' A result named with a quote, or sent without a value, does not cost the results after it.
            form.OnlineReceived(Nothing, "1H|\^&" & vbCr & "2O|1|0126000001|0126000001" & vbCr & "3R|1|^^^7^HB'S^UNDILUTED^F|0.2" & vbCr & "4R|2|^^^1^GLU^UNDILUTED^F|5.2" & vbCr & "5L|1" & vbCr & Chr(4))
            form.OnlineReceived(Nothing, "1H|\^&" & vbCr & "2O|1|0126000001|0126000001" & vbCr & "3R|1|^^^7^NA^UNDILUTED^F" & vbCr & "4R|2|^^^1^GLU^UNDILUTED^F|5.3" & vbCr & "5L|1" & vbCr & Chr(4))
            Assert.Equal("5.2 5.3", TestDatabase.Scalar("select coalesce(group_concat(Field5, ' '), '') from DataImportData where Field5 in ('5.2', '5.3')"))
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AMessageThatFailsToParseIsNotReadAgainWithTheNext()
        Using prompts As New Prompts(), form As PMS_DataImport = Console("0")
            Receive(form, "URISED", "AnalyzeBufferDataURISED", "")
            ' Once the LIS has run: each analyser's line (ASTM or HL7 over TCP, else the parser that a serial
            ' port's blocks are appended for) gets a message with a record cut short, then one whose result
            ' (5.01, 5.02, ...) must be stored. Laura XL has no HL7 parser of its own: the generic one reads it.
            Dim astm As String = "1H|\^&" & vbCr & "2O|1" & vbCr & "3L|1" & vbCr, msh As String = "MSH|^~\&|LAB" & vbCr, urine As String = "S2|1||0126000001" & vbCr
            Dim lines(,) As String = {
                {"Premier", "ASTM", astm, "1H|\^&" & vbCr & "2O|1||0126000001" & vbCr & "3R|1|^^^GLU|5.01" & vbCr & "4L|1" & vbCr},
                {"MINDRAY", "ASTM", astm, "1H|\^&" & vbCr & "2O|1||0126000001" & vbCr & "3R|1|^GLU^^F|5.02" & vbCr & "4L|1" & vbCr},
                {"Sysmex", "ASTM", astm, "1H|\^&" & vbCr & "2O|1||^^0126000001" & vbCr & "3R|1|^^^^GLU|5.03" & vbCr & "4L|1" & vbCr},
                {"Laura XL", "ASTM", astm, "1H|\^&" & vbCr & "2O|1|0126000001" & vbCr & "3R|1|^^^GLU|5.04" & vbCr & "4L|1" & vbCr},
                {"MINDRAY", "HL7", msh & "PID|1" & vbCr & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.05" & vbCr},
                {"SCIKEY", "HL7", msh & "PID|1" & vbCr, msh & "PID|1||0126000001" & vbCr & "OBX|1|NM|GLU||5.06" & vbCr},
                {"Hemaray", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.07" & vbCr},
                {"diarad", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM|G^GLU||5.08" & vbCr},
                {"Chemray", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.09" & vbCr},
                {"Laura XL", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.10" & vbCr},
                {"URIT US-500", "HL7", msh & "PID|1" & vbCr, msh & "PID|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.11" & vbCr},
                {"Vision", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|BOTH||GLU|5.12" & vbCr},
                {"AUTOLUMO", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1|0126000001" & vbCr & "OBX|1|NM|GLU||R^5.13" & vbCr},
                {"ALINITY", "HL7", msh & "OBR|1" & vbCr, msh & "OBR|1||0126000001" & vbCr & "OBX|1|NM||GLU|5.14" & vbCr},
                {"FUS-1000", "HL7", msh & "PID|1" & vbCr, msh & "PID|1|||0126000001" & vbCr & "OBX|1|NM|GLU||5.15||||||F" & vbCr},
                {"URISED", "AnalyzeBufferDataURISED", urine, "S2|1||0126000001||Urine|NA^5.16^^^^5.16^" & vbCr},
                {"URISED", "AnalyzeBufferDataURISEDMini", urine, "S2|1||0126000001||Urine|NA^5.17^^^^5.17^" & vbCr},
                {"URISED", "HandleFUS2000HL7SerialData", "FUS" & vbCr & "Sample ID:" & vbCr & "-" & vbCr & vbCr, "FUS" & vbCr & "Sample ID:" & vbTab & "0126000001" & vbCr & "GLU" & vbTab & vbTab & "5.18" & vbTab & vbTab & vbCr & vbCr}}
            Dim hl7 As MethodInfo = form.GetType().GetMethod("OnlineReceived", Flags, Nothing, {GetType(HL7Control), GetType(String)}, Nothing)
            Dim lost As New List(Of String)
            For i As Integer = 0 To lines.GetUpperBound(0)
                Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = lines(i, 0)
                form.BufferData = ""
                For Each message As String In {lines(i, 2), lines(i, 3)}
                    If lines(i, 1) = "ASTM" Then
                        form.OnlineReceived(Nothing, message)
                    ElseIf lines(i, 1) = "HL7" Then
                        hl7.Invoke(form, {Nothing, message})
                    Else
                        form.BufferData &= message
                        form.GetType().GetMethod(lines(i, 1), Flags).Invoke(form, {form.BufferData})
                    End If
                Next
                If CInt(TestDatabase.Scalar("select count(*) from DataImportData where Field5 = '5." & (i + 1).ToString("00") & "'")) = 0 Then lost.Add(lines(i, 0) & " " & lines(i, 1))
            Next
            Assert.Equal("", String.Join(", ", lost))
            ' Only the FUS 2000 parser shows its error, once.
            Assert.Single(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OrderAndUrineRecordsReachTheirTrack()
        Using prompts As New Prompts(), form As PMS_DataImport = Console("0")
            ' Laura XL: the order record names the 10-character barcode (sample 01, track 26000001) in component 1.
            Receive(form, "Laura XL", "AnalyzeBufferDataLauraXL", "1H|\^&" & vbCr & "2O|1|^0126000001" & vbCr & "3R|1|^^^GLU|5.5" & vbCr & "4L|1" & vbCr)
            Assert.Equal("5.5", Result("26000001", "T1"))
            ' URISED: a sediment (S2) record with fewer than 15 fields is read, not dropped.
            Receive(form, "URISED", "AnalyzeBufferDataURISED", "S2|1||0126000001||Urine|NA^140^^^^140^" & vbCr)
            Assert.Equal("140", Result("26000001", "T2"))
            ' Selectra with image import: an image record naming no test is kept under its file name beside
            ' the test's image; a sample without a barcode (no track) keeps none; a short value is no image.
            Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "alnolia-images-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
            IO.Directory.CreateDirectory(folder)
            For Each picture As String In {"GLU.PNG", "ERR.PNG"}
                Using image As New Bitmap(3, 2)
                    image.Save(folder & picture, Drawing.Imaging.ImageFormat.Png)
                End Using
            Next
            TestDatabase.Scalar("update LISAssayList set ImportImage = 1 where MachineName = 'Selectra'")
            Part(Of TextBox)(form, "TextBoxImageFile").Text = folder
            Receive(form, "Selectra", "Handle_TCPIP_ASTM_Selectra_Data", "1H|\^&" & vbCr & "2O|1|||^^^GLU" & vbCr & "3R|1|^^^^GLU|GLU.PNG" & vbCr & "4O|2|0126000001||^^^GLU" & vbCr & "5R|1|^^^^GLU|GLU.PNG" & vbCr & "6R|2|^^^|ERR.PNG" & vbCr & "7R|3|^^^|5.4" & vbCr & "0L|1" & vbCr)
            Assert.Equal("26000001 ERR, 26000001 GLU", TestDatabase.Scalar("select group_concat(TrackNumber || ' ' || ImageName, ', ') from (select * from TrackImages order by ImageName)"))
            ' A Selectra message whose order record is cut short is not read again ahead of the next one.
            form.OnlineReceived(Nothing, "1H|\^&" & vbCr & "2O|1" & vbCr & "3L|1" & vbCr)
            form.OnlineReceived(Nothing, "1H|\^&" & vbCr & "2O|1|0126000001||^^^GLU" & vbCr & "3R|1|^^^^GLU|4.4" & vbCr & "4L|1" & vbCr)
            Assert.Equal("4.4", Result("26000001", "T1"))
            IO.Directory.Delete(folder, True)
            Assert.Empty(prompts.Messages)
        End Using
        ' Cube 30 Touch with 8-character barcodes: the first digit of the year and the first 7 characters are the track.
        Using prompts As New Prompts(), form As PMS_DataImport = Console("1")
            Receive(form, "CUBE30TOUCH", "AnalyzeBufferDataCube30Touch", "ESR RESULT POSITION 01 BARCODE 70000011" & Chr(16) & "00000000000015" & vbCr)
            Assert.Equal("0015", Result(Now.ToString("yy").Substring(0, 1) & "7000001", "T3"))
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
