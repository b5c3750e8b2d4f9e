' Parses a buffer of carriage-return-separated records received from a Delfia analyzer and acts on
' each record according to its type letter. Order and query records decode the barcode into track
' number and sample ID fields. A query record also looks up the ordered tests in the database and
' sends a framed reply over the serial port. Result records are mapped to test codes and collected
' in dtLISResult, which SaveLISImportedData persists. Identifiers set by an earlier O or Q line
' are reused by later R lines in the same buffer.
Imports System.Windows
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.IO.Ports
Imports System.Math
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    Private Sub AnalyzeBufferDataDELFIA(ByVal QBuffer As String)
        Dim PositionKey As String
        'The Position key. It should be following value:  
        'O: Order:
        'P: Patient:
        'Q: Query:
        'R: Result:

        dtLISResult.Rows.Clear()
        ' Any exception, such as a record with too few fields, ends processing of the rest of the
        ' buffer; the message is shown in TextBoxLISData and not rethrown.
        Try
            Dim ArrayTextLine() As String = QBuffer.Split(ControlChars.Cr)  'Tach thanh tung dong
            ' The loop stops one short of the upper bound, so the text after the final carriage
            ' return is never processed.
            For i As Integer = 0 To UBound(ArrayTextLine) - 1
                ' Takes the last character of the first field, so a frame-numbered prefix such as
                ' "3Q" still yields "Q".
                PositionKey = Strings.Right(ArrayTextLine(i).Split("|")(0).Trim(), 1) 'Gets records value such as O,P, Q
                '======================================================================================================================
                ' Frame customized for Delfia readers as followings:

                If PositionKey = "O" Then 'Test Order

                    ' Keeps only digits and dots from the first component of the third field.
                    Dim strBarcode As String = Regex.Replace(ArrayTextLine(i).Split("|")(2).Split("^")(0), "[^.0-9]", "")
                    ' Default split: for barcode "12345678901", TrackNumber is "12345678" and
                    ' SampleID is "901".
                    TrackNumber = Mid(strBarcode, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(strBarcode, 9)
                    PatientID = strBarcode
                    ' With "1", the example gives SampleID "8", and TrackNumber becomes the first
                    ' digit of the current two-digit year followed by "1234567".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim(), 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' With "0", the example gives SampleID "12", TrackNumber "34567890" and
                        ' LISTrackNumber "1234567890".
                        TrackNumber = Mid(strBarcode, 3, 8)
                        SampleID = Mid(strBarcode, 1, 2)
                        LISTrackNumber = SampleID + TrackNumber

                    End If

                End If

                '================================================================================
                If PositionKey = "Q" Then 'Yeu cau Ket Qua

                    Dim strTestRequest As String = ""
                    Dim strResultString As String = ""

                    ' Query records carry the barcode in the second component of the third field,
                    ' not the first as order records do.
                    Dim strBarcode As String = Regex.Replace(ArrayTextLine(i).Split("|")(2).Split("^")(1), "[^.0-9]", "")
                    TrackNumber = Mid(strBarcode, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(strBarcode, 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim(), 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(strBarcode, 3, 8)
                        SampleID = Mid(strBarcode, 1, 2)
                        LISTrackNumber = SampleID + TrackNumber

                    End If
                    ' Uses the same barcode split as order records, then shows the resulting track
                    ' number before the database lookup.
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"

                    ' OleDb binds "?" placeholders by position, so these AddWithValue calls must
                    ' stay in the same order as the placeholders in SqlText.
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' Fill appends to an existing table, so without this clear the previous
                    ' query's tests would be resent.
                    If Not ds.Tables("PatientTestList") Is Nothing Then
                        ds.Tables("PatientTestList").Clear() 'Xoa du lieu cu neu co          
                    End If
                    da.Fill(ds, "PatientTestList")

                    If Not IsNothing(ds.Tables("PatientTestList")) Then
                        If ds.Tables("PatientTestList").Rows.Count > 0 Then
                            ' Keeps only the first space-separated word of the name, cut to 20
                            ' characters.
                            PatientName = Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                            PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")
                            strResultString = ""
                            For n As Integer = 0 To ds.Tables("PatientTestList").Rows.Count - 1

                                ' For test codes A and B this builds "\^^^A\^^^B"; the leading
                                ' backslash is dropped when the order record is built.
                                strResultString = strResultString & "\^^^" & ds.Tables("PatientTestList").Rows(n)("TEST_CODE")
                            Next
                            ''Session 1: 
                            'Send the ENQ
                            Dim SendBuffer As StringBuilder = New StringBuilder
                            ' Sends ENQ (ASCII 5) first to open the transmission session.
                            SendBuffer.Append(Chr(5))
                            If SerialPortDELFIA.IsOpen = False Then SerialPortDELFIA.Open()
                            SerialPortDELFIA.Write(SendBuffer.ToString())
                            UpdateText(TextBoxLISRespond, vbCrLf & "Send ENQ" & vbCrLf, True)
                            ' Numbers the frames of this session; the four frames are numbered 1
                            ' to 4.
                            Dim FrameNo As Integer = 1
                            ''Send LIS interface Data to machine
                            For k As Integer = 0 To 3
                                ' Each frame is STX, frame number, record text, ETX, checksum
                                ' characters, then CR LF.
                                Dim InterfaceData As StringBuilder = New StringBuilder
                                InterfaceData.Append(Chr(2))
                                InterfaceData.Append(FrameNo)

                                If k = 0 Then
                                    ' Frame 1 is the header record, frame 2 the patient record,
                                    ' frame 3 the order record and frame 4 the terminator.
                                    strTestRequest = "H|\^&||||||||||P|1" & vbCr
                                ElseIf k = 1 Then
                                    strTestRequest = "P|1" + "|" + TrackNumber + "|" + TrackNumber & "|" & TrackNumber & "|" + PatientName + "||" + PatientBirthdate + "|" + PatientSex + "||" & TrackNumber & "||||||||||||||||" & vbCr
                                    If strResultString = "" Then strTestRequest = "Q|1|^" + LISTrackNumber + "||^^^ALL||||||||X" & vbCr
                                ElseIf k = 2 Then
                                    ' Mid(..., 2) removes the leading backslash, so the example
                                    ' list becomes "^^^A\^^^B".
                                    strTestRequest = "O|1|" + LISTrackNumber + "||" + Mid(strResultString, 2) + "|S||||||" + OrderType + "||||" + AssayType + "||||||||||Q|" & vbCr
                                    If strResultString = "" Then strTestRequest = "L|1" & vbCr
                                Else
                                    strTestRequest = "L|1|F" & vbCr
                                    If strResultString = "" Then strTestRequest = ""
                                End If
                                InterfaceData.Append(strTestRequest)
                                InterfaceData.Append(Chr(3))
                                Dim strCheckSum1 As String
                                ' The checksum is computed from the frame number and record text;
                                ' its first and last characters are appended as the checksum.
                                strCheckSum1 = CheckSumAnalyzerMachinSerialData(FrameNo, strTestRequest, 0)
                                InterfaceData.Append(Strings.Left(strCheckSum1, 1))
                                InterfaceData.Append(Strings.Right(strCheckSum1, 1))
                                InterfaceData.Append(ControlChars.Cr)
                                InterfaceData.Append(Chr(10))


                                FrameNo = FrameNo + 1
                                ' Frame numbers wrap from 7 to 0, as a single digit.
                                If FrameNo = 8 Then FrameNo = 0
                                If SerialPortDELFIA.IsOpen = False Then SerialPortDELFIA.Open()
                                SerialPortDELFIA.Write(InterfaceData.ToString())
                            Next
                            ''Send the EOT
                            Dim SendBuffer1 As StringBuilder = New StringBuilder
                            ' EOT (ASCII 4) closes the session after all four frames.
                            SendBuffer1.Append(Chr(4))
                            If SerialPortDELFIA.IsOpen = False Then SerialPortDELFIA.Open()
                            SerialPortDELFIA.Write(SendBuffer1.ToString())
                            ' Turns the test list back into commas for display: "\^^^A\^^^B"
                            ' becomes ",A,B", then "A,B".
                            UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & vbCrLf & "Tests: " & Mid(Replace(strResultString, "\^^^", ","), 2) & vbCrLf, True)
                        End If


                    End If

                End If

                If PositionKey = "R" Then 'LIS data including ISE data, if existing

                    Dim strTestResult As String = ""

                    ' Only results whose ninth field is "F" or "P" are stored; other status values
                    ' are skipped.
                    If ArrayTextLine(i).Split("|")(8) = "F" Or ArrayTextLine(i).Split("|")(8) = "P" Then 'OK
                        ' Test name comes from the fourth component of the third field and the
                        ' value from the fourth field.
                        TestName = ArrayTextLine(i).Split("|")(2).Split("^")(3)
                        ' Passes field index 12 to getLISMachineTestTime.
                        LISMachineTestTime = getLISMachineTestTime(ArrayTextLine(i), 12)

                        LISTestCode = TestName
                        strTestResult = ArrayTextLine(i).Split("|")(3)
                        If strTestResult <> "" Then


                            ' Shows TrackNumber when it is exactly 8 characters long, otherwise
                            ' LISTrackNumber.
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & strTestResult & vbCrLf, True)

                        End If

                        ''Tim TestName trong table LISTestCodeList. Lay test_name_sequence Neu la SampleID="02" thi lay test_nam_sequence gia tri =2, con lai la=1
                        Dim SelectRowLISTestCode() As DataRow
                        ' SampleID "02" selects rows with TEST_NAME_SEQUENCE 2, and any other
                        ' sample ID selects sequence 1, so one test name can map to different test
                        ' codes.
                        SelectRowLISTestCode = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Not SelectRowLISTestCode Is Nothing Then
                            ' Select returns an empty array when nothing matches, so the loop then
                            ' adds no rows.
                            For m As Integer = 0 To SelectRowLISTestCode.GetUpperBound(0)
                                TestCode = SelectRowLISTestCode(m)("Test_Code") 'Test code bằng test name

                                If TestCode <> "" And strTestResult <> "" Then
                                    ' Skips the row when ExistsDataTableSameRecord reports the
                                    ' track number and test code pair as already present.
                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        ' Stores ten values per row, with LISTrackNumber and
                                        ' TrackNumber first and LISTestCode repeating the test
                                        ' name.
                                        dtLISResult.Rows.Add(New Object() {LISTrackNumber, TrackNumber, TestCode, TestName, strTestResult, LISTestCode, "", LISMachineTestTime, "", ""})

                                        ' Flushes early once more than 900 rows are pending, which
                                        ' bounds the table size.
                                        If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                    End If
                                End If
                            Next
                        End If

                    End If

                    ' Saves after every R record, including records whose status was not accepted.
                    SaveLISImportedData()

                End If

            Next
            ''''''''''''''''''''''''''''''''''
            ArrayTextLine = Nothing 'Clear memory 

            PositionKey = Nothing
        Catch ex As Exception
            ' Errors are reported with a "HandleData:" prefix in the data text box.
            UpdateText(TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
        End Try
    End Sub

End Class
