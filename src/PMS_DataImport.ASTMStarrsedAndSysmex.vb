' Parses result buffers received over TCP/IP from two instrument formats into rows of the
' form-level dtLISResult table, calling SaveLISImportedData to store them. The STARRSED handler
' reads whitespace-separated tokens from long lines. The Sysmex handler reads ASTM records split
' on carriage returns and pipes, and acts on the record type letter. Both handlers share form
' fields such as TrackNumber, SampleID, LISTrackNumber and TestCode, so an R record uses whatever
' values the last O or Q record set. For a Q query, the Sysmex handler also looks up the patient's
' ordered tests and builds ENQ, four framed order records and EOT into the gFrame fields.
Imports System.Text
Imports System.Threading
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region " DEFINE LIS DATA VARIABLES "
#End Region

    ''' <summary>
    ''' Handles STARRSED output: each qualifying line holds one ESR result, which is mapped to a lab
    ''' test code and added to dtLISResult.
    ''' </summary>
    Private Sub Handle_TCPIP_ASTM_STARRSEDRS_Data(ByVal QBuffer As String)
        Dim BufferReceived As String
        Dim Mydata() As String
        Dim strTestCode As String = ""
        Dim strTestName As String = ""

        ' Starts each buffer with an empty result table, so rows from an earlier call are not
        ' saved again.
        dtLISResult.Rows.Clear()

        Try
            ' Only lines longer than 200 characters are treated as result lines; shorter segments
            ' are ignored.
            Mydata = QBuffer.Split(vbCr)

            For i As Integer = 0 To UBound(Mydata)
                Dim Icod As Integer = 0
                If Mydata(i).Length > 200 Then
                    Dim StrTestResult() As String
                    ' Splitting on single spaces turns runs of spaces into empty entries. These
                    ' are skipped, so Icod counts only non-blank tokens: token 2 is the barcode
                    ' and token 7 is the ESR value.
                    StrTestResult = Mydata(i).Split(" ")
                    For ii As Integer = 0 To UBound(StrTestResult)
                        If Not StrTestResult(ii) = "" Then
                            Icod = Icod + 1
                            If Icod = 2 Then
                                TrackNumber = StrTestResult(ii)
                                ' Default split: the first 8 characters are the track and the
                                ' remainder is the sample ID; PatientID keeps the whole token.
                                TrackNumber = Mid(StrTestResult(ii).Trim, 1, 8)
                                LISTrackNumber = TrackNumber
                                SampleID = Mid(StrTestResult(ii).Trim, 9)
                                PatientID = StrTestResult(ii).Trim
                                ' In mode "1", barcode "12345678" gives SampleID "8" and a track
                                ' made of the first digit of the current two-digit year plus
                                ' "1234567". In mode "0", "0212345678" gives SampleID "02",
                                ' TrackNumber "12345678" and LISTrackNumber "0212345678".
                                If LISBarcode8Bit = "1" Then
                                    SampleID = Strings.Right((TrackNumber).Trim, 1)
                                    TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left((TrackNumber).Trim, 7)
                                ElseIf LISBarcode8Bit = "0" Then
                                    TrackNumber = Mid(StrTestResult(ii).Trim, 3, 8).Trim
                                    SampleID = Mid(StrTestResult(ii).Trim, 1, 2)
                                    LISTrackNumber = SampleID & TrackNumber
                                End If
                            End If

                            If Icod = 7 Then
                                Dim TestResult As String = ""
                                ' The test name is fixed, so LISTestCode and TestCode both start
                                ' as "ESR" before the mapping lookup replaces TestCode.
                                TestName = "ESR"
                                LISTestCode = TestName
                                TestCode = TestName
                                LISMachineTestTime = Now

                                TestResult = StrTestResult(ii).Trim
                                If Not TestResult = "" Then
                                    ' The log shows TrackNumber when it is 8 characters long, and
                                    ' otherwise shows LISTrackNumber.
                                    UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                                End If

                                ' Sample ID "02" selects the sequence-2 mapping row and any other
                                ' sample ID selects sequence 1. IIf evaluates both Select calls
                                ' and keeps one result.
                                Dim sqlBasicTestCode() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"),
                                   ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                                ' Only the first matching mapping row is used here, whereas the
                                ' Sysmex branches add one row per match.
                                If Not sqlBasicTestCode Is Nothing AndAlso sqlBasicTestCode.Length > 0 Then
                                    TestCode = sqlBasicTestCode(0)("Test_Code")
                                    If TestCode <> "" And Not TestResult = "" Then
                                        ' A row is added only when ExistsDataTableSameRecord
                                        ' returns False for this track and code.
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            ' Last column is "P" here, while the Sysmex rows leave
                                            ' it empty.
                                            dtLISResult.Rows.Add(LISTrackNumber,
                                        TrackNumber,
                                        TestCode,
                                        LISTestCode,
                                        TestResult,
                                        TestName,
                                        "",
                                        LISMachineTestTime, "", "P")
                                            ' Flushes early once the table passes 900 rows.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                    ' Runs after every mapped ESR token, even when no row was
                                    ' added.
                                    SaveLISImportedData()
                                End If

                            End If

                        End If
                    Next
                End If
            Next
            'Delete Buffer data
            BufferData = ""
            Erase Mydata
            BufferReceived = Nothing
        Catch ex As Exception
            ' An exception stops parsing of the remaining lines; rows already saved stay saved.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
        End Try

    End Sub

    ''' <summary>
    ''' Handles ASTM Sysmex traffic. O records set the current track and sample, Q records trigger
    ''' an order reply, and R records are stored as results according to LISDataFormat.
    ''' </summary>
    Private Sub Handle_TCPIP_ASTM_Sysmex_Data(ByVal QBuffer As String)
        Dim StrASTM As String
        Dim Mydata() As String
        Dim strTestCode As String = ""
        Dim strTestName As String = ""
        Dim strTestResult As String = ""

        dtLISResult.Rows.Clear()

        Try
            ' The last character's code is read. A value of 21 (NAK) is logged and followed by a
            ' pause of SleepTime before the buffer is still parsed.
            SerialSignal = AscW(Strings.Right(QBuffer, 1))
            If SerialSignal = "21" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                Thread.Sleep(SleepTime)
            End If

            Mydata = QBuffer.Split(vbCr)
            ' The loop stops one short of the last element, so text after the final carriage
            ' return is not processed.
            For i As Integer = 0 To UBound(Mydata) - 1
                ' The record type is the last character of the first field, so a frame number in
                ' front, as in "2O", still yields "O".
                StrASTM = Strings.Right(Mydata(i).Split("|")(0), 1)
                If (StrASTM = "O") Then 'Receive Response
                    ' In an O record, field 3 component 2 holds the barcode, which is split with
                    ' the same barcode-mode rules as the STARRSED handler.
                    TrackNumber = Mid(Mydata(i).Split("|")(3).Split("^")(2).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Mydata(i).Split("|")(3).Split("^")(2).Trim, 9)
                    PatientID = Mydata(i).Split("|")(3).Split("^")(2).Trim
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right((TrackNumber).Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left((TrackNumber).Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Mydata(i).Split("|")(3).Split("^")(2).Trim, 3, 8).Trim
                        SampleID = Mid(Mydata(i).Split("|")(3).Split("^")(2).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                If (StrASTM = "Q") Then 'Receive Response
                    Dim PatientTestList As String = ""
                    Dim OrderTestList As String = ""
                    ' In a Q record, the barcode is component 2 of field 2.
                    TrackNumber = Mid(Mydata(i).Split("|")(2).Split("^")(2).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Mydata(i).Split("|")(2).Split("^")(2).Trim, 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right((TrackNumber).Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left((TrackNumber).Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Mydata(i).Split("|")(2).Split("^")(2).Trim, 3, 8)
                        SampleID = Mid(Mydata(i).Split("|")(2).Split("^")(2).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                    ' Components 0, 1 and 3 of field 2 are echoed back inside the outgoing O
                    ' record.
                    strTestCode = Trim(Mydata(i).Trim.Split("|")(2).Split("^")(0).Trim)
                    strTestName = Trim(Mydata(i).Trim.Split("|")(2).Split("^")(1).Trim)
                    strTestResult = Trim(Mydata(i).Trim.Split("|")(2).Split("^")(3).Trim)

                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)

                    'Get PatientTestList of LIS
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?"
                    SqlText += ", @MachineName=?"
                    SqlText += ", @ExcludeExistingDBTest=?"
                    SqlText += ", @SampleID=?"
                    SqlText += ", @AssayType=?"

                    ' OleDb binds "?" markers by position, so the AddWithValue calls must stay in
                    ' the same order as the markers.
                    Dim cmdPatientTestList As New OleDbCommand(SqlText, Conn)
                    cmdPatientTestList.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    cmdPatientTestList.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    cmdPatientTestList.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    cmdPatientTestList.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    cmdPatientTestList.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    da.SelectCommand = cmdPatientTestList
                    ' Clearing the table first stops Fill from appending to the rows of the
                    ' previous query.
                    If Not ds.Tables("PatientTestList") Is Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")

                    With ds.Tables("PatientTestList")

                        PatientName = ""
                        PatientBirthdate = ""
                        PatientSex = ""
                        PatientTestList = ""

                        If .Rows.Count > 0 Then
                            ' Uses only the first space-separated word of the name, cut to 20
                            ' characters.
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")

                            For iRow As Integer = 0 To .Rows.Count - 1
                                ' Each code is prefixed with "\^^^^". For example, codes WBC and
                                ' RBC give "\^^^^WBC\^^^^RBC", and Mid(…, 2) later drops the
                                ' leading repeat delimiter.
                                PatientTestList = PatientTestList & "\^^^^" & .Rows(iRow).Item("TEST_CODE")
                            Next
                        End If

                    End With

                    Dim newFrame As New StringBuilder
                    newFrame.Append(Chr(5)) 'Enquiry
                    ' ENQ is stored on its own, separate from the data frames.
                    gFrameENQ = newFrame.ToString

                    Dim FrameNumber As Integer = 1
                    Dim i2 As Integer = 0
                    ' Builds exactly four frames: i2 values 0 to 3 produce the H, P, O and L
                    ' records.
                    While i2 < 4
                        Dim newFrame2 As New StringBuilder
                        newFrame2.Append(Chr(2)) 'Start Text (STX)
                        ' Frame numbers start at 1 and would wrap from 7 to 0. With four frames
                        ' they run 1 to 4.
                        newFrame2.Append(FrameNumber)
                        If i2 = 0 Then
                            OrderTestList = "H|\^&||||||||||P|1" & vbCr
                        ElseIf i2 = 1 Then
                            OrderTestList = "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||||||||||||||||||" & vbCr
                        ElseIf i2 = 2 Then
                            OrderTestList = "O|1|" & strTestCode & "^" & strTestName & "^" & LISTrackNumber & "^" & strTestResult & "||" & Mid(PatientTestList, 2) & "|||||||N||||||||||||||Q" & vbCr
                            ' When the patient has no ordered tests, the O record omits the test
                            ' list and ends with "Y" instead of "N…Q".
                            If PatientTestList = "" Then
                                OrderTestList = "O|1|" & strTestCode & "^" & strTestName & "^" & LISTrackNumber & "^" & strTestResult & "|||||||||||||||||||||||Y" & vbCr
                            End If
                        Else
                            OrderTestList = "L|1|N" & vbCr
                        End If
                        newFrame2.Append(OrderTestList)

                        newFrame2.Append(Chr(3)) 'End Of Text (ETX)
                        ' The first and last characters of the returned checksum string become the
                        ' two checksum characters after ETX.
                        Dim txtCheckSumGeneration As String = CheckSumAnalyzerMachinSerialData(FrameNumber, OrderTestList, 0)
                        newFrame2.Append(Strings.Left(txtCheckSumGeneration, 1)) 'Check Sum Instruction
                        newFrame2.Append(Strings.Right(txtCheckSumGeneration, 1))
                        ' Each frame ends with CR LF after the checksum.
                        newFrame2.Append(Chr(&HD))
                        newFrame2.Append(Chr(&HA))
                        FrameNumber += 1
                        If FrameNumber = 8 Then
                            FrameNumber = 0
                        End If

                        ' Each frame goes into its own shared field, indexed by its position in
                        ' the sequence.
                        If i2 = 0 Then gFrameOrder0 = newFrame2.ToString
                        If i2 = 1 Then gFrameOrder1 = newFrame2.ToString
                        If i2 = 2 Then gFrameOrder2 = newFrame2.ToString
                        If i2 = 3 Then gFrameOrder3 = newFrame2.ToString
                        i2 += 1

                    End While

                    ' After four frames FrameNumber is 5, so this block runs for every Q record.
                    ' It sets EOT and logs the tests; "\^^^^WBC\^^^^RBC" is shown as "^WBC,^RBC".
                    If FrameNumber = 5 Then
                        Dim newFrame3 As New StringBuilder
                        newFrame3.Append(Chr(4)) 'End of Transmisstion (EOT)
                        gFrameEOT = newFrame3.ToString
                        UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(PatientTestList, "\^^^", ","), 2) & vbCrLf, True)
                        FrameNumber = 0
                    End If
                End If

                ' Format 2 needs at least 6 components in field 2 and a non-empty TrackNumber.
                ' Component 4 is the test name and field 3 is the value.
                If (StrASTM = "R") And LISDataFormat = "Format 2" Then

                    Dim TestResult As String = ""
                    If Mydata(i).Split("|")(2).Split("^").Length >= 6 And Not TrackNumber = "" Then
                        TestName = Mydata(i).Split("|")(2).Split("^")(4)
                        LISMachineTestTime = getLISMachineTestTime(Mydata(i), 12)
                        LISTestCode = TestName
                        TestCode = TestName
                        TestResult = Mydata(i).Split("|")(3)
                        If Not TestResult = "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                        End If

                        Dim sqlBasicTestCode() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"),
                                   ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                        ' Every matching mapping row produces its own result row with that row's
                        ' Test_Code.
                        If Not sqlBasicTestCode Is Nothing Then
                            For i3 As Integer = 0 To sqlBasicTestCode.GetUpperBound(0)
                                TestCode = sqlBasicTestCode(i3)("Test_Code")
                                If TestCode <> "" And Not TestResult = "" Then
                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        ' Columns 4 and 6 hold TestName and LISTestCode, which are
                                        ' equal here; the STARRSED handler puts them in the
                                        ' opposite positions.
                                        dtLISResult.Rows.Add(LISTrackNumber,
                                            TrackNumber,
                                            TestCode,
                                            TestName,
                                            TestResult,
                                            LISTestCode,
                                            "",
                                            LISMachineTestTime, "", "")
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        ' Saves once per R record after its mappings are processed.
                        SaveLISImportedData()
                    End If
                End If

                If (StrASTM = "R") And LISDataFormat = "Format 1" Then

                    Dim TestResult As String = ""

                    ' Format 1 accepts R records with only 5 components in field 2.
                    If Mydata(i).Split("|")(2).Split("^").Length >= 5 And Not TrackNumber = "" Then

                        TestName = Mydata(i).Split("|")(2).Split("^")(4)

                        ' A value containing ".PNG" is treated as an image file reference, not a
                        ' result.
                        If Not Mydata(i).Split("|")(3).Contains(".PNG") Then

                            LISTestCode = TestName
                            TestCode = TestName

                            TestResult = Mydata(i).Split("|")(3)
                            LISMachineTestTime = getLISMachineTestTime(Mydata(i), 12)
                            If Not TestResult = "" Then
                                UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                            End If

                            Dim sqlBasicTestCode() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"),
                                   ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                            If Not sqlBasicTestCode Is Nothing Then
                                For i3 As Integer = 0 To sqlBasicTestCode.GetUpperBound(0)
                                    TestCode = sqlBasicTestCode(i3)("Test_Code")
                                    If TestCode <> "" And Not TestResult = "" Then
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            dtLISResult.Rows.Add(LISTrackNumber,
                                                TrackNumber,
                                                TestCode,
                                                TestName,
                                                TestResult,
                                                LISTestCode,
                                                "",
                                                LISMachineTestTime, "", "")
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                            SaveLISImportedData()
                        Else
                            If CheckBoxImportImage.Checked Then
                                ' "&R&" in the value becomes a backslash, and the result is joined
                                ' to the folder text by plain concatenation, so the folder text
                                ' must end with a separator.
                                Dim ImageFilePath As String = TextBoxImageFile.Text & Mydata(i).Split("|")(3).Replace("&R&", "\")
                                ' Images are saved only when the resolved path lies within the
                                ' configured image folder.
                                If IsPathInsideFolder(TextBoxImageFile.Text, ImageFilePath) Then
                                    SaveLISTestImage(TrackNumber, ImageFilePath, TestName, "LIS_IMAGE")
                                Else
                                    UpdateText(TextBoxLISData, "Image path outside image folder: " & ImageFilePath & vbCrLf, True)
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            'Delete Buffer data
            BufferData = ""
            Erase Mydata
            StrASTM = Nothing
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            ' Unlike the STARRSED handler, this handler also clears BufferData when parsing fails.
            BufferData = ""
        End Try

    End Sub

    ''' <summary>
    ''' Resolves both paths to absolute form, which also collapses ".." segments, then does a
    ''' case-insensitive prefix test. An empty base means the current directory. The added trailing
    ''' separator keeps "C:\img2\x.png" from matching base "C:\img", and "C:\img\..\x.png" resolves
    ''' to "C:\x.png" and returns False.
    ''' </summary>
    Private Function IsPathInsideFolder(ByVal baseFolder As String, ByVal filePath As String) As Boolean
        Dim baseFull As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        If Not baseFull.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            baseFull &= System.IO.Path.DirectorySeparatorChar
        End If
        Dim fileFull As String = System.IO.Path.GetFullPath(filePath)
        Return fileFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
