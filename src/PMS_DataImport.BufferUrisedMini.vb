' Parses a buffer of carriage-return-separated, pipe-delimited instrument records and turns urine
' test results into rows of dtLISResult. Only records whose first field, after STX and LF are
' stripped, is "S2" or "CH2" are used. From each, it takes the track number, sample ID and type
' out of fixed field positions and reshapes them according to LISBarcode8Bit. It then treats each
' later field with more than six caret parts as a test, maps some raw values to grades, echoes the
' result to TextBoxLISData, looks up test codes in the shared LISTestCodeList table and appends
' rows that are not already present. Form-level fields such as TrackNumber, SampleID, TestCode and
' BufferData carry the state between these steps.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region "Analyzer"
    Private Sub AnalyzeBufferDataURISEDMini(ByVal QBuffer As String)
        Dim TempLISType As String = ""
        Dim TempLISBuffer() As String
        Dim strLine As String


        ' Rows left from an earlier call are dropped, so the duplicate check and the 900-row
        ' threshold start from whatever SaveLISImportedData left behind.
        dtLISResult.Rows.Clear()
        Try
            TempLISBuffer = QBuffer.Split(vbCr)
            ' The last split segment is skipped; for "A" & vbCr & "B" & vbCr the parts are
            ' {"A","B",""}, UBound is 2, so i runs 0..1 and the trailing text after the final CR
            ' is never parsed.
            For i = 0 To UBound(TempLISBuffer) - 1
                strLine = TempLISBuffer(i).Split("|")(0).Replace(Chr(2), "")
                ' Splitting on CR alone leaves the LF of a CRLF at the start of the next segment,
                ' so it must be removed before the record type compare.
                strLine = strLine.Replace(vbLf, "")

                If strLine = "S2" Or strLine = "CH2" Then
                    ' Field 3 must exist; a shorter S2/CH2 record throws, and the Catch then
                    ' abandons every remaining record in the buffer.
                    TrackNumber = TempLISBuffer(i).Split("|")(3)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(TempLISBuffer(i).Split("|")(3), 9)

                    PatientID = TempLISBuffer(i).Split("|")(3)
                    ' S2 records carry the type in field 5, CH2 records in the first caret part of
                    ' field 14.
                    TempLISType = If(strLine = "S2", TempLISBuffer(i).Split("|")(5), TempLISBuffer(i).Split("|")(14).Split("^")(0))


                    If LISBarcode8Bit = "1" Then
                        ' With "1", track "12345678" in a year ending "24" gives SampleID "8" and
                        ' TrackNumber "2" & "1234567" = "21234567".
                        SampleID = Strings.Right(TrackNumber.Trim, 1)

                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' With "0", "0212345678" gives TrackNumber "12345678" and SampleID "02";
                        ' any other setting keeps the values assigned above.
                        TrackNumber = Mid(TempLISBuffer(i).Split("|")(3), 3, 8)
                        SampleID = Mid(TempLISBuffer(i).Split("|")(3), 1, 2)

                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' Fields from index 4 on are candidates; requiring more than six caret parts
                    ' guarantees parts 0 to 6, so part 5 below is always present.
                    For j = 4 To TempLISBuffer(i).Split("|").Length - 1
                        If TempLISBuffer(i).Split("|")(j).Split("^").Length > 6 Then
                            Dim MasterTestName As String = ""
                            Dim TestResult As String = ""
                            TestName = TempLISBuffer(i).Split("|")(j).Split("^")(0)
                            LISTestCode = TestName
                            MasterTestName = TempLISBuffer(i).Split("|")(j).Split("^")(1).Trim
                            TestResult = TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim
                            If strLine = "CH2" Then
                                ' CH2 records hold the display value and the result in the
                                ' opposite caret positions from S2.
                                MasterTestName = TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim
                                TestResult = TempLISBuffer(i).Split("|")(j).Split("^")(1).Trim
                            End If
                            ' For PH, part 5 is the result whatever the record type.
                            If TestName.ToUpper = "PH" Then TestResult = TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim

                            ' Grade maps compare exact trimmed text; a value outside the listed
                            ' ones keeps the TestResult chosen above.
                            If TestName.ToUpper = "BIL" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "neg" Then TestResult = "-"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "0.5" Then TestResult = "Trace"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "1" Then TestResult = "+"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "3" Then TestResult = "++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "6" Then TestResult = "+++"
                            End If

                            If TestName.ToUpper = "UBG" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "norm" Then TestResult = "-"
                                ' Here "norm" becomes "-" while a literal "-" becomes "Trace".
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "-" Then TestResult = "Trace"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "2" Then TestResult = "+"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "4" Then TestResult = "++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "8" Then TestResult = "+++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "12" Then TestResult = "++++"
                            End If

                            If TestName.ToUpper = "NIT" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "neg" Then TestResult = "-"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "pos" Then TestResult = "+"
                            End If

                            If TestName.ToUpper = "KET" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "neg" Then TestResult = "-"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "5" Then TestResult = "Trace"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "15" Then TestResult = "+"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "50" Then TestResult = "++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "150" Then TestResult = "+++"
                            End If

                            If TestName.ToUpper = "GLU" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "norm" Or TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "25" Then TestResult = "-"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "50" Then TestResult = "Trace"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "150" Then TestResult = "+"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "500" Then TestResult = "++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "1000" Then TestResult = "+++"
                            End If

                            If TestName.ToUpper = "PRO" Then
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim.ToLower = "neg" Then TestResult = "-"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "15" Then TestResult = "Trace"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "30" Then TestResult = "+"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "100" Then TestResult = "++"
                                If TempLISBuffer(i).Split("|")(j).Split("^")(5).Trim = "500" Then TestResult = "+++"
                            End If


                            ' These expansions are case-sensitive, so "Neg" or "NEG" pass through
                            ' unchanged.
                            If MasterTestName = "neg" Then MasterTestName = "Negative"
                            If MasterTestName = "pos" Then MasterTestName = "Positive"
                            If MasterTestName = "norm" Then MasterTestName = "Normal"



                            ' The echoed track is TrackNumber when it has exactly 8 characters,
                            ' otherwise LISTrackNumber.
                            If MasterTestName <> "" Or TestResult <> "" Then UpdateText(Me.TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & TempLISType & " " & TestName & " : " & MasterTestName & vbCrLf, True)


                            ' SampleID "02" selects the sequence-2 code rows and every other ID
                            ' the sequence-1 rows; single quotes are doubled so the name stays a
                            ' valid filter literal.
                            Dim foundrows() As DataRow = IIf(SampleID = "02", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"), ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                            ' Select returns an empty array when nothing matches, so an unknown
                            ' test name just adds no rows.
                            If Not foundrows Is Nothing Then
                                Dim upperBound As Integer = foundrows.GetUpperBound(0)
                                For iCounter As Integer = 0 To upperBound
                                    TestCode = foundrows(iCounter)("Test_Code")
                                    If TestCode <> "" Then
                                        If MasterTestName <> "" Or TestResult <> "" Then
                                            ' A track number and test code pair is added at most
                                            ' once, even if a name maps to several code rows.
                                            If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then



                                                ' Column order must match dtLISResult;
                                                ' LISMachineTestTime comes from form state, not from
                                                ' the record.
                                                dtLISResult.Rows.Add(TempLISType, TrackNumber, TestCode, TestName, MasterTestName, LISTestCode, "", LISMachineTestTime, TestResult)
                                                ' More than 900 pending rows are flushed in the
                                                ' middle of a buffer.
                                                If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                            End If
                                        End If

                                    End If

                                Next
                            End If
                            ' The save runs after every test field, including those that added no
                            ' row.
                            SaveLISImportedData()

                        End If


                    Next

                    ' Of the records, only an S2 record clears BufferData.
                    If strLine = "S2" Then
                        BufferData = ""
                    End If
                End If


            Next
            TempLISBuffer = Nothing
            strLine = Nothing
        Catch ex As Exception
            ' Any parse or lookup error is shown in the LIS text box and also clears BufferData,
            ' for CH2 records as well.
            UpdateText(Me.TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub

#End Region


End Class
