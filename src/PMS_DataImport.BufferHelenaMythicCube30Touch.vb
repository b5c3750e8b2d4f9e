' Three parsers for buffered serial data from different analyzers: each splits its buffer into
' CR-delimited lines, takes a barcode into the shared fields TrackNumber, LISTrackNumber and
' SampleID, and records the results that follow it. Each result's test name is mapped to LIS test
' codes through the LISTestCodeList table in ds. The matches are collected in dtLISResult and
' written out through SaveLISImportedData. Because these fields are class-level, a result line
' uses whatever barcode the most recent patient or query line set, even from an earlier call. The
' pipe-format parser also answers query records: it looks up the ordered tests in the database and
' writes a framed reply to SerialPortHelena.
Imports System
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region "Helena"
    ''' <summary>
    ''' Handles pipe-delimited records and picks the record type from each line. P lines set the
    ''' barcode, Q lines trigger a test-order reply to the analyzer, and R lines with a % fifth
    ''' field become result rows.
    ''' </summary>
    Private Sub AnalyzeBufferDataHelena(ByVal QBuffer As String)
        Dim HSeg As String
        Dim LISPatientID As String = ""
        Dim LISOrderTrack As String = ""
        Dim LISSampleID As String = ""
        ' Emptying the table first means the duplicate check and the 900-row flush only count rows
        ' from this buffer.
        dtLISResult.Rows.Clear()

        Try
            Dim strMessageArray() As String

            strMessageArray = ReplaceETB(QBuffer).Split(ControlChars.Cr)

            ' Stopping at UBound-1 skips the text after the final CR, which is empty or an
            ' incomplete record.
            For i = 0 To UBound(strMessageArray) - 1
                ' The type is the last character of the first field, so frame prefixes are
                ' ignored: "2P" and STX+"3Q" give "P" and "Q".
                HSeg = Strings.Right(strMessageArray(i).Split("|")(0).Trim, 1)

                If HSeg = "P" Then
                    ' The barcode is the first caret component of the third field: its first 8
                    ' characters are the track and the rest is the sample ID.
                    TrackNumber = Mid(strMessageArray(i).Split("|")(2).Split("^")(0).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(strMessageArray(i).Split("|")(2).Split("^")(0).Trim, 9)

                    PatientID = strMessageArray(i).Split("|")(2).Split("^")(0).Trim

                    If LISBarcode8Bit = "1" Then
                        'Barcode is 8 Bit And the first character is year
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        ' For barcode "12345678" in a year ending 24, SampleID becomes "8" and
                        ' TrackNumber becomes "2" & "1234567" = "21234567".
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)

                    ElseIf LISBarcode8Bit = "0" Then
                        ' For "0212345678", SampleID is "02", TrackNumber is "12345678" and
                        ' LISTrackNumber is "0212345678".
                        TrackNumber = Mid(strMessageArray(i).Split("|")(2).Split("^")(0), 3, 8).Trim
                        SampleID = Mid(strMessageArray(i).Split("|")(2).Split("^")(0), 1, 2).Trim
                        LISTrackNumber = SampleID & TrackNumber


                    End If
                End If

                If HSeg = "Q" Then


                    ' Components 2 to 4 of the third field are read below, so at least five
                    ' components are required. Component 5, the order track, is optional.
                    If strMessageArray(i).Trim.Split("|")(2).Split("^").Length > 4 Then
                        Dim SelectedRowCheckTest As String = ""
                        Dim OBXStr As String = ""
                        TrackNumber = Mid(strMessageArray(i).Trim.Split("|")(2).Split("^")(2).Trim, 1, 8)

                        LISTrackNumber = TrackNumber
                        SampleID = Mid(strMessageArray(i).Trim.Split("|")(2).Split("^")(2).Trim, 9)

                        LISSampleID = Trim(strMessageArray(i).Trim.Split("|")(2).Split("^")(3).Trim)
                        LISPatientID = Trim(strMessageArray(i).Trim.Split("|")(2).Split("^")(4).Trim)
                        LISOrderTrack = If(strMessageArray(i).Trim.Split("|")(2).Split("^").Length > 5, Trim(strMessageArray(i).Trim.Split("|")(2).Split("^")(5).Trim), "")

                        If LISBarcode8Bit = "1" Then
                            'Barcode is 8 Bit And the first character is year
                            SampleID = Strings.Right(TrackNumber.Trim, 1)
                            TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)

                        ElseIf LISBarcode8Bit = "0" Then
                            TrackNumber = Mid(strMessageArray(i).Split("|")(2).Split("^")(2).Trim, 3, 8)
                            SampleID = Mid(strMessageArray(i).Split("|")(2).Split("^")(2).Trim, 1, 2)
                            LISTrackNumber = SampleID & TrackNumber

                        End If

                        ' In 8-bit mode SampleID is a single character, so only the two-digit form
                        ' can select Urine or CSF; anything else is Serum.
                        If SampleID = "03" Then
                            AssayType = "Urine"
                        ElseIf SampleID = "04" Then
                            AssayType = "CSF"
                        Else
                            AssayType = "Serum"
                        End If

                        UpdateText(TextBoxLISRespond, TrackNumber, True)
                        ' OleDb binds ? placeholders by position, so the AddWithValue calls must
                        ' stay in this order whatever their names.
                        SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                        da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber)
                        da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                        da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                        da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID)
                        da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType)
                        ' The previous query's rows are cleared; otherwise Fill would add the new
                        ' patient's tests to the old ones.
                        If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                        da.Fill(ds, "PatientTestList")

                        If IsNothing(ds.Tables("PatientTestList")) = False Then
                            If ds.Tables("PatientTestList").Rows.Count > 0 Then
                                ' Only the first space-separated word of the name is kept, cut to
                                ' 20 characters.
                                PatientName = Mid(ds.Tables("PatientTestList").Rows(0).Item("PatientName").Split(" ")(0), 1, 20)
                                PatientBirthdate = ds.Tables("PatientTestList").Rows(0).Item("PatientBirthdate")
                                PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")
                                ' Age is fixed at 30 and goes into the P record as "30^Y".
                                Dim Age As Integer = 30
                                SelectedRowCheckTest = ""
                                For i2 = 0 To ds.Tables("PatientTestList").Rows.Count - 1
                                    ' Codes A and B build "\^^^A^\^^^B^". Mid(...,2) later drops
                                    ' the leading backslash, so a backslash separates the tests in
                                    ' the O record.
                                    SelectedRowCheckTest = SelectedRowCheckTest & "\^^^" & ds.Tables("PatientTestList").Rows(i2)("TEST_CODE") & "^"
                                Next


                                Dim sb As New StringBuilder
                                'send enq
                                sb.Append(Chr(5)) 'ENQ
                                ' The port is opened on demand before each write, so the reply
                                ' works even if nothing opened it earlier.
                                If SerialPortHelena.IsOpen = False Then SerialPortHelena.Open()
                                SerialPortHelena.Write(sb.ToString)
                                UpdateText(TextBoxLISRespond, vbNewLine + "Send ENQ" + vbNewLine, True)

                                Dim FrameNumber As Integer = 1
                                ' Four frames are sent, in order: header, patient, order and
                                ' terminator. Each frame is STX, frame number, record, ETX, two
                                ' checksum characters, then CR LF.
                                For LineIndex = 0 To 3
                                    Dim sb2 As New StringBuilder
                                    'send message
                                    ' Start message
                                    sb2.Append(Chr(2)) 'STX
                                    sb2.Append(FrameNumber)
                                    If LineIndex = 0 Then
                                        OBXStr = "H|\^&|||AlnoLia^1|||||cobas c 311|TSDWN^REPLY|P|1" & vbCr
                                    ElseIf LineIndex = 1 Then
                                        OBXStr = "P|1||||||" & TrackNumber & "|" & PatientSex & "||||||" & Age & "^Y" & vbCr
                                    ElseIf LineIndex = 2 Then
                                        OBXStr = "O|1|" & LISTrackNumber & "|" & LISSampleID & "^" & LISPatientID & "^" & LISOrderTrack & "^^S1^SC|" & Mid(SelectedRowCheckTest, 2) & "|R||20050705093416||||A||||1||||||||||O" & vbCr
                                        If SelectedRowCheckTest = "" Then OBXStr = "O|1|" & LISTrackNumber & "|" & LISSampleID & "^" & LISPatientID & "^" & LISOrderTrack & "^^S1^SC|" & Mid(SelectedRowCheckTest, 2) & "|R||20230705093416||||C||||1||||||||||O" & vbCr
                                    Else
                                        OBXStr = "L|1|N" & vbCr
                                    End If

                                    sb2.Append(OBXStr)
                                    sb2.Append(Chr(3)) 'Etx
                                    ' Only the first and last characters of the returned checksum
                                    ' string are sent, as the two checksum characters after ETX.
                                    Dim CheckSum As String = CheckSumAnalyzerMachinSerialData(FrameNumber, OBXStr, 0)
                                    sb2.Append(Strings.Left(CheckSum, 1))
                                    sb2.Append(Strings.Right(CheckSum, 1))


                                    sb2.Append(Chr(13)) 'CR
                                    sb2.Append(Chr(10)) 'LF

                                    ' Frame numbers run 1 to 7 and then wrap to 0; with four
                                    ' frames this reply uses 1 to 4.
                                    FrameNumber += 1
                                    If FrameNumber = 8 Then FrameNumber = 0

                                    If SerialPortHelena.IsOpen = False Then SerialPortHelena.Open()
                                    SerialPortHelena.Write(sb2.ToString)
                                Next


                                ' EOT ends the transmission that the ENQ above opened.
                                Dim sb3 As New StringBuilder
                                ' Terminate transmission
                                sb3.Append(Chr(4)) 'EOT

                                If SerialPortHelena.IsOpen = False Then SerialPortHelena.Open()
                                SerialPortHelena.Write(sb3.ToString)

                                ' For codes A and B the log shows "A^,B^".
                                UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbNewLine & "Tests: " & Mid(Replace(SelectedRowCheckTest, "\^^^", ","), 2) + vbNewLine, True)

                            End If
                        End If
                    End If
                End If

                If HSeg = "R" Then
                    ' A result needs a barcode from an earlier P or Q record, plus at least five
                    ' caret components in the third field for the test name.
                    If strMessageArray(i).Split("|")(2).Split("^").Length > 4 And TrackNumber <> "" Then

                        ' Only records whose fifth field is "%" are imported. The test name is
                        ' caret component 4 and the result is the fourth field.
                        If strMessageArray(i).Split("|")(4).Trim = "%" Then
                            Dim TestResult As String = ""
                            TestName = strMessageArray(i).Split("|")(2).Split("^")(4)
                            LISMachineTestTime = getLISMachineTestTime(strMessageArray(i), 10)
                            LISTestCode = TestName
                            TestResult = strMessageArray(i).Split("|")(3)

                            If TestResult <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbNewLine, True)

                            ' IIf evaluates both Select calls. Sample ID "02" picks the sequence-2
                            ' mapping of the test name; every other sample ID picks sequence 1.
                            Dim SelectedRows As DataRow() = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))


                            If SelectedRows IsNot Nothing Then
                                ' Select returns an empty array when nothing matches, so the loop
                                ' simply does not run.
                                For k = 0 To SelectedRows.GetUpperBound(0)
                                    TestCode = SelectedRows(k)("Test_Code")
                                    If TestCode <> "" And TestResult <> "" Then
                                        ' A test code is added only once per track; the row ends
                                        ' with flag "E".
                                        If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, LISTestCode, "", LISMachineTestTime, "", "E")
                                            ' Rows are flushed once the table passes 900 so a
                                            ' large buffer never holds them all.
                                            If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                        End If
                                    End If
                                Next

                            End If
                            ' Results are saved after every imported % record, not only at the end
                            ' of the buffer.
                            SaveLISImportedData()
                        End If

                        ' A line whose caret component 4 is "ScanImage", with exactly five
                        ' components, has its fourth field kept in result, but only when image
                        ' import is ticked.
                        If CheckBoxImportImage.Checked And strMessageArray(i).Split("|")(2).Split("^").Length = 5 And TrackNumber <> "" Then
                            If strMessageArray(i).Split("|")(2).Split("^")(4) = "ScanImage" Then

                                result = strMessageArray(i).Split("|")(3)
                            End If
                        End If
                    End If
                End If

            Next
            strMessageArray = Nothing
            HSeg = Nothing
        Catch ex As Exception
            ' Any exception, such as a missing field in a short line, stops the rest of the buffer
            ' and is logged.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message() & vbNewLine, True)
        End Try
    End Sub
#End Region
#Region "Cobrass"
    ''' <summary>
    ''' Handles semicolon-separated lines: a PID line sets the barcode, and each following line with
    ''' at least five fields is read as test name;result.
    ''' </summary>
    Private Sub AnalyzeBufferDataMYTHIC(ByVal QBuffer As String)

        Dim SampleCode As String = ""

        dtLISResult.Rows.Clear()

        Try
            Dim strMessageArray() As String

            strMessageArray = QBuffer.Split(ControlChars.Cr)

            ' The loop starts at 1 and ends at UBound-2 because it also reads line i+1, which
            ' keeps that index within the complete lines.
            For i = 1 To UBound(strMessageArray) - 2
                ' Spaces are removed from the first field before comparing, so " P I D" still
                ' matches.
                If strMessageArray(i).Split(";")(0).Trim.Replace(" ", "") = "PID" Then
                    TrackNumber = strMessageArray(i).Split(";")(1)
                    LISTrackNumber = TrackNumber
                    PatientID = TrackNumber
                    If LISBarcode8Bit = "1" Then
                        'Barcode is 8 Bit And the first character is year
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(strMessageArray(i).Split(";")(1), 3)
                        SampleID = Mid(strMessageArray(i).Split(";")(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber

                    End If
                    ' A 7-character track gets a "0" after its first two characters: "0212345"
                    ' becomes "02" & "0" & "12345" = "02012345", and both track fields take that
                    ' value.
                    If Len(LISTrackNumber) = 7 Then

                        TrackNumber = Mid(LISTrackNumber, 1, 2) & "0" & Mid(LISTrackNumber, 3, 5)
                        LISTrackNumber = TrackNumber
                    End If

                End If

                ' The line after the current one is read as a result. OBX is class-level, so it
                ' keeps its last value after the method ends.
                OBX = strMessageArray(i + 1).Split(";")
                If OBX.Length >= 5 And TrackNumber <> "" Then
                    Dim TestResult As String = ""
                    '1 Analyte
                    TestName = OBX(0).Trim
                    '2 Result
                    TestResult = OBX(1)

                    If TestResult <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbNewLine, True)

                    Dim SelectedRows As DataRow() = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                    If SelectedRows IsNot Nothing Then
                        For k = 0 To SelectedRows.GetUpperBound(0)
                            TestCode = SelectedRows(k)("Test_Code")
                            LISTestCode = TestName
                            If TestCode <> "" And TestResult <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, LISTestCode, "", LISMachineTestTime, "", "")
                                    If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()

                                End If
                            End If
                        Next

                    End If
                End If
            Next
            ' Here results are saved once after the whole buffer rather than per line; the 900-row
            ' flush still applies in between.
            SaveLISImportedData()
            strMessageArray = Nothing
        Catch ex As Exception
            ' Errors are shown in a message box rather than logged to the data text box.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
#Region "Cube30Touch"
    ''' <summary>
    ''' Handles lines that each carry one result. A DLE character (Chr 16) separates the barcode
    ''' part from the result part, and the test name is always ESR.
    ''' </summary>
    Private Sub AnalyzeBufferDataCube30Touch(ByVal QBuffer As String)
        Dim OBXStr As String
        dtLISResult.Rows.Clear()

        Try
            Dim strMessageArray() As String


            strMessageArray = QBuffer.Split(ControlChars.Cr)

            For i = 0 To UBound(strMessageArray) - 1
                ' Only lines longer than 40 characters that contain DLE are parsed; all other
                ' lines are ignored.
                If Len(strMessageArray(i)) > 40 And strMessageArray(i).Contains(Chr(16)) Then


                    ' The track is the last 8 characters before the first DLE. SampleID defaults
                    ' to "0" unless a barcode mode sets it.
                    TrackNumber = Strings.Right(strMessageArray(i).Split(Chr(16))(0), 8)
                    LISTrackNumber = TrackNumber
                    SampleID = "0"

                    PatientID = Strings.Right(strMessageArray(i).Split(Chr(16))(0), 8)

                    If LISBarcode8Bit = "1" Then
                        'Barcode is 8 Bit And the first character is year
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        ' In 8-bit mode the first 7 characters, after a year digit, are the track
                        ' and the last character is the sample ID.
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)

                    ElseIf LISBarcode8Bit = "0" Then

                        ' If the text before DLE ends in "0212345678", TrackNumber is "12345678",
                        ' SampleID is "02" and LISTrackNumber is "0212345678".
                        TrackNumber = Strings.Right(strMessageArray(i).Split(Chr(16))(0), 8)
                        SampleID = Mid(Strings.Right(strMessageArray(i).Split(Chr(16))(0), 10), 1, 2)
                        LISTrackNumber = Strings.Right(strMessageArray(i).Split(Chr(16))(0), 10)

                    End If
                    Dim TestResult As String = ""
                    '1 Analyte
                    TestName = "ESR"
                    LISMachineTestTime = getLISMachineTestTime(strMessageArray(i), 12)
                    LISTestCode = "ESR"
                    '2 Result
                    TestResult = Mid(strMessageArray(i).Split(Chr(16))(1), 11, 4)

                    If TestResult <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbNewLine, True)

                    Dim SelectedRows As DataRow() = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                    If SelectedRows IsNot Nothing Then
                        For k = 0 To SelectedRows.GetUpperBound(0)
                            TestCode = SelectedRows(k)("Test_Code")

                            If TestCode <> "" And TestResult <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, LISTestCode, "", LISMachineTestTime, "", "")
                                    If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                End If
                            End If
                        Next

                    End If
                    ' Each qualifying line is saved as soon as it is processed.
                    SaveLISImportedData()
                    BufferData.Replace(strMessageArray(i), "")
                End If

            Next
            strMessageArray = Nothing
            OBXStr = Nothing
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message() & vbNewLine, True)
        End Try
    End Sub
#End Region
End Class
