' Turns result messages from laboratory analyzers into rows of the shared dtLISResult table, which
' SaveLISImportedData writes out. Two handlers read tab-separated text split into lines on
' carriage return: a "SampleID:" line sets the current track number, each following five-field
' line is one test result, and a second pass sends graph point lists to SaveLISImportedDataChart.
' The HL7 handler takes the track number from a PID or QRD segment, answers a QRD query with two
' framed reply strings built from a stored-procedure work list, and reads final OBX results. Every
' handler works through form-level fields such as TrackNumber, SampleID, OBX and TestName, so each
' segment is read with the values set by the segments before it.
Imports System.IO.Ports
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form


#Region "FUS 2000 device"
    ''' <summary>
    ''' Parses one tab-separated result message in two passes: first the result lines are mapped to
    ''' test codes and saved, then the graph point lists are saved as chart data.
    ''' </summary>
    Private Sub HandleFUS2000HL7SerialData(ByVal QBuffer As String)
        Dim tmp As String = ""
        Dim arQBuffer() As String
        arQBuffer = QBuffer.Split(vbCr)
        Try
            For i As Integer = 1 To UBound(arQBuffer) - 2
                ' Spaces are removed before the comparison, so "Sample ID:" also matches. A
                ' matching line with no tab throws on the next line, and the Catch block below
                ' handles it.
                If arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "SampleID:" Then
                    TrackNumber = arQBuffer(i).Split(vbTab)(1)
                    LISTrackNumber = TrackNumber
                    PatientID = TrackNumber

                    ' In 8-bit mode the last character is the sample ID and the track number is
                    ' the first digit of the two-digit year plus the first seven characters. For
                    ' example, barcode "12345678" in a year whose two-digit form starts with 2
                    ' gives TrackNumber "21234567" and SampleID "8".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' The first two characters are the sample ID and the rest is the track
                        ' number. For example, "0212345678" gives SampleID "02" and TrackNumber
                        ' "12345678", and LISTrackNumber is rebuilt as "0212345678".
                        TrackNumber = Mid(arQBuffer(i).Split(vbTab)(1), 3)
                        SampleID = Mid(arQBuffer(i).Split(vbTab)(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' A seven-character LISTrackNumber gets a "0" inserted after its first two
                    ' characters, so "1234567" becomes "12" & "0" & "34567" = "12034567". Both
                    ' track fields take that value, whichever barcode branch ran.
                    If Len(LISTrackNumber) = 7 Then
                        TrackNumber = Mid(LISTrackNumber, 1, 2) & "0" & Mid(LISTrackNumber, 3, 5)
                        LISTrackNumber = TrackNumber
                    End If
                End If
                ' The next line is read as a possible result line, so a SampleID line and the
                ' result line after it are handled in the same iteration.
                OBX = arQBuffer(i + 1).Split(vbTab)
                ' A result line has exactly five tab fields: field 0 is the test name and field 2
                ' is the value. Lines are skipped until a track number is known.
                If OBX.Length = 5 And CStr(TrackNumber) <> "" Then
                    TestName = OBX(0).Trim
                    tmp = OBX(2)
                    If CStr(tmp) <> "" Then
                        ' The log shows TrackNumber when it has eight characters, otherwise
                        ' LISTrackNumber.
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & tmp & vbCrLf, True)
                    End If
                    ' IIf runs both Select calls and then keeps one. Sample prefix "02" picks the
                    ' rows with TEST_NAME_SEQUENCE 2, and any other prefix picks sequence 1. When
                    ' nothing matches, Select returns an empty array, GetUpperBound gives -1 and
                    ' the loop adds nothing.
                    Dim arSelect() As DataRow = IIf(CStr(SampleID) = "02", RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' And TEST_NAME_SEQUENCE=2"), RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' AND TEST_NAME_SEQUENCE=1"))
                    If arSelect IsNot Nothing Then
                        For j As Integer = 0 To arSelect.GetUpperBound(0)
                            TestCode = arSelect(j).Item("Test_Code")
                            LISTestCode = TestName
                            If CStr(TestCode) <> "" And CStr(tmp) <> "" Then

                                ' A row is added only when ExistsDataTableSameRecord returns False
                                ' for this track number and test code, so one name that maps to
                                ' several codes can add several rows.
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    ' Column order: LIS track, track, test code, test name, value,
                                    ' LIS test code, blank, machine test time, blank, blank.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, tmp, LISTestCode, "", LISMachineTestTime, "", "")
                                    ' After more than 900 rows, the table is saved partway through
                                    ' the message.
                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            Next
            ' Saves the rows left over from the result pass before the chart pass begins.
            SaveLISImportedData()
            'Get chart points
            TestName = ""
            ' A line with no tab that reads "WBC graph", "RBC graph" or "PLT graph" sets TestName.
            ' TestName keeps that value, so each later "Points:" line is saved under the most
            ' recent graph header.
            For i As Integer = 1 To UBound(arQBuffer)
                OBX = arQBuffer(i).Split(vbTab)
                If OBX.Length = 1 Then
                    If arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "WBCgraph" Then
                        TestName = "WBC"
                    ElseIf arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "RBCgraph" Then
                        TestName = "RBC"
                    ElseIf arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "PLTgraph" Then
                        TestName = "PLT"
                    End If
                End If
                If CStr(TestName) <> "" And arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "Points:" Then
                    ' The label is removed and the rest is trimmed, then prefixed. For example,
                    ' "Points:" followed by a tab and "1 2 3" is saved as "ET#1 2 3" under the
                    ' LISTrackNumber from the last SampleID line.
                    SaveLISImportedDataChart(LISTrackNumber, TestName, "", "ET#" + arQBuffer(i).Replace("Points:", "").Trim)
                End If
            Next
            arQBuffer = Nothing
            tmp = Nothing
        Catch ex As Exception
            arQBuffer = Nothing
            tmp = Nothing
            ' On any error the message is shown and BufferData is emptied, and no chart data is
            ' saved.
            MessageBox.Show(ex.Message)
            BufferData = ""
        End Try

    End Sub

#End Region


#Region "Handle with HL7 message"
    ''' <summary>
    ''' Handles one HL7 message whose segments are separated by carriage returns. PID and QRD set
    ''' the track fields, QRD builds the reply frames, and OBX adds result rows.
    ''' </summary>
    Private Sub HandleHL7Data_FUS1000(ByVal QBuffer As String)
        Dim arrMSG() As String
        arrMSG = QBuffer.Split(vbCr)
        ' The table is emptied first so that only rows from this message are saved at the end.
        dtLISResult.Rows.Clear()
        Try
            For i As Integer = 0 To UBound(arrMSG)

                If InStr(arrMSG(i), "PID|") > 0 Then
                    ' PID field 4 is split into an eight-character track number and the rest as
                    ' sample ID. For example, "1234567802" gives "12345678" and "02", and the
                    ' barcode-mode branches below can then replace both.
                    TrackNumber = Mid(arrMSG(i).Split("|")(4), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(arrMSG(i).Split("|")(4), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' Characters 3 to 10 are the track number and the first two are the sample
                        ' ID. For example, "0212345678" gives TrackNumber "12345678", SampleID
                        ' "02" and LISTrackNumber "0212345678".
                        TrackNumber = Mid(arrMSG(i).Split("|")(4), 3, 8)
                        SampleID = Mid(arrMSG(i).Split("|")(4), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If
                End If

                If InStr(arrMSG(i), "QRD|") > 0 Then
                    Dim frSTX_AA_QCK As String = ""
                    Dim frSTX_AE_DSR As String = ""
                    ' A QRD query carries the barcode in field 8. It is parsed the same way as the
                    ' PID field above.
                    TrackNumber = Mid(arrMSG(i).Split("|")(8), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(arrMSG(i).Split("|")(8), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(arrMSG(i).Split("|")(8), 3, 8)
                        SampleID = Mid(arrMSG(i).Split("|")(8), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' The assay type is chosen from the sample prefix: "03" is urine, "04" is CSF,
                    ' and anything else is serum. It is used in the query and in reply field DSP
                    ' 26.
                    If SampleID = "03" Then
                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "serum"
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    ' OleDb placeholders are positional, so the AddWithValue calls must stay in
                    ' the same order as the question marks. Nothing values are sent as empty
                    ' strings.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' The cached table is cleared first so that Fill does not add this query's
                    ' rows to those of an earlier query.
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")
                        If .Rows.Count > 0 Then
                            ' Patient data comes from the first row only. The name is cut to its
                            ' first space-separated word and then to 20 characters, so "ABC DEF"
                            ' becomes "ABC".
                            PatientName = Mid(.Rows(0).Item("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0).Item("PatientBirthdate")
                            PatientSex = .Rows(0).Item("PatientSex")

                            frSTX_AA_QCK = ""
                            ' One DSP line is built per test row, numbered from 29 so that it
                            ' follows the 28 fixed DSP lines. Row 0 gives
                            ' "DSP|29||code^name^^|||".
                            For j As Integer = 0 To .Rows.Count - 1
                                frSTX_AA_QCK = frSTX_AA_QCK & "DSP|" & 29 + j & "||" & .Rows(j).Item("TEST_CODE") & "^" & .Rows(j).Item("TEST_NAME") & "^^|||" & vbCr
                            Next
                            '*Prepare ENQ and Run Work List
                            Dim sbCfull = New System.Text.StringBuilder()
                            ' Both reply frames are wrapped the MLLP way: a vertical tab at the
                            ' start, and character 28 followed by a carriage return at the end.
                            sbCfull.Append(ControlChars.VerticalTab)
                            ' A QCK^Q02 acknowledgement with MSA code AA. The finished frame is
                            ' stored in gFrameENQ.
                            frSTX_AE_DSR = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" + vbCr
                            frSTX_AE_DSR += "MSA|AA|1|Message accepted|||0|" + vbCr
                            frSTX_AE_DSR += "ERR|0|" + vbCr
                            frSTX_AE_DSR += "QAK|SR|OK|" + vbCr
                            sbCfull.Append(frSTX_AE_DSR)
                            sbCfull.Append(Chr(28))
                            sbCfull.Append(ControlChars.Cr)
                            gFrameENQ = sbCfull.ToString

                            '*Prepare Order Now
                            Dim sbCfull_03 = New System.Text.StringBuilder()
                            sbCfull_03.Append(ControlChars.VerticalTab)
                            ' A DSR^Q03 reply carrying the work list. LISTrackNumber fills QRD and
                            ' DSP 1, 21 and 22, and the patient name, birthdate and sex fill DSP 3
                            ' to 5.
                            frSTX_AE_DSR = "MSH|^~\&|||||20170718110131||DSR^Q03|1|P|2.3.1|||P|||ASCII|||" + vbCr
                            frSTX_AE_DSR += "MSA|AA|1|Message accepted|||0|" + vbCr
                            frSTX_AE_DSR += "ERR|0|" + vbCr
                            frSTX_AE_DSR += "QAK|SR|OK|" + vbCr
                            frSTX_AE_DSR += "QRD|20170718110131|R|D|1|||RD|" + LISTrackNumber + "|OTH|||T|" + vbCr
                            frSTX_AE_DSR += "QRF|Product|20170718110131|20170718110131|||RCT|COR|ALL||" + vbCr

                            frSTX_AE_DSR += "DSP|1||" + LISTrackNumber + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|2||27|||" + vbCr
                            frSTX_AE_DSR += "DSP|3||" + PatientName + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|4||" + PatientBirthdate + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|5||" + PatientSex + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|6||O|||" + vbCr
                            frSTX_AE_DSR += "DSP|7|||||" + vbCr
                            frSTX_AE_DSR += "DSP|8|||||" + vbCr
                            frSTX_AE_DSR += "DSP|9|||||" + vbCr
                            frSTX_AE_DSR += "DSP|10|||||" + vbCr
                            frSTX_AE_DSR += "DSP|11|||||" + vbCr
                            frSTX_AE_DSR += "DSP|12|||||" + vbCr
                            frSTX_AE_DSR += "DSP|13|||||" + vbCr
                            frSTX_AE_DSR += "DSP|14|||||" + vbCr
                            frSTX_AE_DSR += "DSP|15||outpatient|||" + vbCr
                            frSTX_AE_DSR += "DSP|16|||||" + vbCr
                            frSTX_AE_DSR += "DSP|17||own|||" + vbCr
                            frSTX_AE_DSR += "DSP|18|||||" + vbCr
                            frSTX_AE_DSR += "DSP|19|||||" + vbCr
                            frSTX_AE_DSR += "DSP|20|||||" + vbCr
                            frSTX_AE_DSR += "DSP|21||" + LISTrackNumber + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|22||" + LISTrackNumber + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|23||20170718120500|||" + vbCr
                            frSTX_AE_DSR += "DSP|24||N|||" + vbCr
                            frSTX_AE_DSR += "DSP|25|||||" + vbCr
                            frSTX_AE_DSR += "DSP|26||" + AssayType + "|||" + vbCr
                            frSTX_AE_DSR += "DSP|27|||||" + vbCr
                            frSTX_AE_DSR += "DSP|28|||||" + vbCr
                            ' The per-test DSP lines go after DSP 28 so that the numbering
                            ' continues in order.
                            frSTX_AE_DSR += frSTX_AA_QCK

                            frSTX_AE_DSR += "DSC||" + vbCr
                            sbCfull_03.Append(frSTX_AE_DSR)
                            sbCfull_03.Append(Chr(28))
                            sbCfull_03.Append(ControlChars.Cr)
                            ' The finished order frame is stored in gFrameOrder0, and the test
                            ' list is written to the response log.
                            gFrameOrder0 = sbCfull_03.ToString
                            UpdateText(TextBoxLISRespond, LISTrackNumber & " :" & frSTX_AA_QCK & vbCrLf, True)
                        End If
                    End With
                End If
                'OBX|1|NM|GLU||98.44|mmol/L|5.83~7.66||||F|||20170411144032||
                If InStr(arrMSG(i), "OBX|") > 0 Then
                    OBX = arrMSG(i).Split("|")
                    ' At least twelve fields are needed so that field 11, the result status,
                    ' exists. Only results marked "F" are imported.
                    If OBX.Length > 11 Then
                        If OBX(11) = "F" Then
                            ' The value is read from field 5: its third "^" part when there are
                            ' more than two parts, otherwise its first. For example, "a^b^7.2"
                            ' gives "7.2" and "98.44" gives "98.44".
                            If OBX(5).Split("^").Length > 2 Then
                                TestName = OBX(3)
                                LISTestCode = TestName
                                result = OBX(5).Split("^")(2)
                            Else
                                TestName = OBX(3)
                                LISTestCode = TestName
                                result = OBX(5).Split("^")(0)
                            End If
                            If CStr(result) <> "" Then
                                UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                            End If
                            Dim arSelect() As DataRow = IIf(CStr(SampleID) = "02", RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' And TEST_NAME_SEQUENCE=2"), RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' AND TEST_NAME_SEQUENCE=1"))
                            If arSelect IsNot Nothing Then
                                For j As Integer = 0 To arSelect.GetUpperBound(0)
                                    TestCode = arSelect(j).Item("Test_Code")
                                    If CStr(TestCode) <> "" And CStr(result) <> "" Then

                                        If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")
                                            ' After the save partway through, the table is cleared
                                            ' so those rows are not passed again to the final save
                                            ' below.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                                dtLISResult.Rows.Clear()
                                            End If
                                        End If
                                    End If
                                Next
                                arSelect = Nothing
                            End If
                            ' BufferData is emptied after each final OBX and once more after the
                            ' loop.
                            BufferData = ""
                        End If
                    End If
                End If
            Next
            BufferData = ""

            ' Saves only when the message added rows. If an exception is raised, this save is
            ' skipped.
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If

        Catch ex As Exception
            ' Errors go to the LIS data text box instead of a message box, and BufferData is
            ' emptied.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub
#End Region

#Region "PM7"
    ''' <summary>
    ''' Same two-pass parsing as the tab-separated handler above. On error it shows the message but
    ''' leaves BufferData as it is.
    ''' </summary>
    Private Sub HandleEliteMachineSerialData(ByVal QBuffer As String)
        Dim tmp As String = ""
        Dim arQBuffer() As String
        arQBuffer = QBuffer.Split(vbCr)
        Try
            For i As Integer = 1 To UBound(arQBuffer) - 2
                If arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "SampleID:" Then
                    TrackNumber = arQBuffer(i).Split(vbTab)(1)
                    LISTrackNumber = TrackNumber
                    PatientID = TrackNumber

                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(arQBuffer(i).Split(vbTab)(1), 3)
                        SampleID = Mid(arQBuffer(i).Split(vbTab)(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    If Len(LISTrackNumber) = 7 Then
                        TrackNumber = Mid(LISTrackNumber, 1, 2) & "0" & Mid(LISTrackNumber, 3, 5)
                        LISTrackNumber = TrackNumber
                    End If
                End If
                OBX = arQBuffer(i + 1).Split(vbTab)
                If OBX.Length = 5 And CStr(TrackNumber) <> "" Then
                    TestName = OBX(0).Trim
                    tmp = OBX(2)
                    If CStr(tmp) <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & tmp & vbCrLf, True)
                    End If
                    Dim arSelect() As DataRow = IIf(CStr(SampleID) = "02", RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' And TEST_NAME_SEQUENCE=2"), RegisterMicrosoftVisualStudio.ds.Tables("LISTestCodeList").Select("Test_Name='" & FilterLiteral(TestName) & "' AND TEST_NAME_SEQUENCE=1"))
                    If arSelect IsNot Nothing Then
                        For j As Integer = 0 To arSelect.GetUpperBound(0)
                            TestCode = arSelect(j).Item("Test_Code")
                            LISTestCode = TestName
                            If CStr(TestCode) <> "" And CStr(tmp) <> "" Then

                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, tmp, LISTestCode, "", LISMachineTestTime, "", "")
                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            Next
            SaveLISImportedData()
            'Get chart points
            TestName = ""
            For i As Integer = 1 To UBound(arQBuffer)
                OBX = arQBuffer(i).Split(vbTab)
                If OBX.Length = 1 Then
                    If arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "WBCgraph" Then
                        TestName = "WBC"
                    ElseIf arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "RBCgraph" Then
                        TestName = "RBC"
                    ElseIf arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "PLTgraph" Then
                        TestName = "PLT"
                    End If
                End If
                If CStr(TestName) <> "" And arQBuffer(i).Split(vbTab)(0).Trim.Replace(" ", "") = "Points:" Then
                    SaveLISImportedDataChart(LISTrackNumber, TestName, "", "ET#" + arQBuffer(i).Replace("Points:", "").Trim)
                End If
            Next
            arQBuffer = Nothing
            tmp = Nothing
        Catch ex As Exception
            arQBuffer = Nothing
            tmp = Nothing
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Doubles single quotes so a test name can sit inside a quoted DataTable.Select filter, and
    ''' turns Nothing into "". For example, "O'X" becomes "O''X".
    ''' </summary>
    Private Shared Function FilterLiteral(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

End Class
