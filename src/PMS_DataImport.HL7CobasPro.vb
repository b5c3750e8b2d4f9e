' Parses one HL7 message from the analyser, split into carriage-return segments, and acts on three
' segment kinds in the order they arrive. SAC and QPD segments set the shared TrackNumber,
' SampleID and LISTrackNumber fields, so each later OBX in the same message is filed against that
' sample. A QPD query looks up the sample's ordered tests through a stored procedure and builds
' two MLLP-framed replies, kept in gFrameENQ and gFrameOrder0. OBX results are mapped to test
' codes and gathered in dtLISResult, which is saved in batches, at the end, and after an error.
Option Strict Off
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.IO.Ports
Imports System.Threading
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    Private Sub HandleHL7Data_CobasPro(QBuffer As String)
        Dim SectionData() As String
        SectionData = QBuffer.Split(vbCr)
        ' Cleared first so rows left from an earlier message are not saved again with this one.
        dtLISResult.Rows.Clear()
        Try
            For kLine As Integer = 0 To UBound(SectionData)
                If InStr(SectionData(kLine), "SAC|") > 0 Then
                    ' By default the third field splits after eight characters, so "1234567803"
                    ' gives TrackNumber "12345678" and SampleID "03".
                    TrackNumber = Mid(SectionData(kLine).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(SectionData(kLine).Split("|")(3), 9)
                    ' With the 8-bit setting "12345678" gives SampleID "8", and TrackNumber
                    ' becomes the first digit of the two-digit year followed by "1234567".
                    If LISBarcode8Bit = "1" Then
                        SampleID = VB.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid((Date.Now.ToString("yy")), 1, 1) & VB.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' With setting "0" the first two characters are the sample type, so
                        ' "0312345678" gives SampleID "03", TrackNumber "12345678" and
                        ' LISTrackNumber "0312345678".
                        TrackNumber = Mid(SectionData(kLine).Split("|")(3), 3, 8)
                        SampleID = Mid(SectionData(kLine).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                If InStr(SectionData(kLine), "QPD|") > 0 Then
                    Dim szText = ""
                    Dim szLISOrderText = ""
                    Dim szQueryTag = SectionData(kLine).Split("|")(2)
                    Dim szTestName = ""
                    Dim LISBarcode = SectionData(kLine).Split("|")(4)
                    Dim LISRackNo = SectionData(kLine).Split("|")(5)
                    TrackNumber = Mid(SectionData(kLine).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(SectionData(kLine).Split("|")(3), 9)

                    ' The same barcode rules as for SAC are applied here, so a query works even
                    ' when no SAC segment came before it.
                    If LISBarcode8Bit = "1" Then
                        SampleID = VB.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid((Date.Now.ToString("yy")), 1, 1) & VB.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(SectionData(kLine).Split("|")(3), 3, 8)
                        SampleID = Mid(SectionData(kLine).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' Only the sample types "03" and "04" are told apart, and every other
                    ' SampleID, including an empty one, is sent as serum.
                    If SampleID = "03" Then
                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "serum"
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber)

                    ' OleDb binds the ? placeholders by position, not by name, so the AddWithValue
                    ' calls must stay in this order; If(x, "") sends an empty string for a value
                    ' that is Nothing.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' The table is cleared because Fill would otherwise add these rows to those of
                    ' the previous query.
                    If ds.Tables("PatientTestList") Is Nothing = False Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")
                        ' When no tests are found, neither frame is rebuilt, so gFrameENQ and
                        ' gFrameOrder0 keep whatever they held before.
                        If .Rows.Count > 0 Then

                            ' Only the first space-separated word of the name is kept, cut to 20
                            ' characters, so "ABCD EFGH" gives "ABCD".
                            PatientName = Mid((.Rows(0)("PatientName")).Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")
                            szText = ""
                            For i = 0 To .Rows.Count - 1
                                ' One ORC, TQ1, OBR and TCD group is written per test row, with
                                ' the OBR set ID counting up from 1.
                                szText = szText & "ORC|NW||||||||20191031080600" & vbCr & _
                                "TQ1|||||||||R^^HL70485" & vbCr & _
                                "OBR|" & CStr(i + 1) & "|4711||" & .Rows(i)("TEST_CODE") & "^^99ROC" & vbCr & _
                                "TCD|" & .Rows(i)("TEST_CODE") & "^^99ROC|^1^:^1" & vbCr
                                ' Each code is prefixed with ", ", and the Mid call further down
                                ' drops only the leading comma.
                                szTestName = szTestName & ", " & .Rows(i)("TEST_CODE")
                            Next

                            Dim iFrame As New System.Text.StringBuilder
                            ' Chr(11) opens the block and Chr(28) followed by a carriage return
                            ' closes it, the MLLP framing around an HL7 message.
                            iFrame.Append(Chr(11))
                            ' This first reply accepts the query; QAK and QPD echo szQueryTag so
                            ' the analyser can pair the answer with its query.
                            szLISOrderText = "MSH|^~\&|||||20170718110131||RSP^K11^RSP_K11|1|P|2.5.1|||P|||UNICODE UTF-8|||" & vbCr

                            szLISOrderText = szLISOrderText & "MSA|AA|1" & vbCr
                            szLISOrderText = szLISOrderText & "QAK|" & szQueryTag & "|OK|INIBAR^^99ROC" & vbCr
                            szLISOrderText = szLISOrderText & "QPD|INIBAR^^99ROC|" & szQueryTag & "|" & LISTrackNumber & "|" & "50001|1|||||SERPLAS^^99ROC|SC^^99ROC|R" & vbCr

                            iFrame.Append(szLISOrderText)
                            iFrame.Append(Chr(28))
                            iFrame.Append(vbCr)


                            gFrameENQ = iFrame.ToString

                            ' The thread pauses for SleepTime milliseconds between building the
                            ' query reply and the order message.
                            Thread.Sleep(SleepTime)

                            Dim iFrame0 As New System.Text.StringBuilder
                            iFrame0.Append(Chr(11))
                            ' The order message names the sample by LISTrackNumber, repeats the
                            ' barcode and rack taken from QPD fields 4 and 5, then appends the
                            ' per-test groups built above.
                            szLISOrderText = "MSH|^~\&|||||20170718110131||OML^O33^OML_O33|1|P|2.5.1|||P|||UNICODE UTF-8|||" & vbCr

                            szLISOrderText = szLISOrderText & "PID|||" & LISTrackNumber & "||^^^^^^U|||" & vbCr
                            szLISOrderText = szLISOrderText & "SPM|1|" & LISTrackNumber & "&BARCODE||SERPLAS^^99ROC|||||||P^^HL70369||||||20160724070000||||||||" & vbCr
                            szLISOrderText = szLISOrderText & "SAC|||" & LISTrackNumber & "^BARCODE|||||||" & LISBarcode & "|" & LISRackNo & "||||||||||||||||||" & vbCr
                            szLISOrderText = szLISOrderText & szText

                            iFrame0.Append(szLISOrderText)
                            iFrame0.Append(Chr(28))
                            iFrame0.Append(vbCr)


                            gFrameOrder0 = iFrame0.ToString


                            UpdateText(TextBoxLISRespond, LISTrackNumber & " : " & Mid(szTestName, 2) & vbCrLf, True)
                        End If

                    End With


                End If
                If InStr(SectionData(kLine), "OBX|") > 0 Then
                    OBX = SectionData(kLine).Split("|")

                    ' OBX(11) is read below, so segments with fewer than 12 fields are skipped.
                    If OBX.Length < 12 Then
                        Continue For
                    End If
                    ' Only final results with set ID "1" are taken; other statuses and repeated
                    ' observations are ignored.
                    If OBX(11) = "F" And OBX(1) = "1" Then

                        TestName = OBX(3).Split("^")(0)
                        ' The analyser's assay code is replaced by the mapped AssayName when
                        ' LisMachineAssayList has a match; otherwise the raw code is used as the
                        ' test name.
                        If ds.Tables("LisMachineAssayList").Select("AssayCode='" & TestName & "'").Length > 0 Then
                            TestName = ds.Tables("LisMachineAssayList").Select("AssayCode='" & TestName & "'")(0)("AssayName")
                        End If

                        LISTestCode = TestName
                        result = OBX(5)
                        If result <> "" Then
                            ' IIf evaluates both branches, and the eight-character TrackNumber is
                            ' shown when it has that length, otherwise LISTrackNumber.
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & IIf(IsNumeric(result), Math.Round(Val(result), 2), result) & vbCrLf, True)
                        End If

                        ' Sample type "02" uses the sequence 2 mapping of a test name and all
                        ' others use sequence 1; one name can map to several test codes, each
                        ' added as its own row, and with no match the array is empty and the loop
                        ' does not run.
                        Dim FindRows() As DataRow = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If FindRows IsNot Nothing Then
                            With FindRows
                                For i = 0 To .GetUpperBound(0)
                                    TestCode = FindRows(i)("Test_Code")
                                    If TestCode <> "" And result <> "" Then
                                        ' A track and test code pair already present is not added
                                        ' twice.
                                        If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                            ' Non-numeric results such as "<5" are stored as
                                            ' sent. Numeric results are rounded to 2
                                            ' places, so 7.126 becomes 7.13.
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, IIf(IsNumeric(result), Math.Round(Val(result), 2), result), LISTestCode, "", LISMachineTestTime, "", "B")
                                            ' Once more than 900 rows build up they are saved and
                                            ' cleared, keeping each saved batch small; the rest
                                            ' are saved after the loop.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                                dtLISResult.Rows.Clear()
                                            End If

                                        End If

                                    End If
                                Next
                            End With
                        End If

                    End If

                End If

            Next
            ' BufferData is emptied once the whole message has been walked, so the same data is
            ' not handled twice.
            BufferData = ""
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If
        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            ' Rows read before the error are still saved, and the failed message is not read again.
            BufferData = ""
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        End Try
    End Sub
End Class
