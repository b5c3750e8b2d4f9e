' Parses HL7 text from three instrument connections; each handler splits the buffer on carriage
' returns and walks the segments in order. An OBR segment sets the shared TrackNumber,
' LISTrackNumber and SampleID fields, and in the third handler a QRD segment does too. Every later
' OBX segment in the same buffer uses those fields, so the OBR must come before its OBX lines.
' Each usable OBX result is mapped through the LISTestCodeList table to one or more test codes and
' added to dtLISResult. That table is saved through SaveLISImportedData whenever it passes 900
' rows and once more at the end. The third handler also answers a QRD order query by looking up
' the patient's tests and storing two framed reply messages in gFrameENQ and gFrameOrder0.
#Region "Imports"
Imports System.Text
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
#End Region

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the barcode from index 3 of the split OBR line and uses only those OBX lines whose
    ''' index 2 piece is "BOTH".
    ''' </summary>
    Private Sub HandleHL7Data_Vision(ByVal QBuffer As String)
        ' Segments are split on carriage return only; an empty element after the last CR matches
        ' no segment test and is passed over.
        Dim QBArray As String() = QBuffer.Split(ControlChars.Cr)
        Dim IndexA As Integer


        ' Rows from any earlier buffer are dropped, so only this buffer's results are saved.
        dtLISResult.Rows.Clear()


        Try
            For IndexA = 0 To UBound(QBArray)


                If InStr(QBArray(IndexA), "OBR|") > 0 Then
                    ' Default split of the barcode: the first 8 characters are the track number
                    ' and the rest is the sample ID, e.g. "1234567802" gives track "12345678" and
                    ' sample "02". Any LISBarcode8Bit value other than "1" or "0" keeps this
                    ' split.
                    TrackNumber = Mid(QBArray(IndexA).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(QBArray(IndexA).Split("|")(3), 9)


                    ' With "1", the last barcode character becomes the sample ID, and the track
                    ' number is rebuilt as the first digit of the current two-digit year plus the
                    ' first seven characters. For example, "12345678" gives sample "8" and a track
                    ' of that digit followed by "1234567".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' With "0", the barcode is read as a two-character sample prefix followed
                        ' by eight track characters. For example, "0212345678" gives sample "02",
                        ' track "12345678" and LISTrackNumber "0212345678".
                        TrackNumber = Mid(QBArray(IndexA).Split("|")(3), 3, 8)
                        SampleID = Mid(QBArray(IndexA).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If


                End If

                ' Each OBX line relies on the track and sample values left by the latest OBR line.
                ' An OBX line with no OBR before it uses whatever those shared fields held from
                ' earlier calls.
                If InStr(QBArray(IndexA), "OBX|") > 0 Then
                    OBX = QBArray(IndexA).Split("|")
                    ' Lines with fewer than six pieces are ignored, as are lines whose index 2
                    ' piece is not "BOTH". The test name is the first ^ component of piece 4, and
                    ' the result is piece 5 as raw text.
                    If OBX.Length > 5 AndAlso OBX(2) = "BOTH" Then
                        TestName = OBX(4).Split("^")(0)
                        LISTestCode = TestName
                        result = OBX(5)
                        If result <> "" Then
                            ' The log shows TrackNumber when it is exactly 8 characters long,
                            ' otherwise LISTrackNumber.
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & ControlChars.NewLine, True)
                        End If

                        Dim aryTestList As DataRow()

                        ' Sample ID "02" selects mapping rows with TEST_NAME_SEQUENCE 2 and any
                        ' other ID selects sequence 1, so one test name can map to different codes
                        ' per sample.
                        aryTestList = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' AND TEST_NAME_SEQUENCE=1"))

                        ' DataTable.Select returns an empty array when no row matches, so an
                        ' unmapped test name runs the loop zero times and adds nothing.
                        If Not aryTestList Is Nothing Then

                            For j As Integer = 0 To aryTestList.GetUpperBound(0)

                                ' When several mapping rows share the same name, each one adds its
                                ' own result row.
                                TestCode = aryTestList(j)("Test_Code")

                                If TestCode <> "" And result <> "" Then
                                    ' A row is added only when ExistsDataTableSameRecord returns
                                    ' False for this track number and test code.
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        ' Values are added by position, so this order must match
                                        ' dtLISResult's columns: LIS track, track, code, name,
                                        ' result, instrument code, then LISMachineTestTime among
                                        ' blank fillers.
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")

                                        ' The table is saved once it passes 900 rows and is then
                                        ' emptied, so the save after the loop writes only the
                                        ' remainder.
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                            dtLISResult.Rows.Clear()
                                        End If
                                    End If
                                End If
                            Next
                            aryTestList = Nothing

                        End If
                    End If

                    ' BufferData is cleared after every OBX line with enough pieces, whether or
                    ' not the line produced a row.
                    BufferData = ""

                End If

            Next
            ' Saves whatever is left since the last batch save; when no rows were gathered,
            ' nothing is saved.
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            ' The catch only logs the message and clears BufferData without calling
            ' SaveLISImportedData, and parsing of the rest of the buffer stops here.
            UpdateText(TextBoxLISData, "Error: " + ex.Message + ControlChars.NewLine, True)
            BufferData = ""
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as the first handler with three differences: the barcode comes from
    ''' index 2 of OBR, the test name is OBX piece 3 taken whole, and no value-type filter is
    ''' applied.
    ''' </summary>
    Private Sub HandleHL7Data_Autolumo(ByVal QBuffer As String)
        Dim QBArray As String() = QBuffer.Split(ControlChars.Cr)
        Dim IndexA As Integer


        dtLISResult.Rows.Clear()


        Try
            For IndexA = 0 To UBound(QBArray)


                If InStr(QBArray(IndexA), "OBR|") > 0 Then
                    ' Applies the same barcode split rules as the first handler, but to index 2.
                    TrackNumber = Mid(QBArray(IndexA).Split("|")(2), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(QBArray(IndexA).Split("|")(2), 9)


                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(QBArray(IndexA).Split("|")(2), 3, 8)
                        SampleID = Mid(QBArray(IndexA).Split("|")(2), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If


                End If

                If InStr(QBArray(IndexA), "OBX|") > 0 Then
                    OBX = QBArray(IndexA).Split("|")
                    ' Piece 5 is read below, so shorter lines are skipped here; for those lines
                    ' BufferData is not cleared.
                    If OBX.Length < 6 Then Continue For
                    TestName = OBX(3)
                    LISTestCode = TestName
                    ' The result is the second component of OBX-5, first repetition. Example:
                    ' "A^12.5~B" gives "12.5". A value with no "^" gives an empty result, so the
                    ' line is skipped.
                    Dim OBX5Parts As String() = OBX(5).Split("^")
                    result = If(OBX5Parts.Length > 1, OBX5Parts(1), "").Split("~")(0)
                    If result <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & ControlChars.NewLine, True)
                    End If

                    Dim aryTestList As DataRow()

                    ' Uses the same sample-dependent sequence choice as the first handler: "02"
                    ' selects sequence 2, and anything else selects sequence 1.
                    aryTestList = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' AND TEST_NAME_SEQUENCE=1"))

                    If Not aryTestList Is Nothing Then

                        For j As Integer = 0 To aryTestList.GetUpperBound(0)

                            TestCode = aryTestList(j)("Test_Code")

                            If TestCode <> "" And result <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")

                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If
                            End If
                        Next
                        aryTestList = Nothing

                    End If

                    BufferData = ""

                End If

            Next
            ' Saves the rows gathered since the last batch save.
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " + ex.Message + ControlChars.NewLine, True)
            BufferData = ""
        End Try

    End Sub

    ''' <summary>
    ''' Handles result messages and order queries. A QRD line triggers a test list lookup and builds
    ''' the reply frames, and numeric OBX results are rounded before storing.
    ''' </summary>
    Private Sub HandleHL7Data_Alinity(ByVal QBuffer As String)
        ' The OBR and OBX handling mirrors the first handler. Unlike it, a QRD line also builds
        ' order-reply frames.
        Dim QBArray As String() = QBuffer.Split(ControlChars.Cr)
        Dim IndexA As Integer


        dtLISResult.Rows.Clear()


        Try
            For IndexA = 0 To UBound(QBArray)


                If InStr(QBArray(IndexA), "OBR|") > 0 Then
                    TrackNumber = Mid(QBArray(IndexA).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(QBArray(IndexA).Split("|")(3), 9)


                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(QBArray(IndexA).Split("|")(3), 3, 8)
                        SampleID = Mid(QBArray(IndexA).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If


                End If

                ' A QRD line is an order query. Its barcode at index 8 is split by the same
                ' LISBarcode8Bit rules before the tests are looked up.
                If InStr(QBArray(IndexA), "QRD|") > 0 Then
                    Dim MessageToEndoScope As String = ""
                    Dim MessageFrameEndoScope As String = ""

                    TrackNumber = Mid(QBArray(IndexA).Split("|")(8), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(QBArray(IndexA).Split("|")(8), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) + Strings.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(QBArray(IndexA).Split("|")(8), 3, 8)
                        SampleID = Mid(QBArray(IndexA).Split("|")(8), 1, 2)
                        LISTrackNumber = SampleID + TrackNumber
                    End If

                    ' The sample ID picks the assay type sent to the lookup and the reply: "03"
                    ' gives urine, "04" gives CSF, and anything else, including an empty ID, gives
                    ' serum.
                    If SampleID = "03" Then
                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"
                    Else
                        AssayType = "serum"
                    End If

                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    ' OleDb binds the ? placeholders by position rather than by the names passed
                    ' to AddWithValue, so the five parameters must be added in exactly this order.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                    ' Concatenating with "" turns a Nothing field into an empty string before it
                    ' is bound.
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber & "")
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName & "")
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID & "")
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType & "")
                    ' The table is cleared before Fill so that rows from an earlier query are not
                    ' mixed into this one.
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")
                        ' When no tests are found, no frames are built, and gFrameENQ and
                        ' gFrameOrder0 keep their previous contents.
                        If .Rows.Count > 0 Then

                            ' Only the first space-delimited word of the name is sent, cut to 20
                            ' characters. Birthdate and sex are also taken from the first row.
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")


                            MessageToEndoScope = ""
                            ' Each test becomes a DSP segment numbered from 29, after the 28 fixed
                            ' DSP lines below. For example, three tests give DSP 29, 30 and 31,
                            ' each carrying "code^name^^".
                            For i As Integer = 0 To .Rows.Count - 1
                                MessageToEndoScope = MessageToEndoScope + "DSP|" + CStr(29 + i) + "||" & .Rows(i)("TEST_CODE") & "^" & .Rows(i)("TEST_NAME") & "^^|||" & ControlChars.Cr
                            Next

                            Dim builder As StringBuilder
                            builder = New StringBuilder
                            ' Each frame starts with Chr(11) and ends with Chr(28) then Chr(13),
                            ' which is the MLLP block framing used for HL7 over TCP.
                            builder.Append(Chr(11))


                            ' The first frame is a QCK^Q02 acknowledgement of the query and is
                            ' kept in gFrameENQ.
                            MessageFrameEndoScope = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" + ControlChars.Cr
                            MessageFrameEndoScope += "MSA|AA|1|Message accepted|||0|" + ControlChars.Cr
                            MessageFrameEndoScope += "ERR|0|" + ControlChars.Cr
                            MessageFrameEndoScope += "QAK|SR|OK|" + ControlChars.Cr

                            builder.Append(MessageFrameEndoScope)
                            builder.Append(Chr(28))
                            builder.Append(Chr(13))

                            gFrameENQ = builder.ToString()


                            ' A fresh builder starts the second frame, a DSR^Q03 reply carrying
                            ' patient and order data, which is kept in gFrameOrder0.
                            builder = New StringBuilder
                            builder.Append(Chr(11))


                            MessageFrameEndoScope = "MSH|^~\&|||||20170718110131||DSR^Q03|1|P|2.3.1|||P|||ASCII|||" + ControlChars.Cr
                            MessageFrameEndoScope += "MSA|AA|1|Message accepted|||0|" + ControlChars.Cr
                            MessageFrameEndoScope += "ERR|0|" + ControlChars.Cr
                            MessageFrameEndoScope += "QAK|SR|OK|" + ControlChars.Cr
                            MessageFrameEndoScope += "QRD|20170718110131|R|D|1|||RD|" + LISTrackNumber + "|OTH|||T|" + ControlChars.Cr
                            MessageFrameEndoScope += "QRF|Product|20170718110131|20170718110131|||RCT|COR|ALL||" + ControlChars.Cr
                            ' DSP 1, 21 and 22 carry LISTrackNumber, which is the prefixed form
                            ' when LISBarcode8Bit is "0". DSP 3 to 5 carry the patient fields and
                            ' DSP 26 carries the assay type.
                            MessageFrameEndoScope += "DSP|1||" + LISTrackNumber + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|2||27|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|3||" + PatientName + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|4||" + PatientBirthdate + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|5||" + PatientSex + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|6||O|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|7|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|8|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|9|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|10|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|11|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|12|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|13|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|14|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|15||outpatient|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|16|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|17||own|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|18|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|19|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|20|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|21||" + LISTrackNumber + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|22||" + LISTrackNumber + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|23||20170718120500|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|24||N|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|25|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|26||" + AssayType + "|||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|27|||||" + ControlChars.Cr
                            MessageFrameEndoScope += "DSP|28|||||" + ControlChars.Cr
                            ' The per-test lines go after DSP 28 and before the DSC terminator,
                            ' which keeps them in line with numbering that starts at 29.
                            MessageFrameEndoScope += MessageToEndoScope
                            MessageFrameEndoScope += "DSC||" + ControlChars.Cr

                            builder.Append(MessageFrameEndoScope)
                            builder.Append(Chr(28))
                            builder.Append(Chr(13))

                            gFrameOrder0 = builder.ToString()
                            ' Logs the test lines sent for this track so the reply can be checked
                            ' on screen.
                            UpdateText(TextBoxLISRespond, LISTrackNumber + " :" + MessageToEndoScope + ControlChars.NewLine, True)


                        End If

                    End With
                End If

                ' Here the test name is piece 4 taken whole, with no ^ split, and the result is
                ' piece 5.
                If InStr(QBArray(IndexA), "OBX|") > 0 Then
                    OBX = QBArray(IndexA).Split("|")
                    If OBX.Length < 6 Then Continue For
                    TestName = OBX(4)
                    LISTestCode = TestName
                    result = OBX(5)
                    If result <> "" Then
                        ' A non-numeric result is shown and stored as its text. A numeric
                        ' value is rounded to 2 decimals, e.g. "5.678" becomes
                        ' 5.68. The empty check above still uses the raw text.
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & IIf(IsNumeric(result), Math.Round(Val(result), 2), result) & ControlChars.NewLine, True)
                    End If

                    Dim aryTestList As DataRow()

                    ' Uses the same sequence choice by sample ID as the other handlers.
                    aryTestList = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" + EscapeFilterValue(TestName) + "' AND TEST_NAME_SEQUENCE=1"))

                    If Not aryTestList Is Nothing Then

                        For j As Integer = 0 To aryTestList.GetUpperBound(0)


                            TestCode = aryTestList(j)("Test_Code")

                            If TestCode <> "" And result <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    ' The stored value gets the same rounding as the log line, so
                                    ' a numeric result is stored as a rounded number and any other
                                    ' result as its text.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, IIf(IsNumeric(result), Math.Round(Val(result), 2), result), LISTestCode, "", LISMachineTestTime, "", "")

                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If
                            End If

                        Next
                        aryTestList = Nothing

                    End If

                    BufferData = ""

                End If

            Next
            ' BufferData is cleared after the loop as well, so a buffer with no OBX line still
            ' leaves it empty.
            BufferData = ""
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " + ex.Message + ControlChars.NewLine, True)
            BufferData = ""
        End Try


    End Sub

    ''' <summary>
    ''' Doubles each single quote so a name can sit inside a quoted DataTable.Select filter, e.g.
    ''' "A'B" becomes "A''B". Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function



End Class
