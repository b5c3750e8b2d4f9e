' Parses one received ASTM buffer from an analyzer connection, record by record, and reacts to
' each record according to its type letter. Order (O) records update the shared track and sample
' fields. Query (Q) records look up the ordered tests in the database and pre-build an ENQ, four
' checksummed frames and an EOT into the shared gFrame fields for sending elsewhere. Result (R)
' records are mapped to local test codes and symbols, queued in dtLISResult and saved. All records
' share the module-level TrackNumber, LISTrackNumber and SampleID, so values parsed from one
' record carry into the records after it.
Imports System.Math
Imports System.Net.Sockets
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    Private Sub Handle_TCPIP_ASTM_LauraXL_Data(ByVal QBuffer As String) ' TCP/IP ASTM Receive Instrument Data , QBuffer is Received String
        Dim RL As String
        Dim TempRL() As String
        Dim SampleName As String = ""
        Dim SampleAssay As String = ""
        Dim strResultSymbol As String = ""
        Dim M As String
        ' Emptying the result table first means every row saved from here on comes from this
        ' buffer alone.
        dtLISResult.Rows.Clear() 'clear table before user serial controller
        Try
            ' NAK is ASCII 21. It is only logged and followed by a pause; the rest of the buffer
            ' is still parsed.
            SerialSignal = Microsoft.VisualBasic.AscW(Microsoft.VisualBasic.Right(QBuffer, 1))
            '---- If receive NAK ----
            If SerialSignal = "21" Then
                UpdateText(Me.TextBoxLISRespond, "Receive: NAK" & vbCrLf, True)
                Threading.Thread.Sleep(SleepTime)
            End If
            TempRL = QBuffer.Split(vbCrLf)
            ' The loop stops one element short, so text after the last separator is never parsed.
            For i As Int32 = 0 To UBound(TempRL) - 1
                ' The record type is the last character of the first field, so a frame-numbered
                ' record such as "3R|1|..." gives "R".
                RL = Microsoft.VisualBasic.Right(TempRL(i).Split("|")(0), 1)
                If RL = "O" Then
                    ' The first component of the third field holds the track number in its first
                    ' eight characters and the sample ID after them; "1234567801" gives track
                    ' "12345678" and sample "01".
                    TrackNumber = Mid(TempRL(i).Split("|")(2).Split("^")(0).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(TempRL(i).Split("|")(2).Split("^")(0).Trim, 9)
                    PatientID = TempRL(i).Split("|")(2).Split("^")(0).Trim
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        ' In 8-digit barcode mode the last digit becomes the sample ID. The track
                        ' number becomes the first digit of the current two-digit year followed by
                        ' the first seven digits.
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' In the other mode the layout is reversed: "0112345678" gives sample "01"
                        ' and track "12345678", and LISTrackNumber is rebuilt as "0112345678".
                        TrackNumber = Mid(TempRL(i).Split("|")(2).Split("^")(0).Trim, 3, 8).Trim
                        SampleID = Mid(TempRL(i).Split("|")(2).Split("^")(0).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                End If
                '---------- Receive: ENQ ---------
                If RL = "Q" Then
                    Dim strTest As String = ""
                    Dim strTestCode As String = ""
                    ' A query record must carry at least four "^" components in its third field.
                    ' Otherwise indexing throws, and the outer Catch abandons the rest of the
                    ' buffer.
                    TrackNumber = Mid(Trim(TempRL(i).Split("|")(2).Split("^")(0)), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleName = Trim(TempRL(i).Split("|")(2).Split("^")(2))
                    SampleAssay = Trim(TempRL(i).Split("|")(2).Split("^")(3))
                    SampleID = Mid(Trim(TempRL(i).Split("|")(2).Split("^")(0)), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    End If
                    'Filter and run SQL Command it test matched with machine and database
                    UpdateText(Me.TextBoxTrackForTestOrder, TrackNumber, False)
                    ' OleDb binds "?" markers by position, so the AddWithValue calls must stay in
                    ' this order whatever names they use.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' Fill appends to an existing table, so rows from the previous query are
                    ' cleared first.
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")
                        ' With no ordered tests this query is skipped and the next record in the
                        ' buffer is handled.
                        If .Rows.Count < 1 Then Continue For
                        ' Only the first word of the patient name is sent, cut to 20 characters.
                        PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                        PatientBirthdate = .Rows(0)("PatientBirthdate")
                        PatientSex = .Rows(0)("PatientSex")
                        strTest = ""
                        For k1 As Int32 = 0 To .Rows.Count - 1
                            ' For tests A and B this builds "\^^^A\^^^B"; Mid(strTest, 2) later
                            ' drops the leading backslash.
                            strTest = strTest & "\" & "^^^" & .Rows(k1)("TEST_CODE")
                        Next k1
                    End With
                    Dim sbENQ As New System.Text.StringBuilder
                    ' The ENQ byte is stored on its own so the sender can open the session before
                    ' the frames.
                    sbENQ.Append(Chr(5))
                    gFrameENQ = sbENQ.ToString
                    Dim j1 As Int32 = 1
                    ' Four frames are built: header, patient, order and terminator. The frame
                    ' number starts at 1.
                    For k1 As Int32 = 0 To 3
                        'Frame number runs up to 7, then wraps to 0
                        Dim sb As New System.Text.StringBuilder
                        sb.Append(Chr(2))
                        sb.Append(j1)
                        If k1 = 0 Then
                            strTestCode = "H|\^&||||||||||P|1" & vbCr
                        ElseIf k1 = 1 Then
                            strTestCode = "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||||||||||||||||||" & vbCr
                        ElseIf k1 = 2 Then
                            strTestCode = "O|1|" & LISTrackNumber & "^" & SampleName & "^" & SampleAssay & "||" & Mid(strTest, 2) & "|R||||||||||" & AssayType & "||||||||||O" & vbCr
                        Else
                            strTestCode = "L|1|F" & vbCr
                        End If
                        sb.Append(strTestCode)
                        sb.Append(Chr(3))
                        ' The checksum covers the frame number and record text, and its first and
                        ' last characters are appended before CR LF.
                        M = CheckSumAnalyzerMachinSerialData(j1, strTestCode, 0)
                        sb.Append(Microsoft.VisualBasic.Left(M, 1))
                        sb.Append(Microsoft.VisualBasic.Right(M, 1))
                        sb.Append(ControlChars.Cr)
                        sb.Append(ControlChars.Lf)
                        j1 = j1 + 1
                        ' Frame numbers wrap from 7 back to 0.
                        If j1 = 8 Then j1 = 0
                        If k1 = 0 Then gFrameOrder0 = sb.ToString
                        If k1 = 1 Then gFrameOrder1 = sb.ToString
                        If k1 = 2 Then gFrameOrder2 = sb.ToString
                        If k1 = 3 Then gFrameOrder3 = sb.ToString
                    Next k1
                    ' Starting at 1 with four increments and no wrap, j1 always reaches 5 here, so
                    ' the EOT and the log line are always produced.
                    If j1 = 5 Then 'End Of Transfer
                        Dim sbEOT As New System.Text.StringBuilder
                        sbEOT.Append(Chr(4))
                        gFrameEOT = sbEOT.ToString
                        ' Replacing each "\^^^" with "," and dropping the first character turns
                        ' "\^^^A\^^^B" into "A,B" for display.
                        UpdateText(Me.TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(strTest, "\" & "^^^", ","), 2) & vbCrLf, True)
                        j1 = 0
                    End If
                End If
                '-------- EndIF Receive ENQ Command ----------------
                If RL = "R" Then
                    Dim ResultData As String = ""
                    ' The test name is the fourth "^" component of the third field. The value is
                    ' the first component of the fourth field, and an optional instrument symbol
                    ' is the second.
                    TestName = TempRL(i).Split("|")(2).Split("^")(3)
                    If TestName <> "" Then
                        LISTestCode = TestName
                        ResultData = TempRL(i).Split("|")(3).Split("^")(0).Trim
                        strResultSymbol = ""
                        If TempRL(i).Split("|")(3).Split("^").Length > 1 Then strResultSymbol = TempRL(i).Split("|")(3).Split("^")(1)
                        ' "NEG." forces "-". The tables below then replace the symbol only on an
                        ' exact string match: GLU "100" gives "++", while GLU "150" keeps the
                        ' instrument's symbol.
                        If ResultData = "NEG." Then strResultSymbol = "-"
                        If TestName = "LEU" Then
                            If ResultData = "25" Then strResultSymbol = "+"
                            If ResultData = "75" Then strResultSymbol = "++"
                            If ResultData = "500" Then strResultSymbol = "+++"
                            If ResultData = "1000" Then strResultSymbol = "++++"
                        End If
                        If TestName = "PRO" Then
                            If ResultData = "30" Then strResultSymbol = "+"
                            If ResultData = "100" Then strResultSymbol = "++"
                            If ResultData = "500" Then strResultSymbol = "+++"
                            If ResultData = "1000" Then strResultSymbol = "++++"
                        End If
                        If TestName = "GLU" Then
                            If ResultData = "50" Then strResultSymbol = "+"
                            If ResultData = "100" Then strResultSymbol = "++"
                            If ResultData = "300" Then strResultSymbol = "+++"
                            If ResultData = "1000" Then strResultSymbol = "++++"
                        End If
                        If TestName = "KET" Then
                            If ResultData = "5.2" Then strResultSymbol = "+"
                            If ResultData = "16" Then strResultSymbol = "++"
                            If ResultData = "52" Then strResultSymbol = "+++"
                            If ResultData = "156" Then strResultSymbol = "++++"
                        End If
                        If TestName = "UBG" Then
                            If ResultData = "1" Then strResultSymbol = "+"
                            If ResultData = "3" Then strResultSymbol = "++"
                            If ResultData = "6" Then strResultSymbol = "+++"
                            If ResultData = "12" Then strResultSymbol = "++++"
                        End If
                        If TestName = "BIL" Then
                            If ResultData = "1" Then strResultSymbol = "+"
                            If ResultData = "3" Then strResultSymbol = "++"
                            If ResultData = "6" Then strResultSymbol = "+++"
                            If ResultData = "12" Then strResultSymbol = "++++"
                        End If
                        If TestName = "BLD" Then
                            If ResultData = "10" Then strResultSymbol = "+"
                            If ResultData = "50" Then strResultSymbol = "++"
                            If ResultData = "250" Then strResultSymbol = "+++"
                            If ResultData = "500" Then strResultSymbol = "++++"
                        End If
                        'Lấy thời gian từ trong cú pháp 
                        LISMachineTestTime = getLISMachineTestTime(TempRL(i), 12)
                        ' The log shows TrackNumber when it is eight characters long and
                        ' LISTrackNumber otherwise.
                        If ResultData <> "" Then UpdateText(Me.TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & ResultData & "  " & strResultSymbol & vbCrLf, True)
                        Dim dr As DataRow()
                        ' Sample ID "02" picks the mapping rows with sequence 2 and every other
                        ' sample ID picks sequence 1. Quotes in the name are doubled so the Select
                        ' filter stays valid.
                        If SampleID = "02" Then
                            dr = ds.Tables("LISTestCodeList").Select("Test_Name='" & Replace(TestName, "'", "''") & "' And TEST_NAME_SEQUENCE=2")
                        Else
                            dr = ds.Tables("LISTestCodeList").Select("Test_Name='" & Replace(TestName, "'", "''") & "' AND TEST_NAME_SEQUENCE=1")
                        End If
                        ' Select returns an empty array when nothing matches; GetUpperBound(0) is
                        ' then -1 and the loop adds nothing.
                        If dr IsNot Nothing Then
                            For nMarker As Int32 = 0 To dr.GetUpperBound(0)
                                TestCode = dr(nMarker)("Test_Code")
                                If TestCode <> "" And ResultData <> "" Then
                                    ' A track and test code pair already in the table is not added
                                    ' twice.
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, LISTestCode, ResultData, TestName, "", LISMachineTestTime, strResultSymbol, "U")
                                        ' Large batches are flushed before the table grows past
                                        ' 900 rows.
                                        If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                    End If
                                End If
                            Next
                            dr = Nothing
                        End If
                        ' Whatever has been queued is saved after every result record, not once
                        ' per buffer.
                        SaveLISImportedData()
                    End If
                End If ' EndIF Receive Result
            Next i
            ' BufferData is cleared once the buffer has been parsed.
            BufferData = "" ' After processing the Received Data, Reset BufferData = ""
            TempRL = Nothing
            RL = Nothing
        Catch ex As Exception
            ' Any parsing or database error is logged and the whole buffer is dropped, so records
            ' after the failing one are lost.
            UpdateText(Me.TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub
End Class
