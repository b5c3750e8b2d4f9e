' Parses ASTM text buffers received over TCP/IP from two analyzer types and acts on three record
' kinds. O records set the current track number and sample ID in form-level fields. Q (host query)
' records look up ordered tests with a stored procedure and build ENQ, framed order and EOT
' strings in shared fields. R records map result test names to test codes and collect rows in
' dtLISResult, which SaveLISImportedData persists. Track and sample IDs live in shared fields, so
' an R record is stored against whichever O or Q record came before it, in this buffer or an
' earlier one.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Premier handler: for each Q record with ordered tests it builds a four-frame order reply,
    ''' and it stores results from R records; the frames are only written to fields, not to any
    ''' connection here.
    ''' </summary>
    Private Sub Handle_TCPIP_ASTM_Premier_Data(ByVal QBuffer As String)
        Dim strHeader As String
        Dim Lines() As String
        Dim Aup As Integer
        Dim sBatchID As String = ""
        Dim sTechnician As String = ""
        Dim sbyteData As System.Text.StringBuilder
        ' Rows from a previous buffer are dropped, so SaveLISImportedData only sees results parsed
        ' in this call.
        dtLISResult.Rows.Clear()
        Try
            ' SerialSignal holds the character code of the buffer's last character; code 21 is
            ' logged as a NAK, and parsing continues after a pause of SleepTime milliseconds.
            SerialSignal = AscW(Microsoft.VisualBasic.Right(QBuffer, 1))
            If SerialSignal = "21" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                System.Threading.Thread.Sleep(SleepTime)
            End If
            ' Splitting on CR leaves the text after the last CR as the final element, and Aup
            ' stops one short of it: for "H|..\rO|..\r" the array has three items, the last one
            ' empty, and items 0 and 1 are read.
            Lines = QBuffer.Split(vbCr)
            Aup = UBound(Lines) - 1
            For c As Integer = 0 To Aup

                ' Only the last character of the first field is used, so a record led by a frame
                ' number, as in "1H", still gives "H".
                strHeader = Strings.Right(Lines(c).Split("|")(0), 1)
                'BarcodeLabel -O record
                If strHeader = "O" Then
                    ' The first eight characters of the barcode component become the track number
                    ' and any remaining characters become the sample ID; PatientID keeps the whole
                    ' barcode.
                    TrackNumber = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 9)
                    PatientID = Lines(c).Split("|")(3).Split("^")(0).Trim
                    ' For barcode "12345678" in a year whose two-digit form begins with 2,
                    ' SampleID becomes "8" and TrackNumber becomes "21234567", while
                    ' LISTrackNumber keeps "12345678".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' Here the barcode starts with the sample ID: "0212345678" gives SampleID
                        ' "02", TrackNumber "12345678" and LISTrackNumber "0212345678".
                        TrackNumber = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 3, 8).Trim
                        SampleID = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                'Host Request -Q record
                If strHeader = "Q" Then
                    Dim Temp As String = ""
                    Dim commandH As String = ""
                    ' Field 2 holds track, batch and technician in components 1 to 3. A field with
                    ' fewer components raises an exception that the Catch logs, which ends the
                    ' parsing of this buffer.
                    TrackNumber = Mid(Trim(Lines(c).Split("|")(2).Split("^")(1)), 1, 8)
                    LISTrackNumber = TrackNumber
                    sBatchID = Trim(Lines(c).Split("|")(2).Split("^")(2))
                    sTechnician = Trim(Lines(c).Split("|")(2).Split("^")(3))

                    SampleID = Mid(Trim(Lines(c).Split("|")(2).Split("^")(1)), 9)
                    ' Only the 8-bit layout is remapped here; otherwise the first eight characters
                    ' stay the track number and the rest stay the sample ID.
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    ' OleDb binds ? placeholders by position, so the AddWithValue calls must stay
                    ' in this order, and their names are not matched. Null strings are sent as
                    ' empty text.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' Fill appends to an existing table, so rows from the previous query are
                    ' cleared first; on the first query the table does not exist yet and Fill
                    ' creates it.
                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")

                    With ds.Tables("PatientTestList")
                        ' With no ordered tests no frames are built and the next record in this
                        ' buffer is handled.
                        If .Rows.Count < 1 Then
                            Continue For
                        End If

                        ' Patient data comes from the first row only. The name is cut to its first
                        ' space-separated word and to at most 20 characters.
                        PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                        PatientBirthdate = .Rows(0)("PatientBirthdate")
                        PatientSex = .Rows(0)("PatientSex")
                        Temp = ""
                        ' Test codes GLU and ALT give Temp "\^^^GLU\^^^ALT"; the order record
                        ' later drops the leading backslash.
                        For x As Integer = 0 To .Rows.Count - 1
                            Temp = Temp & "\^^^" & .Rows(x)("TEST_CODE")
                        Next

                    End With
                    Dim sByteDataResult As System.Text.StringBuilder
                    sbyteData = New System.Text.StringBuilder
                    ' The ENQ string is rebuilt for each query that has tests and is kept in
                    ' gFrameENQ.
                    sbyteData.Append(Chr(5))
                    gFrameENQ = sbyteData.ToString

                    ' Each frame is STX, frame number, record text ending in CR, ETX, two checksum
                    ' characters and CR LF. Numbers start at 1 and would wrap from 7 to 0; with
                    ' four frames they run from 1 to 4.
                    Dim dWS_counter2 As Integer = 1
                    For a As Integer = 0 To 3
                        sByteDataResult = New System.Text.StringBuilder
                        sByteDataResult.Append(Chr(2))
                        sByteDataResult.Append(dWS_counter2)
                        If a = 0 Then
                            commandH = "H|\^&||||||||||P|1" & vbCr
                        ElseIf a = 1 Then
                            commandH = "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||||||||||||||||||" & vbCr
                        ElseIf a = 2 Then
                            ' The order record uses AssayType as it stood before this query,
                            ' because this handler never assigns it.
                            commandH = "O|1|" & LISTrackNumber & "^" & sBatchID & "^" & sTechnician & "||" & Mid(Temp, 2) & "|R||||||||||" & AssayType & "||||||||||O" & vbCr
                        Else
                            commandH = "L|1|F" & vbCr
                        End If
                        sByteDataResult.Append(commandH)
                        sByteDataResult.Append(Chr(3))
                        ' Only the first and last characters of the checksum string are appended,
                        ' so a two-character result is used as it is.
                        Dim CheckSum As String = CheckSumAnalyzerMachinSerialData(dWS_counter2, commandH, 0)
                        sByteDataResult.Append(Microsoft.VisualBasic.Left(CheckSum, 1))
                        sByteDataResult.Append(Microsoft.VisualBasic.Right(CheckSum, 1))
                        sByteDataResult.Append(Chr(13))
                        sByteDataResult.Append(Chr(10))

                        dWS_counter2 += 1
                        If dWS_counter2 = 8 Then
                            dWS_counter2 = 0
                        End If

                        ' Each frame goes into its own field by position: header, patient, order,
                        ' terminator.
                        If a = 0 Then gFrameOrder0 = sByteDataResult.ToString
                        If a = 1 Then gFrameOrder1 = sByteDataResult.ToString
                        If a = 2 Then gFrameOrder2 = sByteDataResult.ToString
                        If a = 3 Then gFrameOrder3 = sByteDataResult.ToString
                    Next
                    ' After four frames the counter stands at 5, so this block runs for every
                    ' built order. It sets the EOT string, logs the track and tests
                    ' ("\^^^GLU\^^^ALT" is logged as "GLU,ALT"), and resets the counter.
                    If dWS_counter2 = 5 Then
                        Dim sbyteDataEOT As System.Text.StringBuilder
                        sbyteDataEOT = New System.Text.StringBuilder
                        sbyteDataEOT.Append(Chr(4))
                        gFrameEOT = sbyteDataEOT.ToString
                        UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf &
                               "Tests: " & Mid(Temp.Replace("\^^^", ","), 2) & vbCrLf, True)
                        dWS_counter2 = 0
                    End If

                End If
                'Test Result -R record
                If strHeader = "R" Then
                    Dim ResultValue As String = ""
                    ' Component 3 of field 2 is the test name; an empty name skips the whole
                    ' record, including the save.
                    TestName = Lines(c).Split("|")(2).Split("^")(3)
                    If TestName <> "" Then
                        LISTestCode = TestName
                        ResultValue = Lines(c).Split("|")(3)
                        ' Field index 12 of the record is passed to getLISMachineTestTime to get
                        ' the test time.
                        LISMachineTestTime = getLISMachineTestTime(Lines(c), 12)
                        ' The display uses TrackNumber when it is eight characters long and
                        ' LISTrackNumber otherwise.
                        If ResultValue <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & ResultValue & vbCrLf, True)
                        ' Test names map to codes through LISTestCodeList. Sample ID "02" selects
                        ' the entries with TEST_NAME_SEQUENCE 2, and any other sample ID selects
                        ' those with 1. No match gives an empty array, so the loop below does not
                        ' run.
                        Dim Dr() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Dr IsNot Nothing Then
                            For dCount As Integer = 0 To Dr.GetUpperBound(0)
                                TestCode = Dr(dCount)("Test_Code")
                                If TestCode <> "" And ResultValue <> "" Then
                                    ' A code is added unless ExistsDataTableSameRecord returns
                                    ' True for this track and code. The table is flushed through
                                    ' SaveLISImportedData once it holds more than 900 rows.
                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, ResultValue, LISTestCode, "", LISMachineTestTime, "", "")
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If
                            Next
                            Dr = Nothing
                        End If
                        ' SaveLISImportedData runs after every R record that has a test name,
                        ' whether or not a row was added.
                        SaveLISImportedData()
                    End If
                End If
            Next
            ' BufferData is cleared once the buffer has been parsed.
            BufferData = ""
            Lines = Nothing
            strHeader = Nothing
        Catch ex As Exception
            ' An exception stops the parsing of the rest of the buffer and only its message is
            ' logged; rows added before it stay in dtLISResult until the next call clears them.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub
    ''' <summary>
    ''' Mindray handler: it routes records the same way, but it answers a query with one frame that
    ''' holds the whole message, sets EOT on a later buffer, and keeps only results from records
    ''' flagged F.
    ''' </summary>
    Private Sub Handle_TCPIP_ASTM_Mindray_Data(ByVal QBuffer As String)
        Dim strHeader As String
        Dim Lines() As String
        Dim Aup As Integer
        Dim sBatchID As String = ""
        Dim sTechnician As String = ""
        Dim sbyteData As System.Text.StringBuilder
        dtLISResult.Rows.Clear()
        Try
            SerialSignal = AscW(Microsoft.VisualBasic.Right(QBuffer, 1))
            If SerialSignal = "21" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                System.Threading.Thread.Sleep(SleepTime)
            End If
            ' When the last character's code is 21 or 15, the EOT string is set and any pending
            ' orderSend is left in place.
            If SerialSignal = "21" Or SerialSignal = "15" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                System.Threading.Thread.Sleep(SleepTime)
                Dim sbyteDataEOT As System.Text.StringBuilder
                sbyteDataEOT = New System.Text.StringBuilder
                sbyteDataEOT.Append(Chr(4))
                gFrameEOT = sbyteDataEOT.ToString
            Else
                ' orderSend is non-empty after a query has been answered. The next buffer that
                ' does not end in code 21 or 15 sets the EOT string and clears orderSend, so EOT
                ' follows each order once.
                If orderSend <> "" Then
                    Dim sbyteDataEOT As System.Text.StringBuilder
                    sbyteDataEOT = New System.Text.StringBuilder
                    sbyteDataEOT.Append(Chr(4))
                    gFrameEOT = sbyteDataEOT.ToString
                    orderSend = ""
                    UpdateText(TextBoxLISRespond, "Send: EOT" & vbCrLf, True)
                End If
            End If
            Lines = QBuffer.Split(vbCr)
            Aup = UBound(Lines) - 1
            For c As Integer = 0 To Aup

                strHeader = Strings.Right(Lines(c).Split("|")(0), 1)
                'BarcodeLabel -O record
                If strHeader = "O" Then
                    TrackNumber = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 9)
                    PatientID = Lines(c).Split("|")(3).Split("^")(0).Trim
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 3, 8).Trim
                        SampleID = Mid(Lines(c).Split("|")(3).Split("^")(0).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                'Host Request -Q record
                If strHeader = "Q" Then
                    Dim Temp As String = ""
                    Dim commandH As String = ""
                    ' The query component is not trimmed here, and both barcode layouts are
                    ' handled; batch and technician are not read, so they stay empty in the order
                    ' record.
                    TrackNumber = Mid(Lines(c).Split("|")(2).Split("^")(1), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(c).Split("|")(2).Split("^")(1), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(c).Split("|")(2).Split("^")(1), 3, 8)
                        SampleID = Mid(Lines(c).Split("|")(2).Split("^")(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                    ' The sample ID picks the assay type: "03" gives urine, "04" gives CSF, and
                    ' any other value, including "", gives serum. The result is passed both to the
                    ' query and to the order record.
                    If SampleID = "03" Then
                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "serum"
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")

                    With ds.Tables("PatientTestList")
                        If .Rows.Count < 1 Then
                            Continue For
                        End If

                        PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                        PatientBirthdate = .Rows(0)("PatientBirthdate")
                        PatientSex = .Rows(0)("PatientSex")
                        Temp = ""
                        For x As Integer = 0 To .Rows.Count - 1
                            ' Each test adds code and name, so code GLU with name Glucose gives
                            ' "\GLU^Glucose^^".
                            Temp = Temp & "\" & .Rows(x)("TEST_CODE") & "^" & .Rows(x)("TEST_NAME") & "^^"
                        Next

                    End With
                    Dim sByteDataResult As System.Text.StringBuilder
                    sbyteData = New System.Text.StringBuilder
                    sbyteData.Append(Chr(5))
                    gFrameENQ = sbyteData.ToString
                    ' The whole reply is one frame numbered 1, whose text is the header, patient,
                    ' order and terminator records joined by CR.
                    sByteDataResult = New System.Text.StringBuilder
                    sByteDataResult.Append(Chr(2))
                    Dim dWS_counter2 As Integer
                    dWS_counter2 = 1
                    sByteDataResult.Append(dWS_counter2)
                    ' The short message form is used only when Temp is empty; otherwise the full
                    ' patient and order records are built.
                    If Temp = "" Then
                        commandH = "H|\^&||||||||||P|1" & vbCr
                        commandH = commandH & "P|1||||" & PatientName & "|||" & PatientSex & vbCr
                        commandH = commandH & "O|1|" & LISTrackNumber & "|" & LISTrackNumber & "|" & Mid(Temp, 2) & "|R||||||C||||" & AssayType & vbCr
                        commandH = commandH & "L|1|N" & vbCr
                    Else
                        commandH = "H|\^&||||||||||SA|1394-97|20090910102501" & vbCr
                        commandH = commandH & "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||||||||||||||||||" & vbCr
                        commandH = commandH & "O|1|" & LISTrackNumber & "^" & sBatchID & "^" & sTechnician & "|" & LISTrackNumber & "|" & Mid(Temp, 2) & "|R||||||||||" & AssayType & "||||||||||Q|||||" & vbCr
                        commandH = commandH & "L|1|N" & vbCr
                    End If
                    ' orderSend keeps the message text, which marks an order as outstanding for
                    ' the next buffer.
                    orderSend = commandH
                    sByteDataResult.Append(commandH)
                    sByteDataResult.Append(Chr(3))
                    Dim CheckSum As String = CheckSumAnalyzerMachinSerialData(dWS_counter2, commandH, 0)
                    sByteDataResult.Append(Microsoft.VisualBasic.Left(CheckSum, 1))
                    sByteDataResult.Append(Microsoft.VisualBasic.Right(CheckSum, 1))
                    sByteDataResult.Append(Chr(13))
                    sByteDataResult.Append(Chr(10))
                    gFrameOrder0 = sByteDataResult.ToString
                    ' With Temp "\GLU^Glucose^^" the log shows "GLU^Glucose^^", because "\^^^"
                    ' does not occur in this format.
                    UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf &
                               "Tests: " & Mid(Temp.Replace("\^^^", ","), 2) & vbCrLf, True)
                End If
                'Test Result -R record
                If strHeader = "R" Then
                    Dim ResultValue As String = ""
                    ' A record is taken only when component 3 of field 2 is "F" and a track number
                    ' has already been set by an O or Q record, in this buffer or an earlier one.
                    If Lines(c).Split("|")(2).Split("^")(3) = "F" And TrackNumber <> "" Then
                        TestName = Lines(c).Split("|")(2).Split("^")(1)
                        LISMachineTestTime = getLISMachineTestTime(Lines(c), 12)
                        LISTestCode = TestName
                        ResultValue = Lines(c).Split("|")(3).Split("^")(0).Trim
                        ' Non-numeric text is kept as sent. Rounding to 2 places turns
                        ' "5.678" into 5.68.
                        If ResultValue <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & IIf(IsNumeric(ResultValue), Math.Round(Val(ResultValue), 2), ResultValue) & vbCrLf, True)
                        Dim Dr() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Dr IsNot Nothing Then
                            For dCount As Integer = 0 To Dr.GetUpperBound(0)
                                TestCode = Dr(dCount)("Test_Code")
                                If TestCode <> "" And ResultValue <> "" Then
                                    ' A result of exactly "-268435455.000000" is not stored,
                                    ' although it still appears in the display line above.
                                    If ResultValue <> "-268435455.000000" Then
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            ' A numeric value is stored rounded, and the last
                                            ' column is "B".
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, IIf(IsNumeric(ResultValue), Math.Round(Val(ResultValue), 2), ResultValue), LISTestCode, "", LISMachineTestTime, "", "B")
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        ' For an F record the save runs here and again below; records that are not
                        ' F reach only the save below.
                        SaveLISImportedData()
                    End If
                    SaveLISImportedData()
                End If
            Next
            BufferData = ""
            Lines = Nothing
            strHeader = Nothing
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub

End Class
