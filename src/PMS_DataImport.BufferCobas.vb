' Reads analyzer link traffic made of pipe-delimited records and acts on each record by its type
' letter. Order records set the current track and sample numbers. Query records look up pending
' tests in the database and send a framed reply on the serial port. Result records are matched to
' local test codes and saved. Track, sample and patient values are form fields, so a result record
' uses whatever an earlier order or query record left there. ReplaceETB joins continued frames by
' cutting out the text from each ETB to the following STX and frame digit.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Drawing.Printing
Imports System.Text

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "CP8000"
    ''' <summary>
    ''' Splits the buffer into CR-terminated records and handles the O, Q and R types. The handling
    ''' depends on LISDataFormat ("Format 1" to "Format 3") and LISBarcode8Bit. Rows queue in
    ''' dtLISResult, which is emptied first, so each call saves only its own results.
    ''' </summary>
    Private Sub AnalyzeBufferDataCobas(ByVal QBuffer As String)
        Dim STX As String
        Dim LisRecord() As String
        Dim LisAssayCode As String = ""
        Dim LisAssayName As String = ""
        Dim LISResult As String = ""
        Dim LISUnit As String = ""
        Dim LISFlag As String = ""

        dtLISResult.Rows.Clear()

        Try
            ' Trimming first keeps a leading or trailing CR or space from producing an empty first
            ' or last record.
            LisRecord = QBuffer.Trim().Split(Chr(13))
            For i = 0 To UBound(LisRecord) - 1
                ' The type letter is the last character of the first field, so a leading STX and
                ' frame digit are ignored: "<STX>2Q|1|..." gives "Q".
                STX = Strings.Right((LisRecord(i).Split("|"))(0).Trim(), 1)
                If STX = "O" Then
                    ' Format 1 reads the ID from component 1 of the third field; Formats 2 and 3
                    ' read it from component 0.
                    If LISDataFormat = "Format 1" Then
                        ' For an ID "0212345678", the track is characters 3 to 10 ("12345678"),
                        ' the sample ID is the first two ("02") and LISTrackNumber joins them
                        ' back.
                        TrackNumber = Mid(LisRecord(i).Split("|")(2).Split("^")(1), 3, 8).Trim
                        SampleID = Mid(LisRecord(i).Split("|")(2).Split("^")(1), 1, 2).Trim
                        LISTrackNumber = SampleID & TrackNumber
                        PatientID = (LisRecord(i).Split("|")(2).Split("^")(1)).Trim()
                    ElseIf LISDataFormat = "Format 2" Then
                        TrackNumber = Mid(LisRecord(i).Split("|")(2).Split("^")(0).Trim(), 3, 8)
                        SampleID = Mid(LisRecord(i).Split("|")(2).Split("^")(0).Trim(), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                        PatientID = (LisRecord(i).Split("|")(2).Split("^")(0)).Trim()
                    ElseIf LISDataFormat = "Format 3" Then
                        TrackNumber = Mid(LisRecord(i).Split("|")(2).Split("^")(0).Trim(), 3, 8)
                        SampleID = Mid(LisRecord(i).Split("|")(2).Split("^")(0).Trim(), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                        PatientID = (LisRecord(i).Split("|")(2).Split("^")(0)).Trim()
                    End If


                End If


                If STX = "Q" Then

                    ' Q records with four or fewer components in the third field get no reply.
                    If LisRecord(i).Trim.Split("|")(2).Split("^").Length > 4 Then

                        Dim QBuffer1 As String = ""
                        Dim FrameData As String = ""
                        ' The third field's component 2 holds the track in its first 8 characters
                        ' and the sample ID after them. "12345678XY" gives track "12345678" and
                        ' sample "XY".
                        TrackNumber = Mid(LisRecord(i).Trim.Split("|")(2).Split("^")(2).Trim, 1, 8)
                        LISTrackNumber = TrackNumber
                        SampleID = Mid(LisRecord(i).Trim.Split("|")(2).Split("^")(2).Trim, 9)
                        LisAssayName = Trim(LisRecord(i).Trim.Split("|")(2).Split("^")(3).Trim)
                        LisAssayCode = Trim(LisRecord(i).Trim.Split("|")(2).Split("^")(4).Trim)
                        ' Unit, result and flag are optional. Each read is guarded by the
                        ' component count, so a short query yields empty strings instead of an
                        ' index error.
                        LISUnit = If(LisRecord(i).Trim.Split("|")(2).Split("^").Length > 5, Trim(LisRecord(i).Trim.Split("|")(2).Split("^")(5).Trim), "")
                        LISResult = If(LisRecord(i).Trim.Split("|")(2).Split("^").Length > 7, Trim(LisRecord(i).Trim.Split("|")(2).Split("^")(7).Trim), "")
                        LISFlag = If(LisRecord(i).Trim.Split("|")(2).Split("^").Length > 8, Trim(LisRecord(i).Trim.Split("|")(2).Split("^")(8).Trim), "")

                        ' In 8-bit mode the last barcode character becomes the sample ID. The
                        ' track becomes the first digit of the two-digit year plus the first 7
                        ' barcode characters: "12345678" in a year ending in 24 gives sample "8"
                        ' and track "21234567".
                        If LISBarcode8Bit = "1" Then
                            SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                            TrackNumber = Microsoft.VisualBasic.Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim(), 7)

                        ElseIf LISBarcode8Bit = "0" Then

                            ' Mode "0" re-reads component 2 with the same 2+8 layout as order
                            ' records, overwriting the track and sample ID set just above.
                            TrackNumber = Mid(LisRecord(i).Split("|")(2).Split("^")(2).Trim, 3, 8)
                            SampleID = Mid(LisRecord(i).Split("|")(2).Split("^")(2).Trim(), 1, 2)
                            LISTrackNumber = SampleID & TrackNumber
                        End If
                        ' The sample ID selects the assay type. A one-character ID from 8-bit mode
                        ' never equals "03" or "04", so it always maps to Serum.
                        If SampleID = "03" Then
                            AssayType = "Urine"
                        ElseIf SampleID = "04" Then
                            AssayType = "CSF"
                        Else
                            AssayType = "Serum"
                        End If

                        ' OleDb binds "?" placeholders by position, not by name, so the
                        ' AddWithValue calls below must stay in this order.
                        SqlText = "exec spTestListOnServiceTrackLISWithPatient " _
                            & "@TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?" _
                            & ", @SampleID=?" _
                            & ", @AssayType=?"
                        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                        da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber)
                        da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                        da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                        da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID)
                        da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType)
                        ' Fill adds to an existing table, so the previous query's rows are cleared
                        ' first to keep them out of this reply.
                        If ds.Tables("PatientTestList") IsNot Nothing Then
                            ds.Tables("PatientTestList").Clear()
                        End If

                        da.Fill(ds, "PatientTestList")
                        If Not IsNothing(ds.Tables("PatientTestList")) Then
                            ' Defaults are set first so that a track with no database rows still
                            ' gets a reply, just without tests.
                            PatientName = ""
                            PatientBirthdate = Now.Date
                            PatientSex = "M"
                            QBuffer1 = ""
                            If ds.Tables("PatientTestList").Rows.Count > 0 Then
                                PatientName = Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                                PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                                PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")
                                For ii As Integer = 0 To ds.Tables("PatientTestList").Rows.Count - 1
                                    ' Each test becomes "\^^^code^". For codes 10 and 20 the
                                    ' result is "\^^^10^\^^^20^", and the later Mid(...,2) drops
                                    ' the leading backslash so the remaining ones separate
                                    ' repeated test entries.
                                    QBuffer1 = QBuffer1 & "\^^^" & ds.Tables("PatientTestList").Rows(ii)("TEST_CODE") & "^"
                                Next
                            End If
                            Dim bb As New StringBuilder
                            ' ENQ opens the transmission. The port is opened on demand before each
                            ' write.
                            bb.Append(Chr(5))

                            If Not SerialPortCobas.IsOpen = True Then
                                SerialPortCobas.Open()
                            End If

                            SerialPortCobas.Write(bb.ToString)

                            Dim frameno As Integer = 1
                            ' Exactly four frames are sent, header, patient, order and terminator,
                            ' so frame numbers run 1 to 4.
                            For i1 = 0 To 3
                                Dim a1 As New StringBuilder
                                a1.Append(Chr(2))
                                ' Each frame is STX, frame number digit, record text, ETX, two
                                ' checksum characters, CR LF.
                                a1.Append(frameno)
                                If i1 = 0 Then
                                    FrameData = "H|\^&|||AlnoLia^1|||||H7600|TSDWN^REPLY|P|1" & ControlChars.Cr
                                ElseIf i1 = 1 Then
                                    FrameData = "P|1" & ControlChars.Cr
                                ElseIf i1 = 2 Then
                                    FrameData = "O|1|" & LISTrackNumber & "|" & LisAssayName & "^" & LisAssayCode & "^" & LISUnit & "^^" & LISResult & "^" & LISFlag & "|" & Mid(QBuffer1, 2) & "|R||20050705093416||||A||||1||||||||||O" & ControlChars.Cr
                                    ' With no tests found, the order record is rebuilt with action
                                    ' code "C" in place of "A".
                                    If QBuffer1 = "" Then
                                        FrameData = "O|1|" & LISTrackNumber & "|" & LisAssayName & "^" & LisAssayCode & "^" & LISUnit & "^^" & LISResult & "^" & LISFlag & "|" & Mid(QBuffer1, 2) & "|R||20230705093416||||C||||1||||||||||O" & ControlChars.Cr
                                    End If
                                Else
                                    FrameData = "L|1|N" & ControlChars.Cr
                                End If

                                a1.Append(FrameData)

                                a1.Append(Chr(3))

                                ' The checksum is computed over the frame number and record text.
                                ' Its first and last characters are appended as the two checksum
                                ' characters.
                                Dim CheckSum As String = CheckSumAnalyzerMachinSerialData(frameno, FrameData, 0)

                                a1.Append(Microsoft.VisualBasic.Left(CheckSum, 1))
                                a1.Append(Microsoft.VisualBasic.Right(CheckSum, 1))
                                a1.Append(ControlChars.Cr)
                                a1.Append(ControlChars.Lf)

                                frameno = frameno + 1
                                ' Frame numbers cycle 1..7 then 0, so a digit never exceeds one
                                ' character.
                                If frameno = 8 Then
                                    frameno = 0
                                End If


                                If Not SerialPortCobas.IsOpen = True Then
                                    SerialPortCobas.Open()
                                End If
                                SerialPortCobas.Write(a1.ToString)
                            Next
                            Dim e1 As New StringBuilder
                            ' EOT closes the transmission after the last frame.
                            e1.Append(Chr(4))

                            If Not SerialPortCobas.IsOpen = True Then
                                SerialPortCobas.Open()
                            End If
                            SerialPortCobas.Write(e1.ToString)


                            ' Logs the reply. For tests "\^^^10^\^^^20^" the replacement gives
                            ' ",10^,20^", and Mid drops the first comma, leaving "10^,20^".
                            UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(QBuffer1, "\^^^", ","), 2) & vbCrLf, True)
                        End If
                    End If
                End If

                ' Format 1 results need more than four fields and a track number already set by an
                ' order or query record.
                If STX = "R" And LISDataFormat = "Format 1" Then
                    '	    R|1|^^^Ferritin^637|198.4|
                    '    R|2|^^^FolicAcid^272|6.23|
                    '    R|3|^^^VitB12^231|898.7|
                    '    R|4|^^^TBG^651|17.98|
                    '    R|5|^^^Trig^801|265|

                    If LisRecord(i).Split("|").Length > 4 And TrackNumber <> "" Then
                        Dim LISPatientResult As String = ""
                        TestName = LisRecord(i).Split("|")(2).Split("^")(3)
                        LISMachineTestTime = getLISMachineTestTime(LisRecord(i), 12)
                        ' The machine code is left-padded to four digits: "637" becomes "0637".
                        LISTestCode = Microsoft.VisualBasic.Right("000" & LisRecord(i).Split("|")(2).Split("^")(4), 4)
                        LISPatientResult = LisRecord(i).Split("|")(3)

                        If LISPatientResult <> "" Then
                            ' The log shows the 8-character track when it has that length,
                            ' otherwise LISTrackNumber.
                            UpdateText(TextBoxLISData, "Track:" & Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " _
                            & TestName & " : " & LISPatientResult & vbCrLf, True)

                            ' Sample ID "02" matches rows with TEST_NAME_SEQUENCE 2, others
                            ' sequence 1. IIf evaluates both Select calls whichever is chosen.
                            Dim foundRows() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                            If Not foundRows Is Nothing Then
                                For irow As Integer = 0 To foundRows.GetUpperBound(0)
                                    TestCode = foundRows(irow)("Test_Code")
                                    If TestCode <> "" And LISPatientResult <> "" Then
                                        ' One test name can map to several local codes. A (track,
                                        ' code) pair already queued is not added again.
                                        If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, LISTestCode, _
                                                       LISPatientResult, TestName, "", LISMachineTestTime, "", "B")
                                            ' Large batches are flushed once they pass 900 rows.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        End If
                        ' Saving runs after every result record, so results are written record by
                        ' record rather than once per buffer.
                        SaveLISImportedData()
                    End If
                End If
                ' Format 2 uses the test name as the machine code, has no field-count or track
                ' check, and does not re-read the test time, so LISMachineTestTime keeps its last
                ' value.
                If STX = "R" And LISDataFormat = "Format 2" Then
                    '	    R|1|^^^Ferritin^637|198.4|
                    '    R|2|^^^FolicAcid^272|6.23|
                    '    R|3|^^^VitB12^231|898.7|
                    '    R|4|^^^TBG^651|17.98|
                    '    R|5|^^^Trig^801|265|

                    Dim LISPatientResult As String = ""
                    TestName = LisRecord(i).Split("|")(2).Split("^")(3)
                    LISTestCode = TestName
                    LISPatientResult = LisRecord(i).Split("|")(3)

                    If LISPatientResult <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " _
                        & TestName & " : " & LISPatientResult & vbCrLf, True)

                        Dim foundRows() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Not foundRows Is Nothing Then
                            For irow As Integer = 0 To foundRows.GetUpperBound(0)
                                TestCode = foundRows(irow)("Test_Code")
                                If TestCode <> "" And LISPatientResult <> "" Then
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, LISTestCode, _
                                                   LISPatientResult, TestName, "", LISMachineTestTime, "", "B")
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                    SaveLISImportedData()
                End If
                If STX = "R" And LISDataFormat = "Format 3" Then
                    'R|1|\^^^^FERR|148.4|ng/mL|27.0 to 307.0|N|0||20070810143844||
                    'R|2|\^^^^FOLATE|>1999.99|ng/mL|2.93 to 16.51|H|0||20070810143846||
                    'R|3|\^^^^VB12|>1999.9|pg/mL|211 to 911|H|0||20070810143843||
                    'R|4|\^^^^TRIG|196|mg/dL|15 to 190|H|0||20070810143846||
                    '    R|2|^^^FolicAcid^272|6.23|
                    '    R|3|^^^VitB12^231|898.7|
                    '    R|4|^^^TBG^651|17.98|
                    '    R|5|^^^Trig^801|265|

                    Dim LISPatientResult As String = ""
                    ' Format 3 removes "/" from the code and then maps it through
                    ' LisMachineAssayList. Without a match the code itself is used as the test
                    ' name.
                    TestName = LisRecord(i).Split("|")(2).Split("^")(3).Replace("/", "")
                    LISTestCode = TestName

                    ' The lookup runs twice, once to test for a match and again to read AssayName.
                    If ds.Tables("LisMachineAssayList").Select("AssayCode='" & TestName & "'").Length > 0 Then
                        TestName = ds.Tables("LisMachineAssayList").Select("AssayCode='" & TestName & "'")(0)("AssayName")
                    End If
                    LISPatientResult = LisRecord(i).Split("|")(3)

                    If LISPatientResult <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " _
                        & TestName & " : " & LISPatientResult & vbCrLf, True)

                        Dim foundRows() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Not foundRows Is Nothing Then
                            For irow As Integer = 0 To foundRows.GetUpperBound(0)
                                TestCode = foundRows(irow)("Test_Code")
                                If TestCode <> "" And LISPatientResult <> "" Then
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, LISTestCode, _
                                                   LISPatientResult, TestName, "", LISMachineTestTime, "", "B")
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                    SaveLISImportedData()
                End If
            Next
            ' Releases the record array and type letter before the method returns.
            LisRecord = Nothing
            STX = Nothing

        Catch ex As Exception
            ' Any parse or database error stops the rest of the buffer and is only logged. Rows
            ' saved before the error stay saved.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes each continuation boundary. In
    ''' "&lt;STX&gt;1abc&lt;ETB&gt;XX&lt;CR&gt;&lt;LF&gt;&lt;STX&gt;2def", the ETB is at position 6
    ''' and the STX at 11. The cut starts at the ETB and spans 11-6+2 = 7 characters, through the
    ''' frame digit "2", leaving "&lt;STX&gt;1abcdef".
    ''' </summary>
    Private Function ReplaceETB(ByVal str As String) As String
        Dim pos1 As Integer = 0
        Dim pos2 As Integer = 0
        Dim MSG As String = ""

        Do While InStr(str, Chr(23)) > 0
            ' The search starts at position 3, past the leading STX and frame digit.
            pos1 = InStr(3, str, Chr(23), CompareMethod.Text)
            pos2 = InStr(pos1, str, Chr(2), CompareMethod.Text)
            ' With no STX after the ETB, only the ETB and the one character after it are cut.
            If pos2 = 0 Then pos2 = pos1
            MSG = str.Substring(pos1 - 1, pos2 - pos1 + 2)
            If pos1 > 0 And pos2 > 0 Then
                ' Replace removes every copy of the same boundary text at once, so identical
                ' boundaries need only one pass.
                str = str.Replace(MSG, "")
            End If
        Loop
        Return str
    End Function
#End Region

End Class
