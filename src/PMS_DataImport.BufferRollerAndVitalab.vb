' Parses raw serial-port buffers from two analyzer types and turns their result records into rows
' of dtLISResult, which SaveLISImportedData then stores. AnalyzeBufferDataRoller handles
' STX-separated records that carry one ESR value each. AnalyzeBufferDataVITALAB handles
' CR-separated ASTM-style records: it answers query (Q) records by writing an order message back
' over SerialPortVITALAB, and it reads results (R) records. Both methods use the form's shared
' fields (TrackNumber, SampleID, LISTrackNumber, TestCode and others), so the sample identity set
' by one record is still in place when a later record is handled.
Imports System.Data.OleDb
Imports System.Text
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each chunk between STX characters is one result; only chunks that start with "R" and are
    ''' longer than 10 characters are read, and each accepted value is flushed to storage at once.
    ''' </summary>
    Private Sub AnalyzeBufferDataRoller(ByVal QBuffer As String)
        Dim FirstChar As String
        Dim LISResult() As String
        Dim IntTemp As Integer
        Dim TempDataToDB As String

        ' Rows left over from an earlier buffer are dropped so that only this buffer's results are
        ' saved.
        dtLISResult.Rows.Clear()
        Try
            LISResult = QBuffer.Split(Chr(2)) ' Dividing as Each Results 
            IntTemp = UBound(LISResult)

            For I = 0 To IntTemp
                'Left side of the each result
                FirstChar = Microsoft.VisualBasic.Left(LISResult(I), 1)

                If FirstChar = "R" Then
                    If Len(LISResult(I)) > 10 Then
                        ' The identifier is the first space-separated token of the text before
                        ' ETX, cut to its last 8 characters; TrackNumber, SampleID and PatientID
                        ' all start from this same value.
                        TrackNumber = Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0).Split(" "c)(0), 8)
                        LISTrackNumber = TrackNumber

                        SampleID = Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0).Split(" "c)(0), 8)

                        PatientID = Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0).Split(" "c)(0), 8)
                        ' When LISBarcode8Bit is "1", the last barcode character becomes SampleID
                        ' and the track gets the first digit of the current two-digit year placed
                        ' before the first 7 characters.
                        If LISBarcode8Bit = "1" Then
                            SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                            TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                        Else
                            ' When LISBarcode8Bit is "0", a token such as "AB0212345678" gives
                            ' TrackNumber "12345678", SampleID "02" (the first two of its last ten
                            ' characters) and LISTrackNumber "0212345678".
                            If LISBarcode8Bit = "0" Then
                                TrackNumber = Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0).Split(" "c)(0), 8)
                                SampleID = Mid(Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0).Split(" "c)(0), 10), 1, 2)
                                LISTrackNumber = SampleID & TrackNumber
                            End If
                        End If
                        ' A record needs more than 20 characters to hold a value; the test is
                        ' always recorded as ESR.
                        If TrackNumber <> "" And Len(LISResult(I)) > 20 Then
                            TempDataToDB = ""
                            TestName = "ESR"
                            LISMachineTestTime = getLISMachineTestTime(LISResult(I), 12)
                            LISTestCode = "ESR"

                            ' The value is taken from the last 12 characters before ETX and passed
                            ' through GetNumberFromStringUsingSB; only a result longer than 8
                            ' characters is used, and only its last 3 characters are kept.
                            TempDataToDB = Microsoft.VisualBasic.Right(LISResult(I).Split(Chr(3))(0), 12).Trim
                            TempDataToDB = GetNumberFromStringUsingSB(TempDataToDB)
                            If TempDataToDB.Length > 8 Then
                                TempDataToDB = Microsoft.VisualBasic.Right(TempDataToDB, 3)
                                If TempDataToDB <> "" Then
                                    UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TempDataToDB & vbCrLf, True)
                                End If
                                Dim DR() As DataRow
                                ' SampleID "02" selects the LISTestCodeList rows with
                                ' TEST_NAME_SEQUENCE 2, and any other SampleID selects sequence 1;
                                ' IIf evaluates both Select calls before it picks one.
                                DR = IIf(SampleID = "02",
                                         ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"),
                                         ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                                If Not DR Is Nothing Then
                                    For J = 0 To DR.GetUpperBound(0)
                                        TestCode = DR(J).Item("Test_Code")
                                        If TestCode <> "" And TempDataToDB <> "" Then
                                            ' ExistsDataTableSameRecord is checked first, so a
                                            ' track and test code pair is added only once per
                                            ' buffer.
                                            If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                                ' The last column "B" marks rows that come from this
                                                ' parser, while the VITALAB parser leaves that
                                                ' column empty.
                                                dtLISResult.Rows.Add({LISTrackNumber, TrackNumber, TestCode, TestName, TempDataToDB, LISTestCode, "", LISMachineTestTime, "", "B"})
                                                ' Once more than 900 rows are pending they are saved
                                                ' early, which keeps a very large buffer from
                                                ' building one huge batch.
                                                If dtLISResult.Rows.Count > 900 Then
                                                    SaveLISImportedData()
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                                ' Saving after every accepted record writes each result as soon as
                                ' it has been parsed.
                                SaveLISImportedData()
                                BufferData.Replace(LISResult(I), "")
                            End If

                        End If
                    End If
                End If
            Next
            LISResult = Nothing
            FirstChar = Nothing
        Catch ex As Exception
            UpdateText(TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
        End Try
    End Sub

    ''' <summary>
    ''' Records are separated by CR; the record type is the last character of the first "|" field,
    ''' so a leading frame digit is skipped (for example "3R" gives "R").
    ''' </summary>
    Private Sub AnalyzeBufferDataVITALAB(ByVal QBuffer As String)
        Dim FirstChar As String
        Dim LISResult() As String
        Dim IntTemp As Integer

        dtLISResult.Rows.Clear()
        Try
            ' The last element after the final CR is left out of the loop because it may be an
            ' incomplete record still waiting for more bytes.
            LISResult = QBuffer.Split(Chr(13)) ' Dividing as Each Results 
            IntTemp = UBound(LISResult) - 1

            For I = 0 To IntTemp
                ' The inner Try lets one malformed record be logged while the remaining records in
                ' the buffer are still processed.
                Try
                'Left side of the each result
                FirstChar = Microsoft.VisualBasic.Right(LISResult(I).Split("|"c)(0).Trim, 1)

                ' An order (O) record only sets the shared sample identity; the R records that
                ' follow use it.
                If FirstChar = "O" Then
                    ' The barcode is the first component of field 3: its first 8 characters form
                    ' the track and anything after them is SampleID.
                    TrackNumber = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(0), 1, 8)
                    LISTrackNumber = TrackNumber

                    SampleID = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(0), 9)

                    PatientID = LISResult(I).Split("|"c)(2).Split("^"c)(0)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    Else
                        If LISBarcode8Bit = "0" Then
                            TrackNumber = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(0), 3, 8)
                            SampleID = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(0), 1, 2)
                            LISTrackNumber = SampleID & TrackNumber
                        End If
                    End If
                End If
                ' A query (Q) record asks for the sample's tests; the barcode is in the second
                ' component of field 3, after the leading "^".
                If FirstChar = "Q" Then
                    Dim SendStr As String
                    Dim SendStr1 As String
                    SendStr = ""
                    SendStr1 = ""
                    TrackNumber = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(1), 1, 8)
                    LISTrackNumber = TrackNumber

                    SampleID = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(1), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    Else
                        If LISBarcode8Bit = "0" Then
                            TrackNumber = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(1), 3, 8)
                            SampleID = Mid(LISResult(I).Split("|"c)(2).Split("^"c)(1), 1, 2)
                            LISTrackNumber = SampleID & TrackNumber
                        End If
                    End If
                    ' SampleID "03" is sent as Urine, "04" as CSF, and every other value, empty
                    ' included, as Serum.
                    If SampleID = "03" Then
                        AssayType = "Urine"
                    Else
                        If SampleID = "04" Then
                            AssayType = "CSF"
                        Else
                            AssayType = "Serum"
                        End If
                    End If
                    UpdateText(Me.TextBoxTrackForTestOrder, TrackNumber, False)
                    ' The stored procedure gets the test list for this track and machine;
                    ' CheckTestInDBResult is passed as text to control whether tests that already
                    ' have results are left out.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' The table is cleared before Fill, because Fill would otherwise add the new
                    ' rows to those from the previous query.
                    If Not ds.Tables("PatientTestList") Is Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")

                    If Not IsNothing(ds.Tables("PatientTestList")) Then
                        If ds.Tables("PatientTestList").Rows.Count > 0 Then

                            ' Only the first word of the patient name is sent, cut to at most 20
                            ' characters.
                            PatientName = Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                            PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")

                            SendStr = ""
                            ' Each test code adds "\^^^code", so codes 001 and 002 give
                            ' "\^^^001\^^^002"; Mid from position 2 later removes the leading
                            ' repeat separator.
                            For K = 0 To ds.Tables("PatientTestList").Rows.Count - 1
                                SendStr = SendStr & "\^^^" & ds.Tables("PatientTestList").Rows(K).Item("TEST_CODE")
                            Next
                            ' Sending "ENQ"
                            Dim WD1 As New StringBuilder
                            ' ENQ opens the transmission, and the header, patient, order and
                            ' terminator frames follow it.
                            WD1.Append(Chr(5))
                            If Not SerialPortVITALAB.IsOpen Then
                                SerialPortVITALAB.Open()
                            End If
                            SerialPortVITALAB.Write(WD1.ToString)
                            UpdateText(Me.TextBoxLISRespond, vbCrLf & "Send ENQ" & vbCrLf, True)
                            ' Send Buffer-------

                            Dim FrameNumber As Integer = 1
                            ' Four frames are written: header, patient, order and terminator; when
                            ' no tests were found they become header, a Q record for all tests, an
                            ' "L|1" terminator and an empty fourth frame.
                            For J = 0 To 3
                                Dim WD As New StringBuilder
                                WD.Append(Chr(2))
                                ' Frame numbers start at 1 and go back to 0 after 7, as ASTM frame
                                ' numbering requires.
                                WD.Append(FrameNumber)
                                If J = 0 Then
                                    SendStr1 = "H|\^&||||||||||P|1" & Chr(13)
                                Else
                                    If J = 1 Then
                                        SendStr1 = "P|1|" & TrackNumber & "|" & TrackNumber & "|" & TrackNumber & "|" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||" & TrackNumber & "||||||||||||||||" & Chr(13)
                                        If SendStr = "" Then
                                            SendStr1 = "Q|1|^" & LISTrackNumber & "||^^^ALL||||||||X" & Chr(13)
                                        End If
                                    Else
                                        If J = 2 Then
                                            SendStr1 = "O|1|" & LISTrackNumber & "||" & Mid(SendStr, 2) & "|S||||||" & OrderType & "||||" & AssayType & "||||||||||Q|" & Chr(13)
                                            If SendStr = "" Then
                                                SendStr1 = "L|1" & Chr(13)
                                            End If
                                        Else
                                            SendStr1 = "L|1|F" & Chr(13)
                                            If SendStr = "" Then
                                                SendStr1 = ""
                                            End If
                                        End If
                                    End If
                                End If
                                WD.Append(SendStr1)
                                WD.Append(Chr(3))
                                Dim Temp As String
                                ' The first and last characters returned by
                                ' CheckSumAnalyzerMachinSerialData are written after ETX, and CR
                                ' LF ends the frame.
                                Temp = CheckSumAnalyzerMachinSerialData(FrameNumber, SendStr1, 0)
                                WD.Append(Microsoft.VisualBasic.Left(Temp, 1))
                                WD.Append(Microsoft.VisualBasic.Right(Temp, 1))
                                WD.Append(Chr(13))
                                WD.Append(Chr(10))
                                FrameNumber = FrameNumber + 1
                                If FrameNumber = 8 Then
                                    FrameNumber = 0
                                End If
                                ' The port is reopened before every write in case it closed
                                ' between frames.
                                If Not SerialPortVITALAB.IsOpen Then
                                    SerialPortVITALAB.Open()
                                End If
                                SerialPortVITALAB.Write(WD.ToString)
                            Next
                            Dim WD2 As New StringBuilder
                            ' EOT closes the transmission, and the sent test list is shown with
                            ' commas in place of the separators.
                            WD2.Append(Chr(4))
                            If Not SerialPortVITALAB.IsOpen Then
                                SerialPortVITALAB.Open()
                            End If
                            SerialPortVITALAB.Write(WD2.ToString)
                            UpdateText(Me.TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(SendStr, "\^^^", ","), 2) & vbCrLf, True)
                        End If
                    End If

                End If
                ' Only results whose component 11 in field 3 is "F" are stored; other R records
                ' are passed over, though the save below still runs.
                If FirstChar = "R" Then
                    Dim T1 As String = ""
                    If LISResult(I).Split("|"c)(2).Split("^"c)(10) = "F" Then

                        TestName = LISResult(I).Split("|"c)(2).Split("^"c)(4)
                        LISMachineTestTime = getLISMachineTestTime(LISResult(I), 12)
                        ' The machine test code is padded to four digits, so "12" becomes "0012".
                        LISTestCode = Microsoft.VisualBasic.Right("000" & LISResult(I).Split("|"c)(2).Split("^"c)(3), 4)

                        ' Field 4 holds the result value; when it is empty the record adds no row.
                        T1 = LISResult(I).Split("|"c)(3)
                        If T1 <> "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & T1 & vbCrLf, True)
                        End If
                        Dim DR() As DataRow
                        ' Single quotes in the test name are doubled so that the DataTable filter
                        ' expression stays valid.
                        DR = IIf(SampleID = "02",
                                 ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"),
                                 ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                        ' These rows use the TrackNumber and SampleID left by the most recent O
                        ' record, which may have come from an earlier buffer.
                        If Not DR Is Nothing Then
                            For J = 0 To DR.GetUpperBound(0)
                                TestCode = DR(J).Item("Test_Code")
                                If TestCode <> "" And T1 <> "" Then
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        dtLISResult.Rows.Add({LISTrackNumber, TrackNumber, TestCode, TestName, T1, LISTestCode, "", LISMachineTestTime, "", ""})
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                    ' Pending rows are saved after every R record.
                    SaveLISImportedData()
                End If
                Catch ex As Exception
                    UpdateText(TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
                End Try
            Next
            LISResult = Nothing
            FirstChar = Nothing
        Catch ex As Exception
            ' Errors from splitting the buffer itself land here and are logged to the same text
            ' box.
            UpdateText(TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
        End Try
    End Sub

End Class
