' Turns one buffer of HL7 text from an analyzer link into either a query reply or stored results,
' all inside one handler on the form. The text is split into segments. PID and QRD segments set
' the shared track number and sample id. A QRD also looks up the ordered tests through a stored
' procedure and builds two MLLP-framed replies into gFrameENQ and gFrameOrder0. Each OBX value is
' turned into a display grade, mapped to a test code, collected in dtLISResult and saved through
' SaveLISImportedData in batches. TrackNumber, SampleID and AssayType live in form fields, so an
' earlier segment in the buffer shapes how later ones are read.
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports

Imports System.Text

Imports System.Data.OleDb

Imports System.Net.WebRequestMethods
Imports System.Net.Sockets
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form


#Region "Urit500"
    ''' <summary>
    ''' Segment order matters because OBX handling reads TrackNumber, LISTrackNumber and SampleID as
    ''' the last PID or QRD above it left them, or as a previous call left them if the buffer has
    ''' neither. dtLISResult is emptied first, so rows left from an earlier call are dropped, not
    ''' saved.
    ''' </summary>
    Private Sub HandleHL7Data_URITUS500(ByVal QBuffer As String)
        Dim QBuffer_Array() As String
        Dim ReplaceCode As String
        Dim BackContent As String

        ReplaceCode = "/"
        QBuffer = QBuffer.Replace(ReplaceCode, vbCrLf)
        ' Splitting on CR alone leaves the LF at the start of the following piece. InStr searches
        ' anywhere in the text, so that leading LF does not stop PID|, QRD| or OBX| from matching.
        QBuffer_Array = QBuffer.Split(Chr(13))
        dtLISResult.Rows.Clear()
        Try
            ' Each segment is tested for PID, QRD and OBX independently, so a piece holding more
            ' than one tag is handled by every matching block, in that order.
            For i = 0 To UBound(QBuffer_Array, 1)
                If InStr(QBuffer_Array(i), "PID|") > 0 Then
                    ' Field 3, up to its first caret, holds a ten-character id: its first two
                    ' characters become SampleID and characters 3 to 10 become TrackNumber, e.g.
                    ' 0312345678 gives SampleID 03, TrackNumber 12345678 and LISTrackNumber
                    ' 0312345678.
                    TrackNumber = Mid(QBuffer_Array(i).Split("|"c)(3).Split("^"c)(0).Trim, 3, 8)
                    SampleID = Mid(QBuffer_Array(i).Split("|"c)(3).Split("^"c)(0).Trim, 1, 2)
                    LISTrackNumber = SampleID & TrackNumber
                End If

                ' A QRD starts a fresh test list for this query and rebuilds the reply frames when
                ' the server returns tests.
                If InStr(QBuffer_Array(i), "QRD|") > 0 Then
                    Dim PatientTestListCode As String = ""
                    Dim LISReplyMessage As String = ""
                    ' By default the first eight characters of field 8 are the track and anything
                    ' after them is the sample id, and LISTrackNumber keeps the eight-character
                    ' track.
                    TrackNumber = Mid(QBuffer_Array(i).Split("|"c)(8), 1, 8)


                    LISTrackNumber = TrackNumber
                    SampleID = Mid(QBuffer_Array(i).Split("|"c)(8), 9)
                    ' With LISBarcode8Bit "1", a barcode 12345678 gives SampleID 8 and a
                    ' TrackNumber made of the first digit of the current two-digit year plus
                    ' 1234567, while LISTrackNumber stays 12345678. With "0" the PID layout is
                    ' used instead, and any other value keeps the default split.
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    Else
                        If LISBarcode8Bit = "0" Then
                            TrackNumber = Mid(QBuffer_Array(i).Split("|"c)(8), 3, 8)
                            SampleID = Mid(QBuffer_Array(i).Split("|"c)(8), 1, 2)
                            LISTrackNumber = SampleID & TrackNumber
                        End If
                    End If


                    ' The sample id picks the assay type sent to the server and echoed in DSP 26.
                    ' In 8-bit mode SampleID is a single character, so it can only fall through to
                    ' serum.
                    If SampleID = "03" Then
                        AssayType = "urine"
                    Else
                        If SampleID = "04" Then
                            AssayType = "CSF"
                        Else
                            AssayType = "serum"
                        End If
                    End If

                    'Get test request and patient information
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)

                    ' OLE DB binds question marks by position, not by name, so the AddWithValue
                    ' calls must stay in the same order as the placeholders. The names passed
                    ' serve only for reading.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"

                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    ' Prefixing an empty string turns a Nothing field into an empty string before
                    ' it is sent.
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", "" & TrackNumber)
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", "" & MachineName)
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", "" & SampleID)
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", "" & AssayType)
                    ' Fill appends to an existing table, so the old rows are cleared first to keep
                    ' tests from an earlier track out of this reply.
                    If ds.Tables("PatientTestList") IsNot Nothing Then
                        ds.Tables("PatientTestList").Clear()
                    End If
                    da.Fill(ds, "PatientTestList")

                    With ds.Tables("PatientTestList")
                        ' When the procedure returns no rows, neither reply frame is rebuilt, so
                        ' gFrameENQ and gFrameOrder0 keep whatever an earlier query left in them.
                        If .Rows.Count > 0 Then
                            ' Only the text before the first space of the patient name is sent,
                            ' cut to 20 characters.
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")
                            PatientTestListCode = ""
                            ' Test lines are numbered from DSP 29 on, after the 28 fixed DSP lines
                            ' below: the first returned test becomes DSP|29, the second DSP|30,
                            ' and so on, each carrying code and name separated by a caret.
                            For j = 0 To .Rows.Count - 1
                                'New format using testname instead of testcode
                                PatientTestListCode = PatientTestListCode & "DSP|" & 29 + j & "||" & .Rows(j)("TEST_CODE") & "^" & .Rows(j)("TEST_NAME") & "^^|||" & vbCr
                            Next

                            ' The acknowledgment is wrapped in MLLP framing, with a vertical tab
                            ' before the message and a file separator plus CR after it. Each
                            ' segment inside ends with CR, as HL7 requires.
                            Dim s1 As New StringBuilder
                            s1.Append(vbVerticalTab)
                            BackContent = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            BackContent = BackContent & "MSA|AA|1|Message accepted|||0|" & vbCr
                            BackContent = BackContent & "ERR|0|" & vbCr
                            BackContent = BackContent & "QAK|SR|OK|" & vbCr
                            s1.Append(BackContent)
                            s1.Append(Chr(28))
                            s1.Append(vbCr)
                            ' The frames are only built and stored here; this method does not send
                            ' them.
                            gFrameENQ = s1.ToString

                            ' The query response repeats the track in DSP 1, 21 and 22, puts name,
                            ' birthdate and sex in DSP 3 to 5 and the assay type in DSP 26, then
                            ' appends the test list and closes with DSC.
                            Dim s2 As New StringBuilder
                            s2.Append(vbVerticalTab)
                            BackContent = "MSH|^~\&|||||20170718110131||DSR^Q03|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            BackContent = BackContent & "MSA|AA|1|Message accepted|||0|" & vbCr
                            BackContent = BackContent & "ERR|0|" & vbCr
                            BackContent = BackContent & "QAK|SR|OK|" & vbCr
                            BackContent = BackContent & "QRD|20170718110131|R|D|1|||RD|" & LISTrackNumber & "|OTH|||T|" & vbCr
                            BackContent = BackContent & "QRF|Product|20170718110131|20170718110131|||RCT|COR|ALL||" & vbCr
                            BackContent = BackContent & "DSP|1||" & LISTrackNumber & "|||" & vbCr
                            BackContent = BackContent & "DSP|2||27|||" & vbCr
                            BackContent = BackContent & "DSP|3||" & PatientName & "|||" & vbCr
                            BackContent = BackContent & "DSP|4||" & PatientBirthdate & "|||" & vbCr
                            BackContent = BackContent & "DSP|5||" & PatientSex & "|||" & vbCr
                            BackContent = BackContent & "DSP|6||O|||" & vbCr
                            BackContent = BackContent & "DSP|7|||||" & vbCr
                            BackContent = BackContent & "DSP|8|||||" & vbCr
                            BackContent = BackContent & "DSP|9|||||" & vbCr
                            BackContent = BackContent & "DSP|10|||||" & vbCr
                            BackContent = BackContent & "DSP|11|||||" & vbCr
                            BackContent = BackContent & "DSP|12|||||" & vbCr
                            BackContent = BackContent & "DSP|13|||||" & vbCr
                            BackContent = BackContent & "DSP|14|||||" & vbCr
                            BackContent = BackContent & "DSP|15||outpatient|||" & vbCr
                            BackContent = BackContent & "DSP|16|||||" & vbCr
                            BackContent = BackContent & "DSP|17||own|||" & vbCr
                            BackContent = BackContent & "DSP|18|||||" & vbCr
                            BackContent = BackContent & "DSP|19|||||" & vbCr
                            BackContent = BackContent & "DSP|20|||||" & vbCr
                            BackContent = BackContent & "DSP|21||" & LISTrackNumber & "|||" & vbCr
                            BackContent = BackContent & "DSP|22||" & LISTrackNumber & "|||" & vbCr
                            BackContent = BackContent & "DSP|23||20170718120500|||" & vbCr
                            BackContent = BackContent & "DSP|24||N|||" & vbCr
                            BackContent = BackContent & "DSP|25|||||" & vbCr
                            BackContent = BackContent & "DSP|26||" & AssayType & "|||" & vbCr
                            BackContent = BackContent & "DSP|27|||||" & vbCr
                            BackContent = BackContent & "DSP|28|||||" & vbCr
                            BackContent = BackContent & PatientTestListCode
                            BackContent = BackContent & "DSC||" & vbCr
                            s2.Append(BackContent)
                            s2.Append(Chr(28))
                            s2.Append(vbCr)

                            gFrameOrder0 = s2.ToString
                            ' The entries in the shown test list are separated by CR only, and the
                            ' whole text ends with one CR LF.
                            UpdateText(TextBoxLISRespond, LISTrackNumber & " :" & PatientTestListCode & vbCrLf, True)
                        End If
                    End With
                End If

                ' Field 4 is taken as the test name and field 5 as the raw value. The length check
                ' makes sure field 5 exists before it is read.
                If InStr(QBuffer_Array(i), "OBX|") > 0 Then
                    OBX = QBuffer_Array(i).Split("|"c)
                    If OBX.Length > 5 Then
                        TestName = OBX(4)
                        ' The instrument's own name is kept as LISTestCode, next to the mapped
                        ' code stored in the row.
                        LISTestCode = TestName
                        result = OBX(5)
                        '--------------------------convert urinalysis test result 11-JAN-2017-------------------------------

                        If TestName = "LEU" Or TestName = "KET" Or TestName = "PRO" Or TestName = "GLU" Or TestName = "BLD" Then
                            ' For these tests a single + and +- both become Trace, and +1 to +4
                            ' become one to four plus signs. Each If compares the value as the
                            ' previous one left it, and no replacement equals a code tested
                            ' further down, so at most one rule applies.
                            If result = "0" Then
                                result = "Nil"
                            End If

                            If result = "+" Then
                                result = "Trace"
                            End If

                            If result = "+-" Then
                                result = "Trace"
                            End If

                            If result = "-" Then
                                result = "Nil"
                            End If

                            If result = "+1" Then
                                result = "+"
                            End If

                            If result = "+2" Then
                                result = "++"
                            End If

                            If result = "+3" Then
                                result = "+++"
                            End If

                            If result = "+4" Then
                                result = "++++"
                            End If
                        End If

                        If TestName = "URO" Then
                            ' Here 0 becomes Normal rather than Nil, and a plain + or +- is not
                            ' mapped and passes through unchanged.
                            If result = "0" Then
                                result = "Normal"
                            End If

                            If result = "-" Then
                                result = "Nil" 'To avoid result = "++++" from competitor
                            End If
                            If result = "+1" Then
                                result = "+"
                            End If

                            If result = "+2" Then
                                result = "++"
                            End If

                            If result = "+3" Then
                                result = "+++"
                            End If

                            If result = "+4" Then
                                result = "++++"
                            End If
                        End If
                        If TestName = "NIT" Then
                            ' Val reads the leading number and returns 0 for text with none, so a
                            ' value such as a minus sign counts as below 1 and becomes Nil.
                            If Val(result) < 1 Then
                                result = "Nil"
                            Else
                                result = "Positive"
                            End If
                        End If
                        If TestName = "PUS CELL" Or TestName = "SQEP" Or TestName = "RBC" Then
                            ' Counts are grouped into bands one unit wide that start at .5, e.g.
                            ' 3.7 becomes 3-4. The checks run in rising order, and a label such as
                            ' 3-4 reads back through Val as 3, which is below every later lower
                            ' bound, so a value is converted only once. A value between bands,
                            ' such as 0.45, matches none and is kept as sent.
                            If Val(result) >= 0 And Val(result) <= 0.4 Then
                                result = "Nil"
                            End If
                            If Val(result) >= 0.5 And Val(result) <= 1.4 Then
                                result = "0-1"
                            End If
                            If Val(result) >= 1.5 And Val(result) <= 2.4 Then
                                result = "1-2"
                            End If
                            If Val(result) >= 2.5 And Val(result) <= 3.4 Then
                                result = "2-3"
                            End If
                            If Val(result) >= 3.5 And Val(result) <= 4.4 Then
                                result = "3-4"
                            End If
                            If Val(result) >= 4.5 And Val(result) <= 5.4 Then
                                result = "4-5"
                            End If
                            If Val(result) >= 5.5 And Val(result) <= 6.4 Then
                                result = "5-6"
                            End If
                            If Val(result) >= 6.5 And Val(result) <= 7.4 Then
                                result = "6-7"
                            End If
                            If Val(result) >= 7.5 And Val(result) <= 8.4 Then
                                result = "7-8"
                            End If
                            If Val(result) >= 8.5 And Val(result) <= 9.4 Then
                                result = "8-9"
                            End If
                            If Val(result) >= 9.5 And Val(result) <= 10.4 Then
                                result = "9-10"
                            End If
                            If Val(result) >= 10.5 And Val(result) <= 11.4 Then
                                result = "10-11"
                            End If
                            If Val(result) >= 11.5 And Val(result) <= 12.4 Then
                                result = "11-12"
                            End If
                            If Val(result) >= 12.5 And Val(result) <= 13.4 Then
                                result = "12-13"
                            End If
                            If Val(result) >= 13.5 And Val(result) <= 14.4 Then
                                result = "13-14"
                            End If
                            If Val(result) >= 14.5 And Val(result) <= 15.4 Then
                                result = "14-15"
                            End If
                            If Val(result) >= 15.5 And Val(result) <= 16.4 Then
                                result = "15-16"
                            End If
                            If Val(result) >= 16.5 And Val(result) <= 17.4 Then
                                result = "16-17"
                            End If
                            If Val(result) >= 17.5 And Val(result) <= 18.4 Then
                                result = "17-18"
                            End If
                            If Val(result) >= 18.5 And Val(result) <= 19.4 Then
                                result = "18-19"
                            End If
                            If Val(result) >= 19.5 And Val(result) <= 20.4 Then
                                result = "19-20"
                            End If
                            If Val(result) >= 20.5 And Val(result) <= 21.4 Then
                                result = "20-21"
                            End If
                            If Val(result) >= 21.5 And Val(result) <= 22.4 Then
                                result = "21-22"
                            End If
                            If Val(result) >= 22.5 And Val(result) <= 23.4 Then
                                result = "22-23"
                            End If
                            If Val(result) >= 23.5 And Val(result) <= 24.4 Then
                                result = "23-24"
                            End If
                            If Val(result) >= 24.5 And Val(result) <= 25.4 Then
                                result = "24-25"
                            End If
                            If Val(result) >= 25.5 And Val(result) <= 26.4 Then
                                result = "25-26"
                            End If
                            If Val(result) >= 26.5 And Val(result) <= 27.4 Then
                                result = "26-27"
                            End If
                            If Val(result) >= 27.5 And Val(result) <= 28.4 Then
                                result = "27-28"
                            End If
                            If Val(result) >= 28.5 And Val(result) <= 29.4 Then
                                result = "28-29"
                            End If
                            If Val(result) >= 29.5 And Val(result) <= 30.4 Then
                                result = "29-30"
                            End If
                            If Val(result) >= 30.5 And Val(result) <= 31.4 Then
                                result = "30-31"
                            End If
                            If Val(result) >= 31.5 And Val(result) <= 32.4 Then
                                result = "31-32"
                            End If
                            If Val(result) >= 32.5 And Val(result) <= 33.4 Then
                                result = "32-33"
                            End If
                            If Val(result) >= 33.5 And Val(result) <= 34.4 Then
                                result = "33-34"
                            End If
                            If Val(result) >= 34.5 And Val(result) <= 35.4 Then
                                result = "34-35"
                            End If
                            If Val(result) >= 35.5 And Val(result) <= 36.4 Then
                                result = "35-36"
                            End If
                            If Val(result) >= 36.5 And Val(result) <= 37.4 Then
                                result = "36-37"
                            End If
                            If Val(result) >= 37.5 And Val(result) <= 38.4 Then
                                result = "37-38"
                            End If
                            If Val(result) >= 38.5 And Val(result) <= 39.4 Then
                                result = "38-39"
                            End If
                            If Val(result) >= 39.5 And Val(result) <= 40.4 Then
                                result = "39-40"
                            End If
                            ' Anything from 40.5 up is reported as Plenty.
                            If Val(result) >= 40.5 Then
                                result = "Plenty"
                            End If

                        End If
                        If TestName = "WBCC" Or TestName = "HYA" Or TestName = "GRAN" Or TestName = "WAXY" Then
                            ' Below 1 the value is blanked, which later keeps it from being shown
                            ' or stored. Above 50 the number is kept as sent. A label such as +
                            ' reads back through Val as 0, so the later bands do not fire again.
                            If Val(result) < 1 Then
                                result = ""
                            End If
                            If Val(result) >= 1 And Val(result) <= 10 Then
                                result = "+"
                            End If
                            If Val(result) >= 10.1 And Val(result) <= 20 Then
                                result = "++"
                            End If
                            If Val(result) >= 20.1 And Val(result) <= 50 Then
                                result = "+++"
                            End If
                        End If
                        If TestName = "SPRM" Then 'Represent HEMATID
                            ' Only values under 0.5 are rewritten; any other value is kept as the
                            ' number sent.
                            If Val(result) < 0.5 Then
                                result = "Nil"
                            End If
                        End If
                        If TestName = "FUNGUS" Then
                            ' Up to 0.8 becomes Nil, 0.9 to 4 one plus, 4.1 to 10 two and 10.1 to
                            ' 20 three. Larger values keep their number.
                            If Val(result) >= 0 And Val(result) <= 0.8 Then
                                result = "Nil"
                            End If
                            If Val(result) >= 0.9 And Val(result) <= 4 Then
                                result = "+"
                            End If
                            If Val(result) >= 4.1 And Val(result) <= 10 Then
                                result = "++"
                            End If
                            If Val(result) >= 10.1 And Val(result) <= 20 Then
                                result = "+++"
                            End If
                        End If
                        If TestName = "CAOX" Or TestName = "URIC" Or TestName = "STRUVITE" Or TestName = "AMOR" Then
                            ' These four use the same plus bands as the group above, but a value
                            ' below 1 is kept as sent rather than blanked.
                            If Val(result) >= 1 And Val(result) <= 10 Then
                                result = "+"
                            End If
                            If Val(result) >= 10.1 And Val(result) <= 20 Then
                                result = "++"
                            End If
                            If Val(result) >= 20.1 And Val(result) <= 50 Then
                                result = "+++"
                            End If
                        End If


                        '----------------------------------------------------------------------------------------------

                        If result <> "" Then
                            ' Shows TrackNumber when it is eight characters long, otherwise the
                            ' combined LISTrackNumber.
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                        End If
                        Dim Result2() As DataRow

                        ' Sample id 02 selects the code rows with TEST_NAME_SEQUENCE 2, and any
                        ' other sample id selects those with sequence 1. Select returns an empty
                        ' array when nothing matches, so GetUpperBound gives -1 and the loop below
                        ' does not run.
                        Result2 = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1"))
                        If Result2 IsNot Nothing Then
                            For j = 0 To Result2.GetUpperBound(0)
                                ' Every matching code row adds its own result row, so a test name
                                ' with several codes stores the same value once per code.
                                TestCode = Result2(j).Item("Test_Code")

                                If TestCode <> "" And result <> "" Then
                                    ' A row is added only when ExistsDataTableSameRecord returns
                                    ' False for this TrackNumber and TestCode. The values are
                                    ' positional and must follow dtLISResult's column order.
                                    If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")

                                        ' Saving and clearing each time the table passes 900 rows
                                        ' keeps every batch bounded. Whatever remains is saved
                                        ' after the loop.
                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                            dtLISResult.Rows.Clear()
                                        End If
                                    End If
                                End If
                            Next
                            Result2 = Nothing
                        End If
                        ' BufferData is a shared field, cleared after each result, after the loop
                        ' and on error.
                        BufferData = ""
                    End If
                End If

            Next
            BufferData = ""

            ' Saves only when rows remain, so a buffer with no mapped results triggers no save.
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If

        Catch ex As Exception
            ' An exception stops the rest of the buffer. Rows already added but not saved stay in
            ' dtLISResult until the next call clears them.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub
#End Region

End Class
