' Parses an ASTM message that has arrived over TCP/IP once the message ends with EOT, reading its
' records line by line. Order (O) records set the shared track number, sample ID and patient ID
' that later result (R) records in the same message rely on, so the order of records matters. A
' query (Q) record looks up pending tests for the sample through a stored procedure. It then
' builds ENQ, header, patient, order, terminator and EOT frames into form-level fields. Result
' records are mapped to test codes through the LISTestCodeList table, collected in dtLISResult and
' saved, or imported as images when they name a PNG file.
Imports System.Net.Sockets
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Imaging.ImageFormat
Imports System.Text
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    Private Sub Handle_TCPIP_ASTM_ALINITY_Data(ByVal QBuffer As String)
        ' Results from an earlier message are dropped, so only this message's rows are saved.
        dtLISResult.Rows.Clear()
        ' SerialSignal holds the character code of the buffer's last character. The message is
        ' only parsed when that character is EOT (code 4); otherwise nothing is parsed and the
        ' buffer is kept for more data.
        SerialSignal = AscW(Strings.Right(QBuffer, 1))
        Try
            Dim value As String
            Dim lines() As String = Nothing
            If SerialSignal = "4" Then
                lines = QBuffer.Split(vbCr)
                ' The piece after the final carriage return is not a complete record, so the loop
                ' stops one short of the upper bound.
                For j As Integer = 0 To UBound(lines) - 1
                    ' A frame starts with STX and a frame digit, so the last character of the
                    ' first field gives the record type whatever precedes it; for example "2O"
                    ' gives "O".
                    value = Strings.Right(lines(j).Split("|"c)(0), 1)                        ' separator pipe (|)
                    If value = "O" Then
                        ' The first eight characters of the specimen ID's first component are the
                        ' track number, the rest is the sample ID, and the whole value is kept as
                        ' the patient ID.
                        TrackNumber = Mid(lines(j).Split("|"c)(3).Split("^")(0).Trim, 1, 8)
                        LISTrackNumber = TrackNumber
                        SampleID = Mid(lines(j).Split("|"c)(3).Split("^")(0).Trim, 9)
                        PatientID = lines(j).Split("|"c)(3).Split("^")(0).Trim
                        If LISBarcode8Bit = "1" Then
                            SampleID = Strings.Right(TrackNumber.Trim, 1)
                            ' Example: "12345678" gives SampleID "8", and TrackNumber becomes the
                            ' first digit of the two-digit year followed by "1234567".
                            TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)
                        Else
                            If LISBarcode8Bit = "0" Then
                                ' Example: "0212345678" gives TrackNumber "12345678", SampleID
                                ' "02" and LISTrackNumber "0212345678".
                                TrackNumber = Mid(lines(j).Split("|"c)(3).Split("^")(0).Trim, 3, 8).Trim
                                SampleID = Mid(lines(j).Split("|"c)(3).Split("^")(0).Trim, 1, 2)
                                LISTrackNumber = SampleID & TrackNumber
                            End If
                        End If

                    End If
                    If value = "Q" Then
                        Dim TestOrder As String = ""
                        Dim StrSerial As String = ""
                        ' In a query the specimen ID is the second component of the third field,
                        ' as in "^0212345678".
                        TrackNumber = Mid(lines(j).Split("|"c)(2).Split("^")(1), 1, 8)
                        LISTrackNumber = TrackNumber
                        SampleID = Mid(lines(j).Split("|"c)(2).Split("^")(1), 9)
                        If LISBarcode8Bit = "1" Then
                            SampleID = Strings.Right(TrackNumber.Trim, 1)
                            TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7)
                        Else
                            If LISBarcode8Bit = "0" Then
                                ' Unlike the O branch, these values are not trimmed.
                                TrackNumber = Mid(lines(j).Split("|"c)(2).Split("^")(1), 3, 8)
                                SampleID = Mid(lines(j).Split("|"c)(2).Split("^")(1), 1, 2)
                                LISTrackNumber = SampleID & TrackNumber
                            End If
                        End If

                        ' Sample IDs "03" and "04" select urine and CSF assays. Any other ID,
                        ' including an empty one, selects serum.
                        If SampleID = "03" Then AssayType = "urine"
                        If SampleID = "04" Then AssayType = "CSF"
                        If SampleID <> "03" And SampleID <> "04" Then AssayType = "serum"
                        UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                        ' OleDb binds "?" placeholders by position, so the AddWithValue calls must
                        ' stay in this order; the parameter names play no part in matching.
                        SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                        da.SelectCommand = New OleDbCommand(SqlText, Conn)
                        da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber)
                        da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName)
                        da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                        da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID)
                        da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType)
                        ' Clearing the table first keeps Fill from adding this query's rows to
                        ' those of an earlier query.
                        If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                        da.Fill(ds, "PatientTestList")
                        With ds.Tables("PatientTestList")
                            ' With no pending tests no frame is built and the next record in the
                            ' buffer is handled.
                            If .Rows.Count < 1 Then
                                Continue For
                            End If
                            ' Only the first word of the patient name is kept, cut to 20
                            ' characters.
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")
                            TestOrder = ""
                            For i As Integer = 0 To .Rows.Count - 1
                                ' Each test code gets the repeat delimiter and three empty
                                ' components, so codes A and B give "\^^^A\^^^B".
                                TestOrder = TestOrder & "\^^^" & .Rows(i)("TEST_CODE")

                            Next
                        End With
                        Dim InBuffer As StringBuilder
                        InBuffer = New StringBuilder() With {
                        .Length = 0
                        }
                        ' The frames are only built and stored in form-level fields here; this
                        ' method sends nothing.
                        InBuffer.Append(ChrW(&H5))
                        gFrameENQ = InBuffer.ToString

                        Dim bufferNumber As Integer
                        bufferNumber = 1

                        ' Four frames are built with frame numbers 1 to 4, holding the header,
                        ' patient, order and terminator records.
                        For k As Integer = 0 To 3
                            Dim OBuffer As New StringBuilder()
                            OBuffer.Append(ChrW(&H2))
                            ' The frame number is appended as a single digit right after STX.
                            OBuffer.Append(bufferNumber)
                            If k = 0 Then
                                StrSerial = "H|\^&||||||||||P" & vbCr
                            ElseIf k = 1 Then
                                StrSerial = "P|1" & vbCr
                            ElseIf k = 2 Then
                                ' Mid drops the leading repeat delimiter, so "\^^^A\^^^B" becomes
                                ' "^^^A\^^^B" in the test field.
                                StrSerial = "O|1|" & LISTrackNumber.Trim & "||" & Mid(TestOrder, 2) & "|R||||||" & OrderType & "||||||||||||||Q" & vbCr
                                If TestOrder = "" Then StrSerial = "O|1|" & LISTrackNumber.Trim & "|||||||||C||||||||||||||O" & vbCr
                            Else
                                StrSerial = "L|1" & vbCr
                            End If
                            OBuffer.Append(StrSerial)
                            OBuffer.Append(ChrW(&H3))
                            ' The checksum covers the frame number and record text. It comes back
                            ' as two characters placed after ETX, and CR LF then closes the frame.
                            Dim GetCrC As String = CheckSumAnalyzerMachinSerialData(bufferNumber, StrSerial, 0)
                            OBuffer.Append(Strings.Left(GetCrC, 1))
                            OBuffer.Append(Strings.Right(GetCrC, 1))
                            OBuffer.Append(ChrW(&HD))
                            OBuffer.Append(ChrW(&HA))
                            bufferNumber = bufferNumber + 1
                            ' Frame numbers run modulo 8, so 7 is followed by 0.
                            If bufferNumber = 8 Then bufferNumber = 0
                            If k = 0 Then gFrameOrder0 = OBuffer.ToString
                            If k = 1 Then gFrameOrder1 = OBuffer.ToString
                            If k = 2 Then gFrameOrder2 = OBuffer.ToString
                            If k = 3 Then gFrameOrder3 = OBuffer.ToString
                        Next

                        ' bufferNumber starts at 1 and is incremented four times, so it is 5 here
                        ' and the EOT frame is built for every order response.
                        If bufferNumber = 5 Then
                            Dim OBuffer As StringBuilder
                            OBuffer = New StringBuilder() With {
                                .Length = 0
                            }
                            OBuffer.Append(ChrW(&H4))
                            gFrameEOT = OBuffer.ToString
                            ' Replacing the delimiter and dropping the first comma displays
                            ' "\^^^A\^^^B" as "A,B".
                            UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(TestOrder, "\^^^", ","), 2) & vbCrLf, True)
                            bufferNumber = 0
                        End If
                    End If
                    If value = "R" And LISDataFormat = "Format 1" Then
                        Dim TestValue As String = ""
                        ' An R line is only taken after an O line in the same message has set
                        ' TrackNumber, so the O record must come first; only results flagged "F"
                        ' are imported.
                        ' A record with fewer than four fields (no value) is passed over, not the end of the message.
                        If lines(j).Split("|"c).Length > 3 AndAlso lines(j).Split("|"c)(2).Split("^").Length >= 7 And TrackNumber <> "" Then    ' split sub-component pointer (^)
                            ' Format 1 reads the result status from the seventh component of the
                            ' test field and the test name from the fifth.
                            If lines(j).Split("|"c)(2).Split("^")(6) = "F" Then
                                TestName = lines(j).Split("|"c)(2).Split("^")(4)
                                ' A value that names a PNG file is treated as an image reference
                                ' rather than a result value.
                                If Not lines(j).Split("|"c)(3).Contains(".PNG") Then
                                    LISTestCode = TestName
                                    ' Thousands separators are removed, so "1,234" is stored as
                                    ' "1234".
                                    TestValue = lines(j).Split("|"c)(3).Replace(",", "")
                                    LISMachineTestTime = getLISMachineTestTime(lines(j), 12)
                                    ' An eight-character track number is shown as it is; any other
                                    ' length shows the LIS track number instead.
                                    If TestValue <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestValue & vbCrLf, True)
                                    Dim dr0() As DataRow
                                    ' Sample ID "02" uses the sequence 2 test code mapping and
                                    ' every other sample uses sequence 1; IIf evaluates both
                                    ' Select calls. Quotes are doubled for the Select filter.
                                    dr0 = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                                    If dr0 IsNot Nothing Then
                                        For i As Integer = 0 To dr0.GetUpperBound(0)
                                            TestCode = dr0(i)("Test_Code")
                                            If TestCode <> "" And TestValue <> "" Then
                                                ' A track and test code pair that is already in
                                                ' dtLISResult is not added again.
                                                If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestValue, LISTestCode, "", LISMachineTestTime, "", "")
                                                    ' Once more than 900 rows have been collected, they
                                                    ' are saved in a batch before more are added.
                                                    If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                                End If
                                            End If
                                        Next
                                    End If
                                    ' Saving after every result record stores each line's values
                                    ' before the next record is read.
                                    SaveLISImportedData()
                                Else
                                    If CheckBoxImportImage.Checked Then
                                        ' "&R&" is the ASTM escape for the repeat delimiter. It is
                                        ' restored here as a backslash to rebuild the file path
                                        ' below the configured image folder.
                                        Dim ImageFile As String = TextBoxImageFile.Text & lines(j).Split("|"c)(3).Replace("&R&", "\")
                                        ' Only files that resolve inside the configured image
                                        ' folder are imported.
                                        If IsPathInsideFolder(TextBoxImageFile.Text, ImageFile) Then
                                            SaveLISTestImage(TrackNumber, ImageFile, TestName, "LIS_IMAGE")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Format 2 handles result records the same way, but it reads the status from
                    ' the sixth component, so six components are enough.
                    If value = "R" And LISDataFormat = "Format 2" Then

                        Dim TestValue As String = ""
                        If lines(j).Split("|"c).Length > 3 AndAlso lines(j).Split("|"c)(2).Split("^").Length >= 6 And TrackNumber <> "" Then    ' split sub-component pointer (^)
                            If lines(j).Split("|"c)(2).Split("^")(5) = "F" Then
                                TestName = lines(j).Split("|"c)(2).Split("^")(4)
                                If Not lines(j).Split("|"c)(3).Contains(".PNG") Then
                                    LISTestCode = TestName
                                    TestValue = lines(j).Split("|"c)(3).Replace(",", "")
                                    LISMachineTestTime = getLISMachineTestTime(lines(j), 12)
                                    If TestValue <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestValue & vbCrLf, True)
                                    Dim dr0() As DataRow
                                    dr0 = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                                    If dr0 IsNot Nothing Then
                                        For i As Integer = 0 To dr0.GetUpperBound(0)
                                            TestCode = dr0(i)("Test_Code")
                                            If TestCode <> "" And TestValue <> "" Then
                                                If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestValue, LISTestCode, "", LISMachineTestTime, "", "")
                                                    If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                                End If
                                            End If
                                        Next
                                    End If
                                    ' As in Format 1, the collected rows are saved after each
                                    ' result record.
                                    SaveLISImportedData()
                                Else
                                    If CheckBoxImportImage.Checked Then
                                        Dim ImageFile As String = TextBoxImageFile.Text & lines(j).Split("|"c)(3).Replace("&R&", "\")
                                        If IsPathInsideFolder(TextBoxImageFile.Text, ImageFile) Then
                                            SaveLISTestImage(TrackNumber, ImageFile, TestName, "LIS_IMAGE")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
                ' The buffer is cleared once a message ending in EOT has been parsed.
                BufferData = ""
            End If
            ' The local references are released once the message has been handled.
            lines = Nothing
            value = Nothing
        Catch ex As Exception
            ' Any error, such as an order record with too few fields, is logged and the rest of the
            ' message is skipped; the message is cleared so it is not read again with the next one.
            UpdateText(TextBoxLISData, "HandleData: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub

End Class
