' Parses a buffered block of URISED instrument output into rows of dtLISResult, one row per result
' and LIS test code, and echoes each result to TextBoxLISData. The buffer is split on carriage
' returns, and only lines whose first pipe field, with STX and LF stripped, is S2 or CH2 are read.
' Each such line first sets the form-level track, sample and search values from fields 3, 5 and
' 14. It then maps instrument results to test codes through the LISTestCodeList table in ds.
' SaveLISImportedData runs whenever the table passes 900 rows and after each result field in the
' generic loop, and BufferData is cleared after CH2 lines or on any exception.
Imports System.Net.Sockets
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Security.Cryptography

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' QBuffer must hold complete CR-terminated lines: the loop stops at UBound(AR) - 1, so the
    ''' text after the last carriage return is never processed, and a buffer with no carriage return
    ''' yields no rows. Rows still in dtLISResult from an earlier call are removed first.
    ''' </summary>
    Private Sub AnalyzeBufferDataURISED(ByVal QBuffer As String)
        ' Holds the record type of the current line, which is S2 or CH2 for every line that gets
        ' processed.
        Dim IsCHStarted As String ''S2

        Dim SearchData As String = ""

        dtLISResult.Rows.Clear()

        Try
            Dim AR() As String

            AR = QBuffer.Split(Chr(13))

            For RowNumber = 0 To UBound(AR) - 1
                ' Each line after the first can start with the leftover LF, and a line can start
                ' with STX, so both are removed before the record type is compared.
                IsCHStarted = AR(RowNumber).Split("|")(0).Replace(Chr(2), "").Replace(vbLf, "")

                If IsCHStarted = "S2" Or IsCHStarted = "CH2" Then

                    ' Field 3 holds the sample barcode and seeds TrackNumber, LISTrackNumber and
                    ' PatientID. The default SampleID is everything from its ninth character on,
                    ' e.g. "0212345678" gives "78".
                    TrackNumber = AR(RowNumber).Split("|")(3)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(AR(RowNumber).Split("|")(3), 9)
                    PatientID = AR(RowNumber).Split("|")(3)

                    ' If evaluates only the chosen arm, so field 14 is read for CH2 lines only; a
                    ' CH2 line with fewer than 15 pipe fields throws, and the Catch then skips every
                    ' later line in the buffer.
                    SearchData = If(IsCHStarted = "S2", AR(RowNumber).Split("|")(5), AR(RowNumber).Split("|")(14).Split("^")(0))

                    ' For "1", a trimmed track "12345678" in a year whose two-digit form is "25"
                    ' gives SampleID "8" and TrackNumber "2" & "1234567" = "21234567". Any value
                    ' other than "1" or "0" keeps the defaults set above.
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Microsoft.VisualBasic.Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' For "0", "0212345678" gives TrackNumber "12345678" and SampleID "02",
                        ' and LISTrackNumber is rebuilt as "0212345678".
                        TrackNumber = Microsoft.VisualBasic.Mid(AR(RowNumber).Split("|")(3), 3, 8)
                        SampleID = Microsoft.VisualBasic.Mid(AR(RowNumber).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' CH2 lines carry three fixed results in the ^ components 0, 2 and 4 of field
                    ' 16. Their rows leave the last column empty, unlike the generic rows below.
                    If IsCHStarted = "CH2" Then
                        Dim EpithelialsCell As String = ""
                        Dim MucusThreads As String = ""
                        Dim MucusProtein As String = ""

                        TestName = "SG"
                        LISTestCode = TestName
                        ' SG is stored as the raw text of component 0, and an empty value adds no
                        ' row and no log line.
                        MucusProtein = AR(RowNumber).Split("|")(16).Split("^")(0)

                        If MucusProtein <> "" Then

                            ' The log shows TrackNumber when it is exactly 8 characters, otherwise
                            ' LISTrackNumber. SearchData follows with no separator.
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & SearchData & " " & TestName & " : " & MucusProtein & vbCrLf, True)


                            Dim ResultValues() As System.Data.DataRow

                            ' SampleID "02" selects sequence-2 codes and anything else selects
                            ' sequence 1. IIf runs both Select calls. Select returns an empty
                            ' array when no row matches, so the loop then runs zero times; the
                            ' Nothing check never catches that case.
                            ResultValues = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                            If Not ResultValues Is Nothing Then

                                For i = 0 To ResultValues.GetUpperBound(0)
                                    TestCode = ResultValues(i).Item("Test_Code")
                                    If TestCode <> "" And MucusProtein <> "" Then
                                        ' A track and test code pair already present in the table
                                        ' is skipped, so a repeated line adds no duplicate row.
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            dtLISResult.Rows.Add(SearchData, TrackNumber, TestCode, TestName, MucusProtein, LISTestCode, "", LISMachineTestTime, "")
                                            ' Past 900 rows the table is handed to
                                            ' SaveLISImportedData within the same pass.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                Next

                            End If

                        End If

                        TestName = "Turbidity"

                        LISTestCode = TestName
                        ' EpithelialsCell is reused for the turbidity text and then the color
                        ' text. Field 16 needs at least five ^ components, or the index throws and
                        ' the Catch ends the whole buffer.
                        EpithelialsCell = Urised_Turbidity(AR(RowNumber).Split("|")(16).Split("^")(2))

                        If EpithelialsCell <> "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & SearchData & " " & TestName & " : " & EpithelialsCell & vbCrLf, True)


                            Dim ResultValues() As System.Data.DataRow

                            ResultValues = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                            If Not ResultValues Is Nothing Then
                                For i = 0 To ResultValues.GetUpperBound(0)
                                    TestCode = ResultValues(i).Item("Test_Code")
                                    If TestCode <> "" And EpithelialsCell <> "" Then
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            dtLISResult.Rows.Add(SearchData, TrackNumber, TestCode, TestName, EpithelialsCell, LISTestCode, "", LISMachineTestTime, "")
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If
                                    End If
                                Next

                            End If

                        End If

                        TestName = "Color"

                        LISTestCode = TestName
                        ' Component 4 goes through Urised_Color, and only a non-empty result is
                        ' logged and stored.
                        EpithelialsCell = Urised_Color(AR(RowNumber).Split("|")(16).Split("^")(4))

                        If EpithelialsCell <> "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & SearchData & " " & TestName & " : " & EpithelialsCell & vbCrLf, True)


                            Dim ResultValues() As System.Data.DataRow

                            ResultValues = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                            If Not ResultValues Is Nothing Then
                                For i = 0 To ResultValues.GetUpperBound(0)
                                    TestCode = ResultValues(i).Item("Test_Code")
                                    If TestCode <> "" And EpithelialsCell <> "" Then
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            dtLISResult.Rows.Add(SearchData, TrackNumber, TestCode, TestName, EpithelialsCell, LISTestCode, "", LISMachineTestTime, "")
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If

                                    End If

                                Next

                            End If

                        End If

                    End If

                    ' A field counts as a result only when it has more than 6 ^ components. That
                    ' guarantees components 0 to 6 exist, so the reads of indices 1, 3 and 5 below
                    ' cannot go out of range.
                    For i = 4 To AR(RowNumber).Split("|").Length - 1
                        If AR(RowNumber).Split("|")(i).Split("^").Length > 6 Then
                            Dim Result As String = ""
                            Dim ResultDecimal As String = ""

                            ' Both IIf arms are 5, so the result position is 5 for every machine
                            ' name.
                            Dim ResultPosition As Integer = IIf(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED", 5, 5)

                            ' Component 0 names the test. By default Result is component 5 and
                            ' ResultDecimal is component 1, which is all that applies to machine
                            ' names other than the two checked below.
                            TestName = AR(RowNumber).Split("|")(i).Split("^")(0)
                            LISTestCode = TestName
                            Result = AR(RowNumber).Split("|")(i).Split("^")(ResultPosition).Trim

                            ResultDecimal = AR(RowNumber).Split("|")(i).Split("^")(1).Trim

                            ' Only the text before the first '#' in MachineName is compared.
                            ' "URISED (ul)" swaps the two components.
                            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED (ul)" Then

                                Result = AR(RowNumber).Split("|")(i).Split("^")(1).Trim
                                ResultDecimal = AR(RowNumber).Split("|")(i).Split("^")(5).Trim

                            End If

                            ' For "URISED", raw values are rewritten into report wording. Each
                            ' later block overwrites Result, so the order of these checks decides
                            ' the final text.
                            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#")(0) = "URISED" Then

                                If IsCHStarted = "S2" Then

                                    ' S2 lines read component 1 instead, turning "-" into "Nil".
                                    Result = IIf(AR(RowNumber).Split("|")(i).Split("^")(1) = "-", "Nil", AR(RowNumber).Split("|")(i).Split("^")(1))
                                    ResultDecimal = AR(RowNumber).Split("|")(i).Split("^")(5)

                                End If

                                If TestName = "BIL" Then

                                    ' BIL ignores the earlier Result and reads component 1
                                    ' directly: "neg", "0.5" and "1" all become "Absent".
                                    If AR(RowNumber).Split("|")(i).Split("^")(1).Trim = "neg" Or AR(RowNumber).Split("|")(i).Split("^")(1).Trim = "0.5" Or AR(RowNumber).Split("|")(i).Split("^")(1).Trim = "1" Then
                                        Result = "Absent"

                                    Else
                                        Result = AR(RowNumber).Split("|")(i).Split("^")(1).Trim

                                    End If

                                End If

                                If TestName = "UBG" Then

                                    ' UBG is "Normal" when component 1 is "norm" or component 5 is
                                    ' "2", and otherwise takes component 1.
                                    If AR(RowNumber).Split("|")(i).Split("^")(1).Trim = "norm" Or AR(RowNumber).Split("|")(i).Split("^")(ResultPosition).Trim = "2" Then
                                        Result = "Normal"

                                    Else
                                        Result = AR(RowNumber).Split("|")(i).Split("^")(1).Trim

                                    End If

                                End If

                                If TestName = "NIT" Then
                                    ' NIT compares component 5 untrimmed, so a value with
                                    ' surrounding spaces falls through to the raw text.
                                    If AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "neg" Then
                                        Result = "Negative"

                                    ElseIf AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "+" Then
                                        Result = "Positive"

                                    Else
                                        Result = AR(RowNumber).Split("|")(i).Split("^")(ResultPosition)

                                    End If

                                End If

                                If TestName = "GLU" Or TestName = "KET" Then

                                    ' GLU and KET are reported one grade lower, with a leading
                                    ' space. For example, "(+)" gives "Nil", "+" gives "Trace" and
                                    ' "++" gives " +".
                                    If AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "norm" Or AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "neg" Or AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "(+)" Then
                                        Result = "Nil"
                                    Else
                                        If AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "+" Then
                                            Result = "Trace"
                                        ElseIf AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "++" Then
                                            Result = " +"
                                        ElseIf AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "+++" Then
                                            Result = " ++"
                                        ElseIf AR(RowNumber).Split("|")(i).Split("^")(ResultPosition) = "++++" Then
                                            Result = " +++"

                                        Else
                                            Result = AR(RowNumber).Split("|")(i).Split("^")(ResultPosition)

                                        End If
                                    End If

                                End If

                                If TestName = "PRO" Then

                                    If AR(RowNumber).Split("|")(i).Split("^")(ResultPosition).Trim = "neg" Then
                                        Result = "Nil"
                                    ElseIf AR(RowNumber).Split("|")(i).Split("^")(ResultPosition).Trim = "(+)" Then
                                        Result = "Trace"
                                    Else
                                        Result = AR(RowNumber).Split("|")(i).Split("^")(ResultPosition).Trim

                                    End If
                                End If

                                If TestName = "EPI" Or TestName = "WBC" Or TestName = "RBC" Then
                                    ' Val returns 0 for non-numeric text, so a blank component 3
                                    ' is passed to Urised_EPI_WBC_RBC as 0.
                                    Result = Urised_EPI_WBC_RBC(TestName, Val(AR(RowNumber).Split("|")(i).Split("^")(3).Trim))
                                End If
                                ' These catch-all substitutions run after the test-specific ones,
                                ' so they only touch values left raw. For example, a PRO value of
                                ' "+" ends as " +".
                                If Result = "neg" Then
                                    Result = "Negative"
                                End If
                                If Result = "pos" Then
                                    Result = "Positive"
                                End If
                                If Result = "+" Then
                                    Result = " +"
                                End If

                            End If

                            ' An empty result is not logged.
                            If Result <> "" Then

                                UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & SearchData & " " & TestName & " : " & Result & vbCrLf, True)

                            End If

                            Dim ResultValues() As System.Data.DataRow

                            ' The lookup still runs for an empty Result, but the check inside the
                            ' loop adds no row then.
                            ResultValues = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                            If Not ResultValues Is Nothing Then
                                For K = 0 To ResultValues.GetUpperBound(0)
                                    TestCode = ResultValues(K).Item("Test_Code")
                                    If TestCode <> "" And Result <> "" Then
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            ' The last column receives ResultDecimal, which CH2
                                            ' rows leave empty.
                                            dtLISResult.Rows.Add(SearchData, TrackNumber, TestCode, TestName, Result, LISTestCode, "", LISMachineTestTime, ResultDecimal)
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                            End If
                                        End If

                                    End If

                                Next
                            End If

                            ' This runs after every result field, whether or not a row was added
                            ' and whatever the row count.
                            SaveLISImportedData()

                        End If
                    Next

                    ' A CH2 line clears BufferData; after an S2 line it keeps its contents.
                    If IsCHStarted = "CH2" Then

                        BufferData = ""

                    End If

                End If

            Next
            AR = Nothing
            IsCHStarted = Nothing

        Catch ex As Exception
            ' Any exception, such as a missing field index, stops the rest of the buffer. Rows
            ' already added stay in dtLISResult, and BufferData is emptied.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try

    End Sub

End Class
