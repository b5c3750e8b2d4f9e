Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Threading
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region "LIS helpers"
    ' Serial ports and the TCP listeners raise their events on other threads, so the text boxes are
    ' written through Invoke. opt True appends the text, False (the default) replaces it.
    Private Sub UpdateText(ByVal TB As TextBox, ByVal txt As String, Optional ByVal opt As Boolean = False)
        ' On a thread other than the UI thread, Invoke runs UpdateText again on the UI thread with
        ' the same arguments, where the append or replace branch then runs; the calling thread
        ' waits until that is done.
        If TB.InvokeRequired Then
            TB.Invoke(New UpdateTextDelegate(AddressOf UpdateText), TB, txt, opt)
        ElseIf opt Then
            TB.AppendText(txt)
        Else
            TB.Text = txt
        End If
    End Sub

    ' ASTM frame checksum: frame number, record text and ETX added up, modulo 256, as two hex digits.
    Private Function CheckSumAnalyzerMachinSerialData(ByVal FrameNo As Integer, ByVal FrameText As String, ByVal CheckSum As Integer) As String
        ' Asc(CStr(FrameNo)) adds the character code of the frame number's first digit, and the 3
        ' is ETX. Frame 1 gives 49 + 3 = 52 before any record text is added.
        CheckSum = CheckSum + Asc(CStr(FrameNo)) + 3
        For Each c As Char In FrameText
            ' AscW adds each character's full code; SendASTMOrder passes the record followed by
            ' CR, so the CR is counted too.
            CheckSum = CheckSum + AscW(c)
        Next
        ' Only the low byte is kept: a sum of 1234 gives 1234 Mod 256 = 210, returned as "D2".
        Return (CheckSum Mod 256).ToString("X2")
    End Function

    ' The answer to a block received on a serial port: ACK, and nothing to an empty block or EOT.
    Private Function HandleSerialMessage1(ByVal Message As String) As String
        ' Or evaluates both sides, but Strings.Right of an empty string returns "", so an empty
        ' message does not throw. A block ending in EOT closes the transmission and gets no reply.
        If Message = "" Or Strings.Right(Message, 1) = Chr(4) Then Return ""
        Return Chr(6)
    End Function

    ' Empties the frames queued for the ASTM listeners (ASTMControl, ASTMControl1).
    Private Sub ClearFrame()
        ' All nine queued frames are emptied together, so a later exchange cannot send order
        ' frames left over from an earlier query.
        gFrameACK = "" : gFrameENQ = "" : gFrameSTX = "" : gFrameETX = "" : gFrameEOT = ""
        gFrameOrder0 = "" : gFrameOrder1 = "" : gFrameOrder2 = "" : gFrameOrder3 = ""
    End Sub

    Private Function NotValidData() As Boolean
        ' True means "stop": the caller should skip the import once the message has been shown.
        If DataGridView1.Rows.Count < 1 Then
            MessageBox.Show("No data to import", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return True
        End If
        Return False
    End Function

    Private Function NotValidExceptionData() As Boolean
        ' Same check as NotValidData, applied to the exception grid.
        If DataGridView2.Rows.Count < 1 Then
            MessageBox.Show("No exception data to import", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Keeps only the digits, in order: "A12-3" gives "123". Text without digits gives "", not "0".
    ''' </summary>
    Private Function GetNumberFromStringUsingSB(ByVal Text As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In Text
            If Char.IsDigit(c) Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    ' Analyser images come on a black background; black pixels are made white for the report.
    Private Function ConvertBlackToWhite(ByVal LISImage As Bitmap) As Bitmap
        ' The copy is made before the source is disposed, so callers must not use the bitmap they
        ' passed in after this call.
        Dim bmp As New Bitmap(LISImage)
        LISImage.Dispose()
        For x As Integer = 0 To bmp.Width - 1
            For y As Integer = 0 To bmp.Height - 1
                ' ARGB values are compared exactly, so only opaque pure black is replaced;
                ' near-black pixels stay as they are.
                If bmp.GetPixel(x, y).ToArgb = Color.Black.ToArgb Then bmp.SetPixel(x, y, Color.White)
            Next
        Next
        Return bmp
    End Function

    ' Histogram points of a test; the reports read the newest ChartValue of a SampleID and TestName.
    Private Sub SaveLISImportedDataChart(ByVal SampleID As String, ByVal TestName As String, ByVal TrackNumber As String, ByVal ChartValue As String)
        Try
            ' OleDb binds "?" parameters by position, so the AddWithValue calls must follow the
            ' column order; their names are not used for matching.
            SqlText = "INSERT INTO DataImportDataChart (DataFrom, EntryOn, EntryBy, SampleID, TrackNumber, TestName, ChartValue) VALUES (?, getdate(), ?, ?, ?, ?, ?)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DataFrom", MachineName)
            cmd.Parameters.AddWithValue("@EntryBy", UserName)
            cmd.Parameters.AddWithValue("@SampleID", SampleID)
            ' An empty track number falls back to the form's TrackNumber, which SetLISTrackNumber
            ' sets.
            cmd.Parameters.AddWithValue("@TrackNumber", If(TrackNumber = "", Me.TrackNumber, TrackNumber))
            cmd.Parameters.AddWithValue("@TestName", TestName)
            cmd.Parameters.AddWithValue("@ChartValue", ChartValue)
            ' The shared connection is opened and closed for each insert. On failure it is closed
            ' in Catch and the error goes to the LIS text box instead of being raised.
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            UpdateText(TextBoxLISData, "SaveChart: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    ' Reads a spreadsheet (.xls or .xlsx) into DataGridView1 as GetTextData does: sheet number from
    ' 0, columns and first data row from 1. Saving is left to SaveTextFileImportedData.
    Private Sub GetExcelData(ByVal FileName As String, ByVal SheetNo As String, ByVal TrackColumn As String, ByVal TestColumn As String, ByVal ResultColumn As String, ByVal DataRowNo As String)
        ' Each call replaces the grid's contents, so only one file is shown at a time.
        DataGridView1.Rows.Clear()
        Using Stream As FileStream = File.Open(FileName, FileMode.Open, FileAccess.Read), Reader = ExcelDataReader.ExcelReaderFactory.CreateReader(Stream)
            ' Cell turns a 1-based column string into a trimmed cell text: "3" reads GetValue(2).
            ' A non-numeric column (Val gives 0) or one past FieldCount gives "".
            Dim Cell = Function(Column As String) If(Val(Column) >= 1 AndAlso Val(Column) <= Reader.FieldCount, CellText(Reader.GetValue(CInt(Val(Column)) - 1)).Trim, "")
            ' Each NextResult moves to the next sheet: SheetNo "2" calls it twice and reads the
            ' third sheet.
            For s As Integer = 1 To CInt(Val(SheetNo))
                Reader.NextResult()
            Next
            Dim RowNo As Integer = 0
            While Reader.Read()
                RowNo += 1
                ' Rows before DataRowNo are skipped, and so are rows whose track or result cell is
                ' empty. With And, every condition is evaluated.
                If RowNo >= Val(DataRowNo) And Cell(TrackColumn) <> "" And Cell(ResultColumn) <> "" Then
                    ' Each data row costs one lookup of its test name, and rows whose name has no
                    ' TestSetup entry are dropped without a message.
                    SqlText = "select top 1 TEST_CODE from TestSetup where TEST_NAME=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TestName", Cell(TestColumn))
                    ' The table is cleared first because Fill appends; without this, Rows(0) could
                    ' be an earlier row's code.
                    If ds.Tables("ExcelTestCode") IsNot Nothing Then ds.Tables("ExcelTestCode").Clear()
                    da.Fill(ds, "ExcelTestCode")
                    If ds.Tables("ExcelTestCode").Rows.Count > 0 Then
                        Dim r As Integer = DataGridView1.Rows.Add()
                        ' Field1 holds the spreadsheet row number, and the result goes into both
                        ' Field5 and Field10.
                        DataGridView1.Item("Field1", r).Value = RowNo
                        DataGridView1.Item("Field3", r).Value = Cell(TrackColumn)
                        DataGridView1.Item("Field5", r).Value = Cell(ResultColumn)
                        DataGridView1.Item("Field6", r).Value = Cell(TestColumn)
                        DataGridView1.Item("Field10", r).Value = Cell(ResultColumn)
                        DataGridView1.Item("Field16", r).Value = ds.Tables("ExcelTestCode").Rows(0).Item("TEST_CODE").ToString
                    End If
                End If
            End While
        End Using
    End Sub

    ' Splits an analyser barcode into TrackNumber, LISTrackNumber and SampleID as every handler does.
    Private Sub SetLISTrackNumber(ByVal Barcode As String)
        ' Default split: "12345678AB" gives TrackNumber "12345678", SampleID "AB", and the whole
        ' barcode as PatientID.
        TrackNumber = Mid(Barcode, 1, 8)
        LISTrackNumber = TrackNumber
        SampleID = Mid(Barcode, 9)
        PatientID = Barcode
        ' For "1", the 8th character becomes SampleID, and the track is rebuilt from the first
        ' digit Y of the two-digit year plus the first seven characters, so "12345678" gives
        ' "Y1234567" and SampleID "8".
        If LISBarcode8Bit = "1" Then
            SampleID = Strings.Right(TrackNumber, 1)
            TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber, 7)
        ElseIf LISBarcode8Bit = "0" Then
            TrackNumber = Mid(Barcode, 3, 8)
            SampleID = Mid(Barcode, 1, 2)
            LISTrackNumber = SampleID & TrackNumber
        End If
    End Sub

    ' Shows one result and queues a row for each test code the analyser's test name maps to.
    Private Sub AddLISResult(ByVal LISTestName As String, ByVal Result As String, ByVal TestType As String, Optional ByVal Result2 As String = "")
        ' No row is queued without both a result and a track number. The form-level fields set
        ' here are reused by later calls.
        If Result = "" Or TrackNumber = "" Then Exit Sub
        TestName = LISTestName
        LISTestCode = LISTestName
        ' The display uses the 8-character TrackNumber when it has that length, otherwise
        ' LISTrackNumber.
        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & Result & vbCrLf, True)
        ' Single quotes are doubled so that a name such as O'X does not break the filter
        ' expression. SampleID "02" selects the mappings with sequence 2, and every other sample
        ' selects sequence 1. Each matching test code gets its own row.
        For Each Row As DataRow In ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=" & If(SampleID = "02", 2, 1))
            TestCode = Row("Test_Code").ToString
            ' Codes for which ExistsDataTableSameRecord reports a match for this track are not
            ' added again.
            If TestCode <> "" AndAlso Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, Result, LISTestCode, "", LISMachineTestTime, Result2, TestType)
                ' Once more than 900 rows are pending they are saved in the middle of the message;
                ' the caller's final SaveLISImportedData saves the rest.
                If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
            End If
        Next
    End Sub

    ' Answers a host query: the pending tests of the track go out as header, patient, order and
    ' terminator frames, written to the serial port or, for TCP/IP (Port Nothing), queued in gFrame*.
    Private Sub SendASTMOrder(ByVal Port As SerialPort)
        Dim TestList As String = ""
        AssayType = If(SampleID = "03", "Urine", If(SampleID = "04", "CSF", "Serum"))
        UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
        SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
        da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
        ' CheckTestInDBResult is sent as its string form, so the procedure receives text.
        da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
        da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
        da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
        ' Clearing before Fill keeps patients from earlier queries out of the results.
        If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
        da.Fill(ds, "PatientTestList")
        With ds.Tables("PatientTestList")
            ' With no pending tests, nothing is written or queued and no response line is shown,
            ' so the analyser gets no order.
            If .Rows.Count < 1 Then Exit Sub
            ' Only the first word of the patient name is sent, cut to 20 characters.
            PatientName = Mid(.Rows(0)("PatientName").ToString.Split(" ")(0), 1, 20)
            PatientBirthdate = .Rows(0)("PatientBirthdate").ToString
            PatientSex = .Rows(0)("PatientSex").ToString
            For Each Row As DataRow In .Rows
                ' Each code is prefixed with "\^^^"; Mid(TestList, 2) later drops the leading "\",
                ' so GLU and UREA become "^^^GLU\^^^UREA", with "\" as the repeat delimiter.
                TestList = TestList & "\^^^" & Row("TEST_CODE").ToString
            Next
        End With
        ' The records go out in the order header, patient, order, terminator. The header declares
        ' the delimiters "|", "\", "^" and "&" that the other records use.
        Dim Records() As String = {"H|\^&||||||||||P|1", "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex,
                                   "O|1|" & LISTrackNumber & "||" & Mid(TestList, 2) & "|R||||||" & OrderType & "||||" & AssayType & "||||||||||Q", "L|1|N"}
        Dim Frames(3) As String
        For k As Integer = 0 To 3
            ' A frame is STX, frame number 1 to 4, the record, CR, ETX, two checksum characters
            ' and CRLF. The checksum covers the number, the record, the CR and the ETX.
            Frames(k) = Chr(2) & (k + 1) & Records(k) & vbCr & Chr(3) & CheckSumAnalyzerMachinSerialData(k + 1, Records(k) & vbCr, 0) & vbCrLf
        Next
        If Port Is Nothing Then
            ' The TCP listener is expected to send ENQ, the four order frames and EOT from these
            ' fields; ClearFrame empties them afterwards.
            gFrameENQ = Chr(5) : gFrameOrder0 = Frames(0) : gFrameOrder1 = Frames(1) : gFrameOrder2 = Frames(2) : gFrameOrder3 = Frames(3) : gFrameEOT = Chr(4)
        Else
            ' On serial ports the sequence is ENQ, then a SleepTime pause before each frame, then
            ' EOT; no acknowledgements are read between frames here.
            If Not Port.IsOpen Then Port.Open()
            Port.Write(Chr(5))
            For Each Frame As String In Frames
                Thread.Sleep(SleepTime)
                Port.Write(Frame)
            Next
            Port.Write(Chr(4))
        End If
        ' Replace turns "\^^^GLU\^^^UREA" into ",GLU,UREA", and Mid drops the leading comma.
        UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(TestList, "\^^^", ","), 2) & vbCrLf, True)
    End Sub

    ' ASTM E1394 records as the analysers send them: O gives the barcode (field 3, else field 4),
    ' Q a host query (answered unless AnswerQuery is False), R a result: test name in component 4 of
    ' field 3 (component 5 where component 4 is an assay number or empty), value in field 4.
    Private Sub AnalyzeASTMBufferData(ByVal QBuffer As String, ByVal Port As SerialPort, ByVal TestType As String, Optional ByVal AnswerQuery As Boolean = True)
        If QBuffer = "" Then Exit Sub
        ' Rows pending from an earlier message are discarded, so each buffer is saved on its own.
        dtLISResult.Rows.Clear()
        Try
            ' The code of the last character is compared with "21" through string conversion; a
            ' NAK is only logged and followed by a pause, and parsing goes on.
            SerialSignal = AscW(Strings.Right(QBuffer, 1))
            If SerialSignal = "21" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                Thread.Sleep(SleepTime)
            End If
            ' Frame prefixes such as STX plus a frame number stay in field 1, which is why only
            ' its last character, such as "R" from "<STX>1R", is used as the record type.
            For Each Record As String In QBuffer.Split(ControlChars.Cr)
                Dim f() As String = Record.Split("|"c)
                ' Pieces with fewer than three fields, such as frame trailers, are skipped.
                If f.Length < 3 Then Continue For
                Select Case Strings.Right(f(0).Trim, 1)
                    Case "O"
                        ' Fields 3 and 4 are joined and split on "^", and the first non-empty
                        ' component is used: an empty field 3 with "12345678^1" in field 4 gives
                        ' "12345678".
                        SetLISTrackNumber(If((f(2) & "^" & If(f.Length > 3, f(3), "")).Split("^"c).FirstOrDefault(Function(s) s.Trim <> ""), "").Trim)
                    Case "Q"
                        If AnswerQuery Then
                            Dim q() As String = f(2).Split("^"c)
                            ' Component 2 of the query field is used when it is present, otherwise
                            ' component 1: "^12345678" gives "12345678".
                            SetLISTrackNumber(If(q.Length > 1 AndAlso q(1).Trim <> "", q(1), q(0)).Trim)
                            SendASTMOrder(Port)
                        End If
                    Case "R"
                        Dim c() As String = f(2).Split("^"c)
                        If c.Length > 3 And f.Length > 3 Then
                            LISMachineTestTime = getLISMachineTestTime(Record, 12)
                            ' "^^^GLU" gives test GLU, and "^^^1^GLU" skips the numeric "1" and
                            ' uses GLU. A value of "5.4^mg" is stored as "5.4".
                            AddLISResult(If(c.Length > 4 AndAlso (c(3) = "" OrElse IsNumeric(c(3))), c(4), c(3)).Trim, f(3).Split("^"c)(0).Trim, TestType)
                        End If
                End Select
            Next
            ' BufferData is reset only on success; after an exception the buffer is left as it was
            ' and only the message is logged.
            SaveLISImportedData()
            BufferData = ""
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    ' Plain text reports, one "name value" line per result; a line headed ID, SID, Sample or u (ABX)
    ' carries the barcode as its last item.
    Private Sub AnalyzeTextLineData(ByVal QBuffer As String, ByVal TestType As String)
        dtLISResult.Rows.Clear()
        Try
            LISMachineTestTime = Now
            ' Lines are split on CR, LF, STX, ETX and EOT, and empty pieces are dropped.
            For Each Line As String In QBuffer.Split(New Char() {ControlChars.Cr, ControlChars.Lf, Chr(2), Chr(3), Chr(4)}, StringSplitOptions.RemoveEmptyEntries)
                ' "GLU 5.4", "GLU,5.4" and "GLU;5.4" all give the items GLU and 5.4.
                Dim Item() As String = Line.Split(New Char() {" "c, ControlChars.Tab, ","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                If Item.Length < 2 Then Continue For
                ' The header match ignores case and a trailing colon, so "id:" counts as ID.
                Select Case Item(0).TrimEnd(":"c).ToUpper
                    Case "ID", "SID", "SAMPLE", "SAMPLEID", "U"
                        ' "Sample ID 12345678" gives the header SAMPLE and the barcode "12345678".
                        SetLISTrackNumber(Item(UBound(Item)).TrimEnd(":"c))
                    Case Else
                        ' Results are tied to the current TrackNumber, so the ID line has to come
                        ' before them. Lines whose second item is not numeric, such as "GLU HIGH",
                        ' are ignored.
                        If IsNumeric(Item(1)) Then AddLISResult(Item(0), Item(1), TestType)
                End Select
            Next
            SaveLISImportedData()
            BufferData = ""
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    ' bioMerieux (VIDAS, VITEK) messages: "|"-separated fields named by two letters: ci sample,
    ' rt assay, ql qualitative and qn quantitative result, o2 organism, a1 antibiotic and a3 its MIC.
    Private Sub AnalyzeBCIBufferData(ByVal QBuffer As String, ByVal TestType As String)
        ' Qualitative holds the ql value until a qn or a3 field closes that test.
        Dim Qualitative As String = ""
        dtLISResult.Rows.Clear()
        Try
            LISMachineTestTime = Now
            For Each Field As String In QBuffer.Split("|"c)
                ' The first two characters name the field and the rest is its value: "ci12345678"
                ' gives key ci and value "12345678".
                Dim Value As String = Mid(Field, 3).Trim
                Select Case Strings.Left(Field, 2)
                    Case "ci"
                        SetLISTrackNumber(Value)
                    Case "rt", "a1"
                        TestName = Value
                    Case "ql"
                        Qualitative = Value
                    Case "qn", "a3"
                        ' An empty quantitative value falls back to the qualitative one, so
                        ' "rtHIV|qlNEG|qn" stores "NEG". The qualitative value is also passed as
                        ' Result2, then reset so it does not carry over to the next test.
                        AddLISResult(TestName, If(Value = "", Qualitative, Value), TestType, Qualitative)
                        Qualitative = ""
                    Case "o2"
                        AddLISResult("Organism", Value, TestType)
                End Select
            Next
            SaveLISImportedData()
            BufferData = ""
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
    End Sub
#End Region

#Region "Serial analysers"
    Private Sub AnalyzeBufferDataErba(ByVal QBuffer As String)
        ' The letter passed as TestType is stored in the last column of every queued result row.
        AnalyzeASTMBufferData(QBuffer, SerialPortErba, "B")
    End Sub

    Private Sub AnalyzeBufferDataPentra(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortPentra, "P")
    End Sub

    Private Sub AnalyzeBufferDataPentraABX(ByVal QBuffer As String)
        AnalyzeTextLineData(QBuffer, "P")
    End Sub

    Private Sub AnalyzeBufferDataImmulite2000(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortImmulite2000, "B")
    End Sub

    Private Sub AnalyzeBufferDataArchitect(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortArchitect, "B")
    End Sub

    Private Sub AnalyzeBufferDataAccess2(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortAccess2, "B")
    End Sub

    Private Sub AnalyzeBufferDataFUS2000Urine(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortFUS2000Urine, "U")
    End Sub

    Private Sub AnalyzeBufferDataCellDynRuby(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortCellDynRuby, "P")
    End Sub

    Private Sub AnalyzeBufferDataBioradD10(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortBioradD10, "B")
    End Sub

    Private Sub AnalyzeBufferDataBioradvariant(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortBioradVariant, "B")
    End Sub

    Private Sub AnalyzeBufferDataCelltacChemi(ByVal QBuffer As String)
        AnalyzeTextLineData(QBuffer, "B")
    End Sub

    Private Sub AnalyzeBufferDataADAMSA1cHA(ByVal QBuffer As String)
        AnalyzeTextLineData(QBuffer, "B")
    End Sub

    Private Sub AnalyzeBufferDataVIDAS(ByVal QBuffer As String)
        AnalyzeBCIBufferData(QBuffer, "B")
    End Sub

    Private Sub AnalyzeBufferDataVitek(ByVal QBuffer As String)
        ' An empty TestType is stored for these rows.
        AnalyzeBCIBufferData(QBuffer, "")
    End Sub

    Private Sub AnalyzeBufferDataIndiko(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortIndiko, "B")
    End Sub

    Private Sub AnalyzeBufferDataSTACompact(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, SerialPortSTACompact, "P")
    End Sub

    ' Sysmex CA: a query is answered with the frames of SendSysmexOrder; results are plain ASTM.
    Private Sub AnalyzeBufferDataSysmex(ByVal QBuffer As String)
        Try
            For Each Record As String In QBuffer.Split(ControlChars.Cr)
                If Strings.Right(Record.Split("|"c)(0).Trim, 1) = "Q" Then
                    ' OrderQuery holds the query record for SendSysmexOrder to build its frames
                    ' from; ENQ comes before the four frames and EOT after them.
                    OrderQuery = Record
                    If SerialPortSysmex.IsOpen = False Then SerialPortSysmex.Open()
                    SerialPortSysmex.Write(Chr(5))
                    For k As Integer = 0 To 3
                        SendSysmexOrder(k)
                    Next
                    SerialPortSysmex.Write(Chr(4))
                    UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf, True)
                End If
            Next
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
        ' The whole buffer is parsed again with AnswerQuery False, so its results are saved
        ' without answering the query a second time. This also runs when sending the order failed.
        AnalyzeASTMBufferData(QBuffer, SerialPortSysmex, "", False)
    End Sub

    ' Siemens Dimension: messages STX ... ETX, fields separated by FS. A result message "R" holds the
    ' sample number in field 4 and, from field 12, test name, result, units and error code per test.
    ' A completed poll or query is answered "N" (no request), a result "M" accepted.
    Private Sub AnalyzeBufferDataSiemensDimension(ByVal QBuffer As String)
        ' Splitting on STX gives one piece per message; any text before the first STX becomes the
        ' first piece.
        Dim Messages() As String = QBuffer.Split(Chr(2))
        Dim Reply As String = ""
        dtLISResult.Rows.Clear()
        Try
            For Each Message As String In Messages
                ' Text after ETX is cut off, and the rest is split on FS (character 28).
                Dim f() As String = Message.Split(Chr(3))(0).Split(Chr(28))
                If f(0) = "R" And f.Length > 12 Then
                    SetLISTrackNumber(f(3).Trim)
                    LISMachineTestTime = Now
                    ' Tests are read in groups of four starting at index 11. With 19 fields, t
                    ' takes the values 11 and 15, and the bound keeps t + 1 within the array.
                    For t As Integer = 11 To f.Length - 3 Step 4
                        AddLISResult(f(t).Trim, f(t + 1).Trim, "B")
                    Next
                End If
            Next
            SaveLISImportedData()
            ' A reply is sent only when the buffer, without trailing CR and LF, ends in ETX, that
            ' is when the last message is complete; that message's first letter decides the reply.
            If Strings.Right(QBuffer.TrimEnd(ControlChars.Cr, ControlChars.Lf), 1) = Chr(3) Then
                Dim Last As String = Strings.Left(Messages(UBound(Messages)), 1)
                If Last = "P" Or Last = "I" Then Reply = "N" & Chr(28)
                If Last = "R" Then Reply = "M" & Chr(28) & "A" & Chr(28) & Chr(28)
            End If
            If Reply <> "" Then
                If SerialPortSiemensDimension.IsOpen = False Then SerialPortSiemensDimension.Open()
                ' ACK goes ahead of the framed reply, and the checksum is placed between the reply
                ' and ETX.
                SerialPortSiemensDimension.Write(Chr(6) & Chr(2) & Reply & CheckSumSeimensDimensionSerialData(Reply) & Chr(3))
                UpdateText(TextBoxLISRespond, "Send: " & Strings.Left(Reply, 1) & vbCrLf, True)
            End If
            BufferData = ""
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
    End Sub
#End Region

#Region "TCP/IP ASTM analysers"
    Private Sub Handle_TCPIP_ASTM_Erba_Data(ByVal QBuffer As String)
        ' Passing Nothing as the port makes query answers go into the gFrame fields for the TCP
        ' listener to send.
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_Maglumi_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_VITROS_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_LIAISONXL_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_INDIKO_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_MACCURA_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub

    Private Sub Handle_TCPIP_ASTM_Advia_Data(ByVal QBuffer As String)
        AnalyzeASTMBufferData(QBuffer, Nothing, "B")
    End Sub
#End Region

End Class
