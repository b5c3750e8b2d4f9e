Imports System.Reflection

''' <summary>
''' The LIS console (PMS_DataImport): analyser results come in over a serial line, TCP or a file,
''' land in DataImportData and from there in the patients' pathology results (TestResult).
''' Its Shown runs the licence check, so the form is created and its handlers called, no Show.
''' </summary>
Public Class LisTests
    ''' <summary>
    ''' Instance members only, public or not, so the tests can reach designer-made controls and
    ''' private event handlers alike. Shared members such as RegisterMicrosoftVisualStudio's are set
    ''' directly instead.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Reads a member of the form by its property name and casts it to the expected control type. A
    ''' misspelt name makes GetProperty return Nothing and the call fail at once. A control of
    ''' another type makes DirectCast throw, so a renamed or retyped control breaks the test loudly.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Invokes a handler by name, with args passed as its parameters, usually (sender,
    ''' EventArgs.Empty). An exception inside the handler comes back wrapped in a
    ''' TargetInvocationException, which fails the test.
    ''' </summary>
    Private Shared Sub Run(ByVal form As Object, ByVal method As String, ParamArray args As Object())
        form.GetType().GetMethod(method, Flags).Invoke(form, args)
    End Sub

    ''' <summary>A registered patient with a track, lab tests named as the analysers send them, and the machines' assays.</summary>
    Private Shared Function Console() As PMS_DataImport
        ' Each test starts from an empty database and seeds one patient whose track has tests T1
        ' and T2 registered. T3 exists only in TestSetup and is not on the track.
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientSex, PatientBirthDate) values ('P1', 'Rahim Uddin', 'Male', '1990-02-03')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate) values ('26000001', 'P1', '2026-12-14')")
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, JobType, Description) values ('26000001', 'T', 'T1'), ('26000001', 'T', 'T2')")
        TestDatabase.Scalar("insert into TestSetup (TEST_CODE, TEST_NAME, TEST_TITLE, TEST_DEPARTMENTS, TEST_NAME_SEQUENCE, TestResultRoundTo) values ('T1', 'GLU', 'Glucose', 'Biochemistry', '1', 2), ('T2', 'NA', 'Sodium', 'Biochemistry', '1', 1), ('T3', 'WBC', 'White cells', 'Haematology', '1', 1)")
        ' The assay list ties each machine's own code to a TEST_NAME. For example, code 101 on the
        ' serial ASTM machine is GLU, and TestSetup turns GLU into T1. Other machines send the
        ' name itself as their code.
        TestDatabase.Scalar("insert into LISAssayList (MachineName, AssayCode, AssayName, AssayActive) values ('ARCHITECT', '101', 'GLU', 1), ('ARCHITECT', '102', 'NA', 1), ('SIEMENS DIMENSION', 'NA', 'NA', 1), ('VITROS', 'GLU', 'GLU', 1), ('LAB HL7', 'NA', 'NA', 1), ('Cell Dyn Rubi', 'WBC', 'WBC', 1)")
        Dim form As New PMS_DataImport
        ' Load is called directly rather than through Show, so the combos and saved settings are
        ' filled without any shown-time code running.
        Run(form, "PMS_DataImport_Load", form, EventArgs.Empty)
        ' Set after Load, so whatever value Load restored into this box is replaced for every
        ' test.
        Part(Of TextBox)(form, "TextBoxSleepTime").Text = "20"
        Return form
    End Function

    <Fact>
    Public Sub SerialResultsOfTwoAnalysersReachThePatientsResults()
        ' Using disposes in reverse order: the peer first, then the console, then the message
        ' capture. Prompts records every message box raised while the console is open.
        Using prompts As New Prompts(), form As PMS_DataImport = Console(), peer As New AnalyserPeer
            ' Abbott ARCHITECT: ASTM frames, the result record names the assay in its third field.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "ARCHITECT"
            ' The console opens the serial line whose other end the peer holds, so whatever the
            ' peer sends arrives as analyser input.
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = peer.PortName
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            ' Ticking the box opens the port inside its CheckedChanged handler. The log line is
            ' already there when the assignment returns.
            Assert.Equal("ARCHITECT Connected...." & vbCrLf, Part(Of TextBox)(form, "TextBoxLISData").Text)
            ' ENQ, then framed records (STX, frame digit, record, CR, ETX, two checksum
            ' characters, CRLF), then EOT. The order record carries barcode 0126000001. The result
            ' record names GLU in its third field and gives 5.6 in the fourth.
            peer.Send(Chr(5) & Chr(2) & "1H|\^&|||ARCHITECT" & vbCr & Chr(3) & "00" & vbCrLf & Chr(2) & "2P|1" & vbCr & Chr(3) & "00" & vbCrLf &
                      Chr(2) & "3O|1|0126000001||^^^GLU" & vbCr & Chr(3) & "00" & vbCrLf & Chr(2) & "4R|1|^^^GLU^0|5.6|mmol/L" & vbCr & Chr(3) & "00" & vbCrLf & Chr(4))
            ' The frames are handled on the port's receive path rather than in this call, so the
            ' value is read through WaitFor instead of a single query.
            Assert.Equal("5.6", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1'"))
            ' Field2 keeps the raw barcode and Field3 the track, which is the barcode without its
            ' first two characters: 0126000001 becomes 26000001. Field10 is the assay name, Field5
            ' the value, and Field16 the test code found through TestSetup (GLU becomes T1).
            Assert.Equal("ARCHITECT 0126000001 26000001 GLU 5.6 T1", TestDatabase.Scalar("select DataFrom || ' ' || Field2 || ' ' || Field3 || ' ' || Field10 || ' ' || Field5 || ' ' || Field16 from DataImportData"))
            ' Unticking closes the port, so the same peer port can be opened again for the next
            ' machine.
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False

            ' Siemens Dimension: one message per STX .. ETX, fields apart by FS, answered "M" (accepted).
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "SIEMENS DIMENSION"
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = peer.PortName
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            ' FS-separated fields: the barcode is at index 3, the test name NA at index 11 and its
            ' value 140 at index 12. NA maps to T2 through TestSetup.
            peer.Send(Chr(2) & String.Join(Chr(28), {"R", "0", "", "0126000001", "", "", "", "", "", "", "", "NA", "140", "mmol/L", "0", ""}) & Chr(3))
            Assert.Equal("140", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T2'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
            ' Neither machine's run raised a message box, which includes the connect and
            ' disconnect steps.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TcpAstmAndHl7ResultsReachThePatientsResults()
        Using prompts As New Prompts(), form As PMS_DataImport = Console()
            ' Binding to port 0 makes the system pick a free port. The listener is stopped
            ' straight away so the console can bind that port itself.
            Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            free.Start()
            Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
            free.Stop()
            ' ASTM over TCP: the console listens, acknowledges each block and parses the records.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "VITROS"
            ' With the TCP radio on, ticking LIS makes the console listen on TextBoxLISPort
            ' instead of opening a serial port.
            Part(Of RadioButton)(form, "RadioButtonTCPIP").Checked = True
            Part(Of TextBox)(form, "TextBoxLISPort").Text = port
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            ' The caption shows the listening address, port and protocol. It reads ASTM because
            ' CheckBoxHL7 is still unticked.
            Assert.Equal("127.0.0.1:" & port & ":ASTM", form.Text)
            ' SendTcp returns the console's reply to the block. Here that is a single ACK, even
            ' though the records carry no STX/ETX framing.
            Assert.Equal(Chr(6), AnalyserPeer.SendTcp(port, "1H|\^&" & vbCr & "2O|1|0126000001||^^^GLU" & vbCr & "3R|1|^^^GLU|4.9|mmol/L" & vbCr & "4L|1|N" & vbCr))
            Assert.Equal("4.9", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1'"))
            ' Laura XL: a query for a sample with no ordered tests does not cost the results after it.
            RegisterMicrosoftVisualStudio.MachineName = "Laura XL"
            AnalyserPeer.SendTcp(port, "1H|\^&" & vbCr & "2Q|1|0126000002^^S^A" & vbCr & "3O|1|0126000001" & vbCr & "4R|1|^^^GLU|5.1" & vbCr & "5L|1|N" & vbCr)
            ' Filtering on 5.1 makes the wait last until the new value is present, instead of
            ' returning the 4.9 already on record for T1.
            Assert.Equal("5.1", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1' and EstimatedValue = '5.1'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False

            ' HL7 over TCP: OBR gives the barcode, OBX the test (field 4) and its value; the answer is an ACK message.
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "LAB HL7"
            Part(Of RadioButton)(form, "RadioButtonTCPIP").Checked = True
            ' Ticking HL7 before LIS makes the new listener parse HL7 rather than ASTM records on
            ' the same port.
            Part(Of CheckBox)(form, "CheckBoxHL7").Checked = True
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            ' The message is wrapped in VT ... FS CR framing. OBR field 3 holds the barcode, and
            ' the numeric OBX gives test NA with value 138, which maps to T2.
            Dim answer As String = AnalyserPeer.SendTcp(port, Chr(11) & "MSH|^~\&|LAB||||20261214101500||ORU^R01|7|P|2.3.1" & vbCr & "OBR|1||0126000001|NA" & vbCr & "OBX|1|NM||NA|138|mmol/L" & vbCr & "OBX|2|TX||NOTE" & vbCr & Chr(28) & vbCr)
            ' The reply uses the same framing and starts with its own MSH segment.
            Assert.StartsWith(Chr(11) & "MSH|", answer)
            Assert.Contains("MSA|AA|1", answer)
            Assert.Equal("138", AnalyserPeer.WaitFor("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T2'"))
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    ''' <summary>A one-sheet Excel workbook (.xlsx) holding the rows given.</summary>
    Private Shared Sub WriteWorkbook(ByVal file As String, ParamArray rows As String()())
        ' Rows are numbered from 1, and each value becomes an inline-string cell with no cell
        ' reference. Values go in unescaped, so they must not contain XML special characters such
        ' as < or &.
        Dim sheet As String = String.Join("", rows.Select(Function(r, i) "<row r=""" & (i + 1) & """>" & String.Join("", r.Select(Function(v) "<c t=""inlineStr""><is><t>" & v & "</t></is></c>")) & "</row>"))
        ' A shared prefix that stops inside the Type attribute. Each use appends the relationship
        ' kind and target, giving the package-to-workbook and workbook-to-sheet relationships.
        Dim rels As String = "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", rels & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Plate"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", rels & "worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" & sheet & "</sheetData></worksheet>"}}
        ' In Create mode only one entry can be open at a time, so each entry's writer is disposed
        ' before the next CreateEntry. Disposing the archive writes the zip directory.
        Using zip As New IO.Compression.ZipArchive(IO.File.Create(file), IO.Compression.ZipArchiveMode.Create)
            For Each entry In parts
                Using w As New IO.StreamWriter(zip.CreateEntry(entry.Key).Open())
                    w.Write(entry.Value)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExcelAndTextResultFilesAreImported()
        Using prompts As New Prompts(), form As PMS_DataImport = Console()
            ' An ELISA plate sheet: track, test and result columns, data from row 2.
            Dim excel As String = IO.Path.Combine(IO.Path.GetTempPath(), "plate-" & Guid.NewGuid().ToString("N") & ".xlsx")
            ' A header row, then two data rows. UNKNOWN matches no TEST_NAME, so only the GLU row
            ' should reach the grid.
            WriteWorkbook(excel, {"Track", "Test", "Result"}, {"26000001", "GLU", "7.2"}, {"26000001", "UNKNOWN", "1"})
            Part(Of RadioButton)(form, "RadioButtonExcelFile").Checked = True
            Part(Of TextBox)(form, "TextBoxExcelFile").Text = excel
            ' The sheet number starts at 0, while the column and row numbers here count from 1.
            ' Columns 1 to 3 hold track, test and result, and data row 2 skips the header.
            Part(Of ComboBox)(form, "ComboBoxExcelSheetNo").Text = "0"
            Part(Of ComboBox)(form, "ComboBoxExcelTrackColumnNo").Text = "1"
            Part(Of ComboBox)(form, "ComboBoxExcelTestColumnNo").Text = "2"
            Part(Of ComboBox)(form, "ComboBoxExcelResultColumnNo").Text = "3"
            Part(Of ComboBox)(form, "ComboBoxExcelDataRowNo").Text = "2"
            ' Show Data fills the grid from the file, and Import Data later saves the grid's rows.
            ' The grid is checked in between.
            Run(form, "ButtonShowData_Click", form, EventArgs.Empty)
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Field3 is the track, Field6 the test name as read, Field5 the value and Field16 the
            ' test code found for it.
            Assert.Equal("26000001 GLU 7.2 T1", grid("Field3", 0).Value & " " & grid("Field6", 0).Value & " " & grid("Field5", 0).Value & " " & grid("Field16", 0).Value)
            Assert.Equal(1, grid.Rows.Count)
            Run(form, "ButtonImportData_Click", form, EventArgs.Empty)
            Assert.Equal("7.2", TestDatabase.Scalar("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T1'"))
            IO.File.Delete(excel)

            ' A Cell Dyn CBC export: four leading columns, one column per test, four trailing ones.
            Dim text As String = IO.Path.GetTempFileName()
            ' A sample on which the test was not run has an empty cell: it gets no result, not 0.
            TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate) values ('26000002', 'P1', '2026-12-14')")
            ' Comma-separated: the track is column 2 and WBC column 5. T3 rounds to 1 place, so
            ' 6.84 is stored as 6.8. The second sample's WBC cell is empty, so it must create no
            ' TestResult row.
            IO.File.WriteAllText(text, "Seq,Track,Mode,Time,WBC,A,B,C,D" & vbCrLf & "1,26000001,CBC,0900,6.84,,,," & vbCrLf & "2,26000002,CBC,0905,,,,," & vbCrLf)
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "Cell Dyn Rubi"
            Part(Of ComboBox)(form, "ComboBoxTestFileTestName").Text = "CBC"
            Part(Of RadioButton)(form, "RadioButtonTextFile").Checked = True
            Part(Of TextBox)(form, "TextBoxTextFile").Text = text
            Run(form, "ButtonShowData_Click", form, EventArgs.Empty)
            Run(form, "ButtonImportData_Click", form, EventArgs.Empty)
            Assert.Equal("6.8", TestDatabase.Scalar("select EstimatedValue from TestResult where TrackNumber = '26000001' and TestCode = 'T3'"))
            Assert.Equal(0L, TestDatabase.Scalar("select count(*) from TestResult where TrackNumber = '26000002'"))
            ' Each of the two imports shows exactly one save message, and nothing else was
            ' prompted.
            Assert.Equal({"Record saved properly.", "Record saved properly."}, prompts.Messages.ToArray())
            IO.File.Delete(text)
        End Using
    End Sub

    <Fact>
    Public Sub TheOrderListOfATrackIsShownAndSentToTheAnalyser()
        ' The timer closes the search window that Track Tests opens, after copying its rows. That
        ' lets the click at 170 return with no user present.
        Using prompts As New Prompts(), form As PMS_DataImport = Console(), peer As New AnalyserPeer, closer As New Timer With {.Interval = 50}
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "ARCHITECT"
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = peer.PortName
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Part(Of TextBox)(form, "TextBoxTrackForTestOrder").Text = "0126000001"
            ' Track Tests lists the track's tests the machine runs, with the patient, in the search window.
            Dim shown As New List(Of String)
            ' Runs on the UI thread while the search window is up. It reads the window's grid
            ' through its DataTable and then closes it.
            AddHandler closer.Tick, Sub()
                                        For Each search As FormGeneralSearch In Application.OpenForms.OfType(Of FormGeneralSearch)().ToList()
                                            For Each row As DataRow In DirectCast(Part(Of DataGridView)(search, "DataGridView1").DataSource, DataTable).Rows
                                                shown.Add(row("TEST_CODE") & " " & row("TEST_NAME") & " " & row("PatientName") & " " & row("PatientBirthdate") & " " & row("PatientSex"))
                                            Next
                                            search.Close()
                                        Next
                                    End Sub
            closer.Start()
            Run(form, "ButtonTrackTests_Click", form, EventArgs.Empty)
            ' Only the track's T1 and T2 appear, as this machine's codes 101 and 102. The sex
            ' appears as its initial and the birth date as yyyyMMdd.
            Assert.Equal({"101 GLU Rahim Uddin 19900203 M", "102 NA Rahim Uddin 19900203 M"}, shown.ToArray())
            ' Send Test Order answers the track as a host query: ENQ, header, patient, order and terminator frames, EOT.
            Run(form, "ButtonSendTestOrder_Click", form, EventArgs.Empty)
            ' Collects what the console wrote to the peer up to and including EOT.
            Dim order As String = peer.Received(Chr(4))
            ' The patient record carries the barcode, the first word of the name, the compact
            ' birth date and the sex initial.
            Assert.Contains(Chr(2) & "2P|1|0126000001|||Rahim||19900203|M" & vbCr & Chr(3), order)
            ' The order record lists both assay codes, each as ^^^code, joined by a backslash.
            Assert.Contains(Chr(2) & "3O|1|0126000001||^^^101\^^^102|R||||||N||||Serum||||||||||Q" & vbCr & Chr(3), order)
            Assert.EndsWith(Chr(4), order)
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = False
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TracksAreExportedAndAFileAndAnImageSent()
        ' The console is only needed here to seed the database, so it is disposed at once.
        Console().Dispose()
        ' Stamping EntryOn with the current local time makes the track one of the day's tracks for
        ' the automatic export at 222.
        TestDatabase.Scalar("update Registration set EntryOn = datetime('now', 'localtime')")
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "alnolia-export-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Using prompts As New Prompts(), main As New Main
            main.Text = "Patient Management"
            ' Opening through Main's tree entry makes the export form an MDI child of Main, which
            ' the next line finds.
            GetType(Main).GetMethod("OpenFromTree", Flags).Invoke(main, {"MenuItemPatientManagementExportData"})
            Dim form As PMS_DataExport = main.MdiChildren.OfType(Of PMS_DataExport)().Single()
            ' An empty test grid means Load has not run yet, so it is run once by hand. This
            ' avoids loading twice when it has already run.
            If Part(Of DataGridView)(form, "DataGridView2").Rows.Count = 0 Then Run(form, "PMS_DataExport_Load", form, EventArgs.Empty)
            ' Setup: the tests the machine runs are ticked and saved with the files.
            Dim tests As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' Rows 0 and 1 are T1 and T2, as the check at 201 confirms.
            tests("TEST_MACHINE_1_EN", 0).Value = True
            tests("TEST_MACHINE_1_EN", 1).Value = True
            Part(Of TextBox)(form, "TextBoxFile1").Text = IO.Path.Combine(folder, "orders.txt")
            Part(Of TextBox)(form, "TextBoxFile2").Text = IO.Path.Combine(folder, "details.txt")
            Run(form, "ButtonSave_Click", form, EventArgs.Empty)
            Assert.Equal("T1 T2", TestDatabase.Scalar("select group_concat(TEST_CODE, ' ') from TestSetup where TEST_MACHINE_1_EN = 1"))
            ' File 1's path is stored in DataImport under FileNo '5'.
            Assert.Equal(IO.Path.Combine(folder, "orders.txt"), TestDatabase.Scalar("select FileName from DataImport where FileNo = '5'"))

            ' A track is added with its tests for the machine and exported with the patient's details.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000001"
            ' Add Track fills in the patient and lists the track's tests that are ticked for the
            ' machine: T1 and T2, so two rows.
            Run(form, "ButtonAddTrack_Click", form, EventArgs.Empty)
            Assert.Equal("Rahim Uddin", Part(Of TextBox)(form, "TextBoxPatientName").Text)
            Assert.Equal(2, Part(Of DataGridView)(form, "DataGridView1").Rows.Count)
            Part(Of CheckBox)(form, "CheckBoxPatientDetails").Checked = True
            Part(Of CheckBox)(form, "CheckBoxIndividualTest").Checked = False
            Run(form, "ButtonExportWithDetails_Click", form, EventArgs.Empty)
            ' The details file starts with the track, patient ID and name. It ends with the test
            ' codes joined by ^ and a bare CR.
            Assert.StartsWith("26000001|P1|Rahim Uddin|", IO.File.ReadAllText(IO.Path.Combine(folder, "details.txt")))
            Assert.EndsWith("|T1^T2" & vbCr, IO.File.ReadAllText(IO.Path.Combine(folder, "details.txt")))

            ' Automatic export: each tick lists the day's tracks into File 1, a record per test.
            Part(Of TextBox)(form, "TextBoxFile1Col1").Text = "TrackNumber"
            Part(Of TextBox)(form, "TextBoxFile1Col2").Text = "TestCode"
            Part(Of CheckBox)(form, "CheckBoxFile1CRLF").Checked = True
            Part(Of CheckBox)(form, "CheckBoxAutoExport").Checked = True
            Assert.True(Part(Of Timer)(form, "Timer1").Enabled)
            ' Ticking starts Timer1 and unticking stops it again. The tick is then run once by
            ' hand, so the file is written exactly once.
            Part(Of CheckBox)(form, "CheckBoxAutoExport").Checked = False
            Run(form, "Timer1_Tick", form, EventArgs.Empty)
            Assert.Equal("26000001|T1" & vbCrLf & "26000001|T2" & vbCrLf, IO.File.ReadAllText(IO.Path.Combine(folder, "orders.txt")))

            ' A file and a picture go to the file receiver on 127.0.0.1.
            Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            free.Start()
            ' The free port goes on the shared module before the receiver is created. It is also
            ' typed into TextBoxPort at 237 for the sending side.
            RegisterMicrosoftVisualStudio.port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
            free.Stop()
            ' IMAGE_DIR ends with a separator because the received file's name is appended to it.
            Dim receiver As New FileReceiver With {.IMAGE_DIR = IO.Path.Combine(folder, "in") & IO.Path.DirectorySeparatorChar}
            IO.Directory.CreateDirectory(receiver.IMAGE_DIR)
            Try
                Dim picture As String = IO.Path.Combine(folder, "film.png")
                ' A 3 by 2 picture; its width checked at 248 shows the last file sent was also
                ' loaded into PictureBoxDicom.
                Using image As New Bitmap(3, 2)
                    image.Save(picture, Drawing.Imaging.ImageFormat.Png)
                End Using
                Part(Of TextBox)(form, "TextBoxPort").Text = RegisterMicrosoftVisualStudio.port
                For Each sent As String In {IO.Path.Combine(folder, "orders.txt"), picture}
                    Part(Of TextBox)(form, "TextBoxFile").Text = sent
                    Run(form, "ButtonSendImage_Click", form, EventArgs.Empty)
                    Dim copy As String = IO.Path.Combine(receiver.IMAGE_DIR, IO.Path.GetFileName(sent))
                    ' Waits up to 100 × 50 ms, about 5 s, for a byte-identical copy. The assert
                    ' below reports the difference if it never appears.
                    For i As Integer = 1 To 100
                        If IO.File.Exists(copy) AndAlso IO.File.ReadAllBytes(copy).SequenceEqual(IO.File.ReadAllBytes(sent)) Then Exit For
                        Threading.Thread.Sleep(50)
                    Next
                    Assert.Equal(IO.File.ReadAllBytes(sent), IO.File.ReadAllBytes(copy))
                Next
                Assert.Equal(3, Part(Of PictureBox)(form, "PictureBoxDicom").Image.Width)
            Finally
                ' Stopping the receiver in Finally frees the port and ends its listening loop even
                ' when an assert above fails.
                receiver.IsListining = False
                receiver.Server.Stop()
            End Try
            ' The order of messages: setup saved, one export, and one message per file sent.
            Assert.Equal({"Saved", "1 records exported", "File Sent", "File Sent"}, prompts.Messages.ToArray())
        End Using
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub LisRulesAndErrorPaths()
        Using prompts As New Prompts(), form As PMS_DataImport = Console(), closer As New Timer With {.Interval = 50}
            ' No machine chosen, or a port that can't be opened: LIS is not started.
            RegisterMicrosoftVisualStudio.MachineName = ""
            ' With no machine chosen the tick is undone at once and "Please select machine" is
            ' shown.
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Assert.False(Part(Of CheckBox)(form, "CheckBoxLIS").Checked)
            Part(Of ComboBox)(form, "ComboBoxTestFileMachineName").Text = "ARCHITECT"
            ' A port that does not exist makes the open fail, the tick is undone, and the
            ' exception's message is shown.
            Part(Of ComboBox)(form, "ComboBoxPortList").Text = "/nonexistent/ttyLIS"
            Part(Of CheckBox)(form, "CheckBoxLIS").Checked = True
            Assert.False(Part(Of CheckBox)(form, "CheckBoxLIS").Checked)
            ' Pumps pending messages so every prompt raised so far is recorded before the checks.
            Application.DoEvents()
            Assert.Equal("Please select machine", prompts.Messages.First())
            Assert.StartsWith("The port '/nonexistent/ttyLIS' does not exist", prompts.Messages.Last())
            prompts.Messages.Clear()

            ' With "Check Test In DBResult" the order list leaves out the tests that have a result.
            TestDatabase.Scalar("insert into TestResult (TrackNumber, TestCode, EstimatedValue) values ('26000001', 'T1', '5.0')")
            Part(Of CheckBox)(form, "CheckBoxCheckTestInDBResult").Checked = True
            Part(Of TextBox)(form, "TextBoxTrackForTestOrder").Text = "0126000001"
            Dim shown As New List(Of String)
            AddHandler closer.Tick, Sub()
                                        For Each search As FormGeneralSearch In Application.OpenForms.OfType(Of FormGeneralSearch)().ToList()
                                            shown.AddRange(DirectCast(Part(Of DataGridView)(search, "DataGridView1").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TEST_CODE"))))
                                            search.Close()
                                        Next
                                    End Sub
            closer.Start()
            Run(form, "ButtonTrackTests_Click", form, EventArgs.Empty)
            Assert.Equal({"102"}, shown.ToArray())

            ' Exception rows: a result given for two tests ("T1,T2") replaces the one on record and
            ' adds the other; a track that is not registered gets no result.
            Dim exceptions As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' Adds two empty exception rows. The tuples below are (row, column, value).
            exceptions.Rows.Add(2)
            For Each cell In {(0, "FieldEx3", "26000001"), (0, "FieldEx5", "9.9"), (0, "FieldEx16", "T1,T2"), (1, "FieldEx3", "99999999"), (1, "FieldEx5", "1.1"), (1, "FieldEx16", "T1")}
                exceptions(cell.Item2, cell.Item1).Value = cell.Item3
            Next
            Part(Of RadioButton)(form, "RadioButtonTextFile").Checked = True
            ' A connection already open when the button is clicked does not stop the import.
            RegisterMicrosoftVisualStudio.Conn.Open()
            Run(form, "ButtonImportException_Click", form, EventArgs.Empty)
            ' Three import rows: one per test for T1,T2, plus the unregistered track's row. That
            ' track is recorded here but gets no TestResult.
            Assert.Equal(3L, TestDatabase.Scalar("select count(*) from DataImportData"))
            ' The 5.0 on record for T1 becomes 9.9 and T2 gets a new 9.9. Both are marked as
            ' tested by admin.
            Assert.Equal("T1 9.9 admin, T2 9.9 admin", TestDatabase.Scalar("select group_concat(TestCode || ' ' || EstimatedValue || ' ' || TestBy, ', ') from (select * from TestResult order by TestCode)"))
            Assert.Equal(0L, TestDatabase.Scalar("select count(*) from TestResult where TrackNumber = '99999999'"))

            ' The file settings are kept and come back when the console opens.
            Part(Of TextBox)(form, "TextBoxExcelFile").Text = "plate.xlsx"
            Part(Of ComboBox)(form, "ComboBoxExcelDataRowNo").Text = "3"
            ' Save stores the file settings. A second console's Load then reads them back, which
            ' shows they were persisted and not just left on this form.
            Run(form, "ButtonSave_Click", form, EventArgs.Empty)
            Using again As New PMS_DataImport
                Run(again, "PMS_DataImport_Load", again, EventArgs.Empty)
                Assert.Equal("plate.xlsx 3", Part(Of TextBox)(again, "TextBoxExcelFile").Text & " " & Part(Of ComboBox)(again, "ComboBoxExcelDataRowNo").Text)
            End Using
            Assert.Equal({"Record saved properly.", "Saved"}, prompts.Messages.ToArray())
        End Using
    End Sub
End Class
