' Handles text buffers received from two serial-connected analyzers, using an ASTM-style record
' layout, with one handler per analyzer. Each handler splits the buffer into records and
' dispatches on the record type letter. O records set the current track and sample. Q records look
' up the ordered tests through a stored procedure and answer on that analyzer's serial port with
' ENQ, four framed records and EOT. R records map the analyzer's test name to LIS test codes,
' queue rows in dtLISResult and save them. TrackNumber, LISTrackNumber and SampleID are form-level
' fields written by O and Q records and read by later R records, so the order of records in a
' buffer, and across calls, decides which track a result is stored under.
Imports System.Text
Imports System.Runtime.Remoting.Contexts
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form



    Private Sub AnalyzeBufferDataLauraXL(ByVal QBuffer As String)
        Dim RecordType As String
        Dim RecordSequenceNo As Integer
        Dim Record As String
        ' Each buffer starts with an empty result table, so rows from an earlier call are dropped
        ' here unless SaveLISImportedData has already handled them.
        dtLISResult.Rows.Clear()
        Try

            ' The loop stops at UBound - 1, so the piece after the final CR is never read. For
            ' example, "1H|..\r2O|..\r" splits into three pieces and only the first two are
            ' parsed.
            Dim Records() As String = QBuffer.Split(vbCr)
            For i As Integer = 0 To UBound(Records) - 1
                ' The type is the last character of the first field, so a frame-number prefix is
                ' ignored. For example, "3R|1|^^^X|.." has the first field "3R", which gives "R".
                RecordType = Strings.Right(Records(i).Split("|")(0).Trim(), 1)
                If RecordType = "O" Then

                    ' The barcode is the second caret component of the third field: its first 8
                    ' characters become the track and the rest the sample. For example,
                    ' "^1234567803" gives track "12345678" and sample "03".
                    TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 9)
                    PatientID = Records(i).Split("|")(2).Split("^")(1)

                    ' In 8-character barcode mode, the last track character becomes SampleID, and
                    ' the track is rebuilt from the first digit of the two-digit current year plus
                    ' the first seven characters. For example, "12345678" gives SampleID "8" and
                    ' that year digit followed by "1234567".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Strings.Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' In mode "0", the first two characters are SampleID and the next eight
                        ' are the track, and LISTrackNumber rejoins them. For example,
                        ' "0312345678" gives "03", "12345678" and "0312345678". For any other mode
                        ' value, the 8-plus-rest split above stays.
                        TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 3, 8)
                        SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If


                ' A query from the analyzer asking for orders. Here the barcode comes from the
                ' first caret component, not the second as in O records.
                If RecordType = "Q" Then
                    Dim TestCodeTempText As String = ""


                    TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Strings.Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 3, 8)
                        SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' The sample code selects the specimen type sent both to the procedure and in
                    ' the order record; any other value, including empty, means Serum.
                    If SampleID = "03" Then
                        AssayType = "Urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "Serum"

                    End If

                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)

                    ' OleDb binds "?" placeholders by position, so the parameters below must be
                    ' added in this order; their names are only labels. Appending "" turns a
                    ' Nothing field into an empty string.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"

                    da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber & "")
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName & "")
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID & "")
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType & "")


                    ' The table is cleared first because Fill would otherwise append these rows to
                    ' those of the previous query.
                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")
                    If Not IsNothing(ds.Tables("PatientTestList")) Then
                        ' With no rows, nothing at all is written to the port, so the query gets
                        ' no reply.
                        If ds.Tables("PatientTestList").Rows.Count > 0 Then
                            ' Only the name up to its first space is sent, cut to 20 characters.
                            ' For example, "ALPHA BETA" gives "ALPHA".
                            PatientName = Strings.Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                            PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")

                            TestCodeTempText = ""
                            ' Builds a repeat-delimited test list. For example, codes A1 and B2
                            ' give "\^^^A1\^^^B2"; the leading backslash is removed with Mid(...,
                            ' 2) wherever the list is sent or shown.
                            For RecordSequenceNo1 As Integer = 0 To ds.Tables("PatientTestList").Rows.Count - 1


                                TestCodeTempText = TestCodeTempText & "\^^^" & ds.Tables("PatientTestList").Rows(RecordSequenceNo1)("TEST_CODE")

                            Next
                            ' ENQ announces the transmission. The port is opened on demand before
                            ' every write, so a closed port is reopened rather than failing.
                            Dim builder As New StringBuilder
                            builder.Append(Chr(5))
                            If (SerialPortLauraXL.IsOpen = False) Then
                                SerialPortLauraXL.Open()
                            End If

                            SerialPortLauraXL.Write(builder.ToString)
                            UpdateText(TextBoxLISRespond, vbCrLf & "Send ENQ" & vbCrLf, True)
                            ' The frame number starts at 1 for the first record after ENQ.
                            RecordSequenceNo = 1

                            ' Four frames are sent: header, patient, order and terminator.
                            For j As Integer = 0 To 3
                                Dim builderUploadText As New StringBuilder
                                ' Each frame is STX, the frame number, the record text, ETX, two
                                ' checksum characters and CR LF.
                                builderUploadText.Append(Chr(2))
                                builderUploadText.Append(RecordSequenceNo)
                                If j = 0 Then
                                    Record = "H|\^&||||||||||P|1" & vbCr
                                ElseIf j = 1 Then
                                    If TestCodeTempText = "" Then
                                        ' With an empty test list, the Q record assigned next
                                        ' overwrites this P record, so the second frame carries
                                        ' the query instead.
                                        Record = "P|1|" & TrackNumber & "|" & TrackNumber & "|" & TrackNumber & "|" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "|" & vbCr
                                        Record = "Q|1|" & LISTrackNumber & "||ALL||||||||A" & vbCr


                                    Else
                                        Record = "P|1|" & TrackNumber & "|" & TrackNumber & "|" & TrackNumber & "|" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "|" & vbCr
                                    End If
                                ElseIf j = 2 Then
                                    If TestCodeTempText = "" Then
                                        Record = "L|1" & vbCr
                                    Else

                                        ' The specimen id is LISTrackNumber, so in mode "0" the
                                        ' full ten-character barcode is echoed back. The test list
                                        ' follows without its leading backslash, then OrderType
                                        ' and AssayType in later fields.
                                        Record = "O|1|" & LISTrackNumber & "||" & Strings.Mid(TestCodeTempText, 2) & "|||||||" & OrderType & "||||" & AssayType & "|" & vbCr
                                    End If

                                Else
                                    Record = "L|1" & vbCr
                                    ' With an empty test list, the terminator frame carries no
                                    ' record text.
                                    If TestCodeTempText = "" Then
                                        Record = ""

                                    End If

                                End If
                                builderUploadText.Append(Record)
                                builderUploadText.Append(Chr(3))


                                ' The checksum is computed over the frame number and record text.
                                ' Only the first and last characters of the returned string are
                                ' sent, so a two-character result passes through unchanged.
                                Dim RecordheckSum As String = CheckSumAnalyzerMachinSerialData(RecordSequenceNo, Record, 0)
                                builderUploadText.Append(Strings.Left(RecordheckSum, 1))
                                builderUploadText.Append(Strings.Right(RecordheckSum, 1))
                                builderUploadText.Append(vbCr)
                                builderUploadText.Append(vbLf)


                                ' Frame numbers cycle 1 to 7 and then 0, as in ASTM modulo-8
                                ' numbering; with four frames they run 1, 2, 3, 4.
                                RecordSequenceNo = RecordSequenceNo + 1
                                If (RecordSequenceNo = 8) Then
                                    RecordSequenceNo = 0
                                End If
                                If (SerialPortLauraXL.IsOpen = False) Then
                                    SerialPortLauraXL.Open()
                                End If

                                SerialPortLauraXL.Write(builderUploadText.ToString)
                            Next
                            Dim builderEndRecord As New StringBuilder
                            ' EOT closes the transmission begun by ENQ.
                            builderEndRecord.Append(Chr(4))
                            If (SerialPortLauraXL.IsOpen = False) Then
                                SerialPortLauraXL.Open()
                            End If

                            SerialPortLauraXL.Write(builderEndRecord.ToString)
                            ' Logs the tests as a comma list. For example, "\^^^A1\^^^B2" becomes
                            ' ",A1,B2" after Replace, and "A1,B2" after Mid.
                            UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Strings.Mid(Replace(TestCodeTempText, "\^^^", ","), 2) & vbCrLf, True)
                        End If
                    End If

                End If


                ' A result record is stored under whatever track and sample the latest O or Q
                ' record set, possibly one from an earlier buffer, because these are form fields.
                If RecordType = "R" Then

                    Dim TestResult As String = ""
                    TestName = Records(i).Split("|")(2).Split("^")(3)
                    LISMachineTestTime = getLISMachineTestTime(Records(i), 12)
                    ' Pads the analyzer's test name to four characters. For example, "7" gives
                    ' "0007", while "12345" is cut to "2345".
                    LISTestCode = Strings.Right("000" & Records(i).Split("|")(2).Split("^")(3), 4)
                    TestResult = Records(i).Split("|")(3)

                    If TestResult <> "" Then
                        ' The track shown is TrackNumber when it has 8 characters, otherwise
                        ' LISTrackNumber.
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                    End If

                    Dim ListOfOnMachineTestCode As DataRow()

                    ' SampleID "02" selects mapping rows with TEST_NAME_SEQUENCE 2; every other
                    ' sample uses 1. IIf evaluates both Select calls before choosing. One analyzer
                    ' test name can map to several LIS codes, and each is added.
                    ListOfOnMachineTestCode = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))


                    If ListOfOnMachineTestCode IsNot Nothing Then
                        ' Select returns an array; when it is empty, GetUpperBound(0) is -1 and
                        ' the loop body is skipped.
                        For I3 As Integer = 0 To ListOfOnMachineTestCode.GetUpperBound(0)


                            TestCode = ListOfOnMachineTestCode(I3)("Test_Code")


                            If TestCode <> "" And TestResult <> "" Then
                                ' A track and code pair already in the table is not added twice,
                                ' and empty codes or results are skipped.
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    ' The values must follow dtLISResult's column order; the final
                                    ' column is empty here and "B" in the second handler.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, LISTestCode, "", LISMachineTestTime, "", "")
                                    ' Flushes early once more than 900 rows are queued.
                                    If dtLISResult.Rows.Count > 900 Then

                                        SaveLISImportedData()

                                    End If
                                End If
                            End If


                        Next
                    End If
                    ' Saves after every R record, so each result is stored as it is parsed rather
                    ' than at the end of the buffer.
                    SaveLISImportedData()

                End If

            Next
            Records = Nothing
            RecordType = Nothing


        Catch ex As Exception

            ' Any exception, such as an index error from a record with too few fields or a
            ' database or port failure, stops the rest of the buffer and is only logged.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)

        End Try

    End Sub
    ''' <summary>
    ''' Same flow as the handler above. The differences are which caret component holds the barcode,
    ''' extra fields in the patient, query, order and terminator records, a guard on R records, and
    ''' unpadded test codes.
    ''' </summary>
    Private Sub AnalyzeBufferDataMAGLUMI(ByVal QBuffer As String)
        Dim RecordType As String
        Dim RecordSequenceNo As Integer
        Dim Record As String
        dtLISResult.Rows.Clear()
        Try

            Dim Records() As String = QBuffer.Split(vbCr)
            For i As Integer = 0 To UBound(Records) - 1
                RecordType = Strings.Right(Records(i).Split("|")(0).Trim(), 1)
                If RecordType = "O" Then

                    ' Unlike the first handler, O records read the first caret component and Q
                    ' records the second.
                    TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 9)
                    PatientID = Records(i).Split("|")(2).Split("^")(0)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Strings.Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 3, 8)
                        SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(0), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                If RecordType = "Q" Then
                    Dim TestCodeTempText As String = ""


                    TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Strings.Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 3, 8)
                        SampleID = Strings.Mid(Records(i).Split("|")(2).Split("^")(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    If SampleID = "03" Then
                        AssayType = "Urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "Serum"

                    End If

                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)

                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"

                    da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber & "")
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName & "")
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID & "")
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType & "")


                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")
                    If Not IsNothing(ds.Tables("PatientTestList")) Then
                        If ds.Tables("PatientTestList").Rows.Count > 0 Then
                            PatientName = Strings.Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                            PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")

                            TestCodeTempText = ""
                            For RecordSequenceNo1 As Integer = 0 To ds.Tables("PatientTestList").Rows.Count - 1

                                TestCodeTempText = TestCodeTempText & "\^^^" & ds.Tables("PatientTestList").Rows(RecordSequenceNo1)("TEST_CODE")

                            Next
                            Dim builder As New StringBuilder
                            builder.Append(Chr(5))
                            If (SerialPortMAGLUMI.IsOpen = False) Then
                                SerialPortMAGLUMI.Open()
                            End If

                            SerialPortMAGLUMI.Write(builder.ToString)
                            UpdateText(TextBoxLISRespond, vbCrLf & "Send ENQ" & vbCrLf, True)
                            RecordSequenceNo = 1

                            For j As Integer = 0 To 3
                                Dim builderUploadText As New StringBuilder
                                builderUploadText.Append(Chr(2))
                                builderUploadText.Append(RecordSequenceNo)
                                If j = 0 Then
                                    Record = "H|\^&||||||||||P|1" & vbCr
                                ElseIf j = 1 Then
                                    If TestCodeTempText = "" Then
                                        ' The patient record repeats the track once more and
                                        ' carries many trailing empty fields. When there are no
                                        ' tests, the query record assigned next replaces it, with
                                        ' a caret-prefixed id, "^^^ALL" and the final "X".
                                        Record = "P|1|" & TrackNumber & "|" & TrackNumber & "|" & TrackNumber & "|" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||" & TrackNumber & "||||||||||||||||" & vbCr
                                        Record = "Q|1|^" & LISTrackNumber & "||^^^ALL||||||||X" & vbCr


                                    Else
                                        Record = "P|1|" & TrackNumber & "|" & TrackNumber & "|" & TrackNumber & "|" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||" & TrackNumber & "||||||||||||||||" & vbCr
                                    End If
                                ElseIf j = 2 Then
                                    If TestCodeTempText = "" Then
                                        Record = "L|1" & vbCr
                                    Else

                                        ' This order record adds "S" after the test list and "Q"
                                        ' near its end, beyond the fields sent by the first
                                        ' handler.
                                        Record = "O|1|" & LISTrackNumber & "||" & Strings.Mid(TestCodeTempText, 2) & "|S||||||" & OrderType & "||||" & AssayType & "||||||||||Q|" & vbCr
                                    End If
                                Else
                                    ' The terminator includes the "F" flag; it is blanked when the
                                    ' test list is empty.
                                    Record = "L|1|F" & vbCr
                                    If TestCodeTempText = "" Then
                                        Record = ""

                                    End If

                                End If
                                builderUploadText.Append(Record)
                                builderUploadText.Append(Chr(3))


                                Dim RecordheckSum As String = CheckSumAnalyzerMachinSerialData(RecordSequenceNo, Record, 0)
                                builderUploadText.Append(Strings.Left(RecordheckSum, 1))
                                builderUploadText.Append(Strings.Right(RecordheckSum, 1))
                                builderUploadText.Append(vbCr)
                                builderUploadText.Append(vbLf)


                                RecordSequenceNo = RecordSequenceNo + 1
                                If (RecordSequenceNo = 8) Then
                                    RecordSequenceNo = 0
                                End If
                                If (SerialPortMAGLUMI.IsOpen = False) Then
                                    SerialPortMAGLUMI.Open()
                                End If

                                SerialPortMAGLUMI.Write(builderUploadText.ToString)
                            Next
                            Dim builderEndRecord As New StringBuilder
                            builderEndRecord.Append(Chr(4))
                            If (SerialPortMAGLUMI.IsOpen = False) Then
                                SerialPortMAGLUMI.Open()
                            End If

                            SerialPortMAGLUMI.Write(builderEndRecord.ToString)
                            UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Strings.Mid(Replace(TestCodeTempText, "\^^^", ","), 2) & vbCrLf, True)
                        End If
                    End If

                End If
                If RecordType = "R" Then

                    Dim TestResult As String = ""

                    ' Only result records whose third field has exactly four caret components are
                    ' used, and only once a track is known; all others are skipped silently.
                    If Records(i).Split("|")(2).Split("^").Length() = 4 And TrackNumber <> "" Then
                        TestName = Records(i).Split("|")(2).Split("^")(3)
                        ' Here the LIS test code is the analyzer's test name itself, with no zero
                        ' padding.
                        LISTestCode = TestName
                        TestResult = Records(i).Split("|")(3)
                        LISMachineTestTime = getLISMachineTestTime(Records(i), 12)

                        If TestResult <> "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                        End If

                        Dim ListOfOnMachineTestCode As DataRow()

                        ListOfOnMachineTestCode = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))


                        If ListOfOnMachineTestCode IsNot Nothing Then
                            For I3 As Integer = 0 To ListOfOnMachineTestCode.GetUpperBound(0)


                                TestCode = ListOfOnMachineTestCode(I3)("Test_Code")


                                If TestCode <> "" And TestResult <> "" Then
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        ' The final column is "B" for this analyzer's rows.
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, LISTestCode, "", LISMachineTestTime, "", "B")
                                        If dtLISResult.Rows.Count > 900 Then

                                            SaveLISImportedData()

                                        End If
                                    End If
                                End If


                            Next
                        End If
                        ' As in the first handler, every accepted result record triggers a save.
                        SaveLISImportedData()

                    End If

                End If

            Next
            Records = Nothing
            RecordType = Nothing


        Catch ex As Exception

            ' Errors end processing of this buffer; rows not yet saved remain in dtLISResult until
            ' the next call clears it.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)

        End Try

    End Sub
End Class
