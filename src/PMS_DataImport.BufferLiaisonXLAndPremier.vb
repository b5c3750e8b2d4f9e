' Parses ASTM-style record buffers from two analyzer serial links. It answers the analyzers' order
' queries with patient data and test codes fetched from the database, and stages their returned
' results for saving. Both methods split the buffer on carriage returns and branch on the record
' type letter. An O record sets the shared TrackNumber, LISTrackNumber and SampleID form fields. A
' Q record triggers a stored-procedure lookup and a framed reply (ENQ, H/P/O/L frames, EOT). An R
' record maps the analyzer's test name to local test codes and adds rows to dtLISResult, using the
' track fields left by an earlier O record. Staged results are written through SaveLISImportedData
' after each processed R record, and also whenever more than 900 rows are pending.
Imports System.Drawing.Printing
Imports System.Text
Imports System.Data.OleDb
Imports System.Threading
Imports System.IO.Ports
Imports System.Runtime.Remoting

Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports System.Data.SqlClient


Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles one buffer from the LIAISON XL port. Fields are read by fixed pipe and caret
    ''' positions, so a record with too few fields throws, and the Catch abandons the rest of the
    ''' buffer. Query replies are sent even when the database returns no tests for a track.
    ''' </summary>
    Private Sub AnalyzeBufferDataLIAISONXL(QBuffer As String)
        Dim Temp As String
        Dim s() As String
        Dim MSHIndex As Integer
        Dim i As Integer
        Dim j As Integer
        Dim SendData As StringBuilder

        Dim LISTestList As String
        Dim LISTestCodeList As String

        ' Each buffer starts with an empty staging table, so only rows parsed from this buffer
        ' reach the SaveLISImportedData calls below.
        dtLISResult.Rows.Clear()

        Try

            ' Each CR-terminated record becomes one array element. The loop stops at UBound - 1,
            ' so text after the last CR is not processed: that is an empty string when the buffer
            ' ends with CR, or a partial record otherwise.
            s = QBuffer.Split(vbCr)
            For MSHIndex = 0 To UBound(s) - 1

                ' The type letter is the last character of the trimmed first field, so a leading
                ' frame number is tolerated; for example "1O" and "O" both give "O".
                Temp = Strings.Right(s(MSHIndex).Split("|")(0).Trim, 1) 'O or Q

                If Temp = "O" Then
                    'O|1|123456099510^3^350|||R||||||||||||||||||O  --> format ok
                    'O|1|1234560012^^350|||R||||||||||||||||||O

                    TrackNumber = Mid(s(MSHIndex).Split("|")(2).Split("^")(0), 1, 8)
                    ' By default the first 8 characters of field 2's first caret component are the
                    ' track and the remainder is the sample ID. For example, "123456099510" gives
                    ' track "12345609" and sample ID "9510". The two barcode modes below override
                    ' these values.
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(s(MSHIndex).Split("|")(2).Split("^")(0), 9)
                    PatientID = s(MSHIndex).Split("|")(2).Split("^")(0)

                    ' In mode "1", "12345609" yields sample ID "9" and track "1234560" prefixed by
                    ' the first digit of the current two-digit year. LISTrackNumber keeps the
                    ' original 8 characters.
                    If LISBarcode8Bit = "1" Then
                        'add 1 char 'x' to left of the Tracknumber 8 char needs to be import into ElabSydaNix and
                        'left 1 char of the da sth track num should be added to the right of the Tracknumber 8 char
                        'before import results into Elab
                        'read the sampleid from field 2 of LIS 9 digits
                        'update tracknumber = x+8 digits left of LIS 9 digits tracknumber
                        'update sampleid = 1 digit from right of LIS tracknumber '0' or '1'
                        'creating new column LIS tracknumber = sampleid + tracknumber

                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)

                    ElseIf LISBarcode8Bit = "0" Then
                        'mid tracknumber from 3 with lenght 8
                        'trackNumber, export to sydanix 
                        'mid tracknumber from 1 with lenght 2 to get sample id
                        'track number for export is '3-10' from the console, graphic user interface
                        TrackNumber = Mid(s(MSHIndex).Split("|")(2).Split("^")(0), 3, 8)
                        ' In mode "0", "123456099510" yields track "34560995" (characters 3 to
                        ' 10), sample ID "12" and LISTrackNumber "1234560995".
                        SampleID = Mid(s(MSHIndex).Split("|")(2).Split("^")(0), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber

                    End If


                End If

                ' The whole reply, from ENQ through EOT, is sent three times (j = 0 to 2). Field 2
                ' may list several specimens separated by backslashes, and each one gets its own
                ' H, P, O, L frame set inside the same ENQ/EOT exchange.
                If Temp = "Q" Then

                    LISTestList = ""
                    LISTestCodeList = ""

                    For j = 0 To 2

                        Dim ENQByteData As New StringBuilder
                        ENQByteData.Append(ChrW(5))
                        'Send ENQ
                        If SerialPortLIAISONXL.IsOpen = False Then
                            ' The port is reopened before every write if it has closed; if Open
                            ' fails, the exception ends processing of the buffer through the
                            ' Catch.
                            SerialPortLIAISONXL.Open()
                        End If
                        ' ChrW(5) is ENQ, the ASTM low-level signal that opens a transmission
                        ' before any frame is sent.
                        SerialPortLIAISONXL.Write(ENQByteData.ToString)
                        UpdateText(Me.TextBoxLISRespond, vbCrLf + "Send ENQ" + vbCrLf, True)

                        'check if data > 1 track 
                        'add to the string of LIS track number and sample id
                        'break and check the testname with the list of sampleID
                        'order format: ^^^ + testname + \
                        'regard to pms test with multiple track numbers
                        For p = 0 To s(MSHIndex).Split("|")(2).Split("\").Length - 1

                            ' Unlike O records, positions here ignore LISBarcode8Bit. For example,
                            ' "1234560012^^350" gives sample ID "12", track "34560012" and
                            ' LISTrackNumber "1234560012".
                            TrackNumber = Mid(s(MSHIndex).Split("|")(2).Split("\")(p), 3, 8)
                            SampleID = Mid(s(MSHIndex).Split("|")(2).Split("\")(p), 1, 2)
                            LISTrackNumber = SampleID + TrackNumber

                            UpdateText(Me.TextBoxTrackForTestOrder, TrackNumber, False)

                            'Get tests OFF-line of TrackNumber
                            SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                            ' OLE DB binds the positional ? placeholders in the order the
                            ' parameters are added, not by name, so these five AddWithValue calls
                            ' must stay in the procedure's parameter order. A null MachineName or
                            ' AssayType is sent as an empty string.
                            da.SelectCommand = New OleDbCommand(SqlText, Conn)
                            da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber)
                            da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                            da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                            da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID)
                            da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                            ' Fill appends to an existing table of the same name, so the previous
                            ' track's rows are cleared first.
                            If ds.Tables("PatientTestList") IsNot Nothing Then
                                ds.Tables("PatientTestList").Clear()
                            End If
                            da.Fill(ds, "PatientTestList")

                            If Not IsNothing(ds.Tables("PatientTestList")) Then 'is not nothing
                                ' These defaults apply when the track has no rows. Resetting
                                ' LISTestList keeps tests from the previous specimen in this query
                                ' out of the next one.
                                PatientName = ""
                                PatientBirthdate = Now.Date
                                PatientSex = "M"
                                LISTestList = ""
                                If ds.Tables("PatientTestList").Rows.Count > 0 Then 'has rows
                                    ' Patient data comes only from the first row. The name is cut
                                    ' to its first space-separated word, then to at most 20
                                    ' characters.
                                    PatientName = Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                                    PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                                    PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")
                                    For NoOfRow = 0 To ds.Tables("PatientTestList").Rows.Count - 1 'loop for testlist
                                        ' Codes accumulate as, for example, "\^^^TSH\^^^FT4". The
                                        ' O frame later drops the leading backslash with Mid(...,
                                        ' 2).
                                        LISTestList = LISTestList & "\^^^" & ds.Tables("PatientTestList").Rows(NoOfRow)("TEST_CODE")
                                    Next
                                End If

                                '---> send data frame
                                '---------------------------------------
                                Dim checksum As String
                                Dim cct As Integer
                                ' The frame number restarts at 1 for each specimen and would wrap
                                ' from 7 to 0; with four frames it runs 1, 2, 3, 4.
                                cct = 1
                                For i = 0 To 3


                                    ' Each frame is built as STX, frame number, record text ending
                                    ' in CR, ETX, two checksum characters, then CR and LF.
                                    SendData = New StringBuilder

                                    SendData.Append(ChrW(2))
                                    SendData.Append(cct)

                                    If i = 0 Then
                                        Temp = "H|\^&||||||||||P|1" + vbCr
                                    ElseIf i = 1 Then
                                        ' The P record repeats the track number in four fields,
                                        ' alongside the first name word, birthdate and sex.
                                        Temp = "P|" + "1" + "|" + TrackNumber + "|" + TrackNumber + "|" + TrackNumber + "|" + PatientName + "||" + PatientBirthdate + "|" + PatientSex + "||" + TrackNumber + "||||||||||||||||" + vbCr
                                    ElseIf i = 2 Then
                                        ' The O record carries LISTrackNumber, the test list
                                        ' without its leading backslash, action code R and
                                        ' OrderType. With no tests it is reduced to "O|1".
                                        Temp = "O|1|" + LISTrackNumber + "||" + Mid(LISTestList, 2) + "|R||||||" + OrderType + "||||||||||||||O" + vbCr
                                        If LISTestList = "" Then
                                            Temp = "O|1" + vbCr
                                        End If
                                    Else
                                        ' Temp is reused for frame text, so once a Q record is
                                        ' handled it holds this terminator and the R check below
                                        ' cannot match the same record.
                                        Temp = "L|1|N" + vbCr
                                    End If

                                    SendData.Append(Temp)
                                    SendData.Append(ChrW(3))

                                    ' The checksum covers the frame number and record text. The
                                    ' first and last characters of the returned string are sent in
                                    ' order as the two checksum characters.
                                    checksum = CheckSumAnalyzerMachinSerialData(cct, Temp, 0)

                                    SendData.Append(Strings.Left(checksum, 1))
                                    SendData.Append(Strings.Right(checksum, 1))
                                    SendData.Append(vbCr)
                                    SendData.Append(ChrW(10))

                                    cct = cct + 1
                                    If cct = 8 Then
                                        cct = 0
                                    End If

                                    If SerialPortLIAISONXL.IsOpen = False Then
                                        SerialPortLIAISONXL.Open()
                                    End If
                                    SerialPortLIAISONXL.Write(SendData.ToString)


                                    ' No acknowledgement is read between frames, so this SleepTime
                                    ' pause is the only spacing between writes.
                                    System.Threading.Thread.Sleep(SleepTime)

                                Next



                                ' For display, "\^^^TSH\^^^FT4" becomes ",TSH,FT4" after Replace,
                                ' then "TSH,FT4" after Mid(..., 2). The line is numbered p + 1 for
                                ' the specimen.
                                UpdateText(Me.TextBoxLISRespond, p + 1 & ". Track: " + LISTrackNumber + vbCrLf + "Tests: " + Mid(Replace(LISTestList, "\^^^", ","), 2) + vbCrLf + vbCrLf, True)
                            End If

                        Next

                        '<EOT>
                        Dim EOTData As New StringBuilder
                        ' EOT (ChrW(4)) closes the transmission after every specimen in the query
                        ' has been sent.
                        EOTData.Append(ChrW(4))
                        If SerialPortLIAISONXL.IsOpen = False Then
                            SerialPortLIAISONXL.Open()
                        End If
                        SerialPortLIAISONXL.Write(EOTData.ToString)
                        UpdateText(Me.TextBoxLISRespond, "Send EOT" + vbCrLf, True)

                    Next

                End If

                ' Only results whose ninth pipe field (index 8) is "F" or "F\R" are staged.
                ' SaveLISImportedData still runs for every R record.
                If Temp = "R" Then
                    ' seperate the string to the raw array substr for the pms number
                    Dim TestResult As String
                    TestResult = ""
                    If s(MSHIndex).Split("|")(8) = "F" Or s(MSHIndex).Split("|")(8) = "F\R" Then
                        'add F\R to lis right pattern

                        TestName = s(MSHIndex).Split("|")(2).Split("^")(3)
                        ' The test name is the fourth caret component of field 2; for example,
                        ' "^^^TSH" gives "TSH". The machine test time is extracted from the whole
                        ' record by getLISMachineTestTime with argument 12.
                        LISMachineTestTime = Me.getLISMachineTestTime(s(MSHIndex), 12)
                        LISTestCode = TestName


                        ' Field 3 holds the result value. An empty value is neither displayed nor
                        ' staged.
                        TestResult = s(MSHIndex).Split("|")(3)
                        If TestResult <> "" Then
                            ' The display shows TrackNumber when it is exactly 8 characters,
                            ' otherwise LISTrackNumber.
                            Me.UpdateText(Me.TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                        End If
                        Dim dr As DataRow()
                        ' Sample ID "02" selects mapping rows with TEST_NAME_SEQUENCE 2, and any
                        ' other sample ID selects sequence 1, so one analyzer test name can map to
                        ' different local codes. IIf evaluates both Select calls before choosing
                        ' one.
                        dr = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" + TestName + "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" + TestName + "' AND TEST_NAME_SEQUENCE=1"))

                        ' Select returns an empty array when nothing matches, so GetUpperBound(0)
                        ' is -1 and the loop is skipped.
                        If dr IsNot Nothing Then

                            For x = 0 To dr.GetUpperBound(0) 'Test code from LIS
                                TestCode = dr(x)("Test_Code")

                                If TestCode <> "" And TestResult <> "" Then
                                    ' A row is added only when ExistsDataTableSameRecord returns
                                    ' False for this TrackNumber and TestCode pair.
                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        ' The ten values follow the column order of dtLISResult.
                                        ' The last column is "B" for this link and empty for
                                        ' Premier.
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, _
                                                     LISTestCode, "", LISMachineTestTime, "", "B")
                                        ' Once more than 900 rows are pending, they are saved
                                        ' without waiting for the end of the record.
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If

                            Next
                        End If
                    End If

                    ' This save runs after every R record, whether or not its status qualified.
                    SaveLISImportedData()

                End If
            Next

            Erase s
            Temp = Nothing

        Catch ex As Exception
            ' Any parse, database or port exception is written to TextBoxLISData and the remaining
            ' records are skipped. Unsaved rows are cleared when the next buffer starts.
            Me.UpdateText(Me.TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
        End Try

    End Sub


    ''' <summary>
    ''' Handles one buffer from the Premier port. O tracks are read from field 3. Each Q record
    ''' carries one specimen in field 2's second caret component and follows LISBarcode8Bit, and the
    ''' reply is sent once and only when the database returns rows. R records are staged whenever a
    ''' test name is present, whatever their status.
    ''' </summary>
    Private Sub AnalyzeBufferDataPremier(QBuffer As String)
        Dim Temp As String
        Dim s() As String
        Dim MSHIndex As Integer
        Dim i As Integer
        Dim j As Integer
        Dim SendData As StringBuilder

        Dim LISTestList As String
        Dim LISTestCodeList As String


        dtLISResult.Rows.Clear()

        Try

            s = QBuffer.Split(vbCr)
            For MSHIndex = 0 To UBound(s) - 1

                Temp = Strings.Right(s(MSHIndex).Split("|")(0).Trim, 1) 'O or Q

                If Temp = "O" Then

                    ' The track comes from field 3 here, not field 2. The same default split and
                    ' barcode modes as the LIAISON O record then apply.
                    TrackNumber = Mid(s(MSHIndex).Split("|")(3).Split("^")(0), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(s(MSHIndex).Split("|")(3).Split("^")(0), 9)
                    PatientID = s(MSHIndex).Split("|")(3).Split("^")(0)


                    If LISBarcode8Bit = "1" Then
                        'add 1 char 'x' to left of the Tracknumber 8 char needs to be import into ElabSydaNix and
                        'left 1 char of the da sth track num should be added to the right of the Tracknumber 8 char
                        'before import results into Elab
                        'read the sampleid from field 2 of LIS 9 digits
                        'update tracknumber = x+8 digits left of LIS 9 digits tracknumber
                        'update sampleid = 1 digit from right of LIS tracknumber '0' or '1'
                        'creating new column LIS tracknumber = sampleid + tracknumber

                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)

                    ElseIf LISBarcode8Bit = "0" Then
                        'mid tracknumber from 3 with lenght 8
                        'trackNumber, export to sydanix 
                        'mid tracknumber from 1 with lenght 2 to get sample id
                        'track number for export is '3-10' from the console, graphic user interface
                        TrackNumber = Mid(s(MSHIndex).Split("|")(3).Split("^")(0), 3, 8)
                        SampleID = Mid(s(MSHIndex).Split("|")(3).Split("^")(0), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber

                    End If


                End If


                If Temp = "Q" Then

                    LISTestList = ""
                    LISTestCodeList = ""
                    ' The specimen is caret component 1 of field 2; for example, "^1234560012"
                    ' gives "1234560012", which is then split like an O record.
                    TrackNumber = Mid(s(MSHIndex).Split("|")(2).Split("^")(1), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(s(MSHIndex).Split("|")(2).Split("^")(1), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(s(MSHIndex).Split("|")(2).Split("^")(1), 3, 8)
                        SampleID = Mid(s(MSHIndex).Split("|")(2).Split("^")(1), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If

                    ' The sample ID chooses the assay type: "03" gives Urine, "04" gives CSF, and
                    ' anything else gives Serum. The value is passed to the procedure and written
                    ' into the O frame.
                    If SampleID = "03" Then
                        AssayType = "Urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "Serum"
                    End If

                    UpdateText(Me.TextBoxTrackForTestOrder, TrackNumber, False)

                    'Get tests OFF-line of TrackNumber
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber)
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID)
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))

                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")
                    If Not IsNothing(ds.Tables("PatientTestList")) Then 'is not nothing

                        ' When the procedure returns no rows, nothing at all is sent back for this
                        ' query: no ENQ, no frames and no EOT.
                        If ds.Tables("PatientTestList").Rows.Count > 0 Then 'has rows
                            PatientName = Mid(ds.Tables("PatientTestList").Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = ds.Tables("PatientTestList").Rows(0)("PatientBirthdate")
                            PatientSex = ds.Tables("PatientTestList").Rows(0)("PatientSex")


                            LISTestList = ""
                            For NoOfRow = 0 To ds.Tables("PatientTestList").Rows.Count - 1 'loop for testlist


                                LISTestList = LISTestList & "\^^^" & ds.Tables("PatientTestList").Rows(NoOfRow)("TEST_CODE")

                            Next

                            ' ENQ opens the transmission. Unlike the LIAISON reply, it is sent
                            ' once and without the three-fold repeat.
                            Dim ENQByteData As New StringBuilder
                            ENQByteData.Append(ChrW(5))
                            'Send ENQ
                            If SerialPortPremier.IsOpen = False Then
                                SerialPortPremier.Open()
                            End If
                            SerialPortPremier.Write(ENQByteData.ToString)
                            UpdateText(Me.TextBoxLISRespond, vbCrLf + "Send ENQ" + vbCrLf, True)

                            '---------------------------------------
                            Dim checksum As String
                            Dim cct As Integer

                            cct = 1
                            ' Four frames are written back to back, with no Sleep between them.
                            For i = 0 To 3


                                SendData = New StringBuilder

                                SendData.Append(ChrW(2))
                                SendData.Append(cct)

                                If i = 0 Then
                                    Temp = "H|\^&||||||||||P|1" + vbCr
                                ElseIf i = 1 Then
                                    Temp = "P|" + "1" + "|" + TrackNumber + "|" + TrackNumber + "|" + TrackNumber + "|" + PatientName + "||" + PatientBirthdate + "|" + PatientSex + "||" + TrackNumber + "||||||||||||||||" + vbCr

                                    If LISTestList = "" Then
                                        ' With an empty test list, this frame carries a Q record
                                        ' asking for all tests ("^^^ALL"), the next frame becomes
                                        ' "L|1", and the last is sent with empty text.
                                        Temp = "Q|1|" + "^" + LISTrackNumber + "||^^^ALL||||||||X" + vbCr
                                    End If

                                ElseIf i = 2 Then
                                    ' The Premier O record uses action code S, places AssayType
                                    ' after OrderType and ends with report type Q.
                                    Temp = "O|1|" + LISTrackNumber + "||" + Mid(LISTestList, 2) + "|S||||||" + OrderType + "||||" + AssayType + "||||||||||Q|" + vbCr
                                    If LISTestList = "" Then
                                        Temp = "L|1" + vbCr
                                    End If
                                Else

                                    Temp = "L|1|F" + vbCr
                                    If LISTestList = "" Then
                                        ' An empty Temp still produces a frame: STX, frame number,
                                        ' ETX, checksum, CR and LF.
                                        Temp = ""
                                    End If
                                End If

                                SendData.Append(Temp)
                                SendData.Append(ChrW(3))

                                checksum = CheckSumAnalyzerMachinSerialData(cct, Temp, 0)

                                SendData.Append(Strings.Left(checksum, 1))
                                SendData.Append(Strings.Right(checksum, 1))
                                SendData.Append(vbCr)
                                SendData.Append(ChrW(10))

                                cct = cct + 1
                                If cct = 8 Then
                                    cct = 0
                                End If

                                If SerialPortPremier.IsOpen = False Then
                                    SerialPortPremier.Open()
                                End If
                                SerialPortPremier.Write(SendData.ToString)

                            Next

                            '<EOT>
                            Dim EOTData As New StringBuilder
                            EOTData.Append(ChrW(4))
                            If SerialPortPremier.IsOpen = False Then
                                SerialPortPremier.Open()
                            End If
                            SerialPortPremier.Write(EOTData.ToString)
                            ' The test list is shown as "TSH,FT4", converted the same way as in
                            ' the LIAISON log line.
                            UpdateText(Me.TextBoxLISRespond, "Track: " + LISTrackNumber + vbCrLf + "Tests: " + Mid(Replace(LISTestList, "\^^^", ","), 2) + vbCrLf, True)

                        End If
                    End If

                End If

                ' After a handled Q record, Temp holds frame text, so this block runs only for
                ' genuine R records.
                If Temp = "R" Then

                    Dim TestResult As String
                    TestResult = ""

                    ' An R record with fewer than four caret components in field 2 throws here and
                    ' ends the buffer.
                    TestName = s(MSHIndex).Split("|")(2).Split("^")(3)
                    If TestName <> "" Then

                        LISMachineTestTime = Me.getLISMachineTestTime(s(MSHIndex), 12)
                        LISTestCode = TestName


                        TestResult = s(MSHIndex).Split("|")(3)

                        If TestResult <> "" Then
                            Me.UpdateText(Me.TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestResult & vbCrLf, True)
                        End If
                        Dim dr As DataRow()
                        ' As in the LIAISON method, sample ID "02" selects sequence 2 mappings and
                        ' every other sample ID selects sequence 1.
                        dr = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))

                        If dr IsNot Nothing Then

                            For x = 0 To dr.GetUpperBound(0) 'Test code from LIS
                                TestCode = dr(x)("Test_Code")

                                If TestCode <> "" And TestResult <> "" Then
                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        ' The last column is left empty for Premier results.
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestResult, _
                                                     LISTestCode, "", LISMachineTestTime, "", "")
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                        End If
                                    End If
                                End If

                            Next
                        End If

                        ' Saving here runs only for R records that carry a test name.
                        SaveLISImportedData()
                    End If

                End If

            Next

            Erase s
            Temp = Nothing

        Catch ex As Exception
            ' Errors end the loop for the rest of the buffer. Records already saved stay saved.
            Me.UpdateText(Me.TextBoxLISData, "HandleData: " + ex.Message + vbCrLf, True)
        End Try

    End Sub

End Class
