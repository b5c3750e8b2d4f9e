' Parses a buffer of CR-separated ASTM records from an analyzer and dispatches on each record's
' type letter. O and Q records set the shared track and sample fields. A Q record also looks up
' the patient's pending tests through a stored procedure and prepares ENQ, header, patient, order,
' terminator and EOT frames in shared fields. R records use the track fields: result values become
' rows of dtLISResult written by SaveLISImportedData. R records that reference .PNG files have the
' image confined to the image folder by GetLISImagePath and stored in TrackImages by
' SaveLISTestImage. The track fields are not reset here, so an R record relies on an earlier O or
' Q record, possibly from a previous buffer.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Text
Imports System.IO
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A record's type is the last character of its first field, so a frame-numbered record such as
    ''' "1O|..." has type "O".
    ''' </summary>
    Private Sub Handle_TCPIP_ASTM_Selectra_Data(ByVal QBuffer As String)
        Dim frameType As String
        Dim StrArray() As String
        Dim TestCaseResult As String = ""
        Dim TestCaseValue As String = ""

        ' Result rows from the previous buffer are dropped so that only this buffer's results are
        ' saved.
        dtLISResult.Rows.Clear()


        Try

            ' A buffer ending in NAK (character code 21) is logged and followed by a pause of
            ' SleepTime milliseconds, but parsing of the buffer still goes on.
            SerialSignal = AscW(Strings.Right(QBuffer, 1))
            If SerialSignal = "21" Then
                UpdateText(TextBoxLISRespond, "Receive: NAK" & ControlChars.CrLf, True)
                Thread.Sleep(SleepTime)
            End If

            StrArray = QBuffer.Split(ControlChars.Cr)

            ' UBound - 1 skips the last split element, which is empty when the buffer ends with
            ' CR.
            For I As Integer = 0 To UBound(StrArray) - 1

                frameType = Strings.Right(StrArray(I).Split("|")(0), 1) ' Getting Frame type


                If frameType = "O" Then
                    ' The first eight characters of the first component of field 2 are the track
                    ' and the rest is the sample ID; the barcode setting below can override both.
                    TrackNumber = Mid(StrArray(I).Split("|")(2).Split("^")(0).Trim, 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(StrArray(I).Split("|")(2).Split("^")(0).Trim, 9)
                    PatientID = StrArray(I).Split("|")(2).Split("^")(0).Trim
                    ' With the 8-bit setting, component "12345678" in a year whose two digits are
                    ' "24" gives SampleID "8" and TrackNumber "21234567", the year's first digit
                    ' plus the first seven characters.
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)  ' get LIS Sample ID 
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7) ' get LIS Sample ID 
                    ElseIf LISBarcode8Bit = "0" Then  ' StandardBarCode
                        ' With the standard barcode, "0212345678" gives SampleID "02", TrackNumber
                        ' "12345678" and LISTrackNumber "0212345678".
                        TrackNumber = Mid(StrArray(I).Split("|")(2).Split("^")(0).Trim, 3, 8).Trim
                        SampleID = Mid(StrArray(I).Split("|")(2).Split("^")(0).Trim, 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If
                If frameType = "Q" Then  ' Getting Track Number
                    Dim TestCodeAll As String = ""
                    Dim frameStr As String = ""

                    ' Query records carry the ID in component 1 of field 2 rather than component
                    ' 0, and it is not trimmed; the split then follows the same barcode rules as
                    ' the O record.
                    TrackNumber = Mid(StrArray(I).Split("|")(2).Split("^")(1), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(StrArray(I).Split("|")(2).Split("^")(1), 9)
                    If LISBarcode8Bit = "1" Then
                        SampleID = Strings.Right(TrackNumber.Trim, 1)  ' get LIS Sample ID 
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Strings.Left(TrackNumber.Trim, 7) ' get LIS Sample ID 
                    ElseIf LISBarcode8Bit = "0" Then  ' StandardBarCode
                        TrackNumber = Mid(StrArray(I).Split("|")(2).Split("^")(1), 3, 8)
                        SampleID = Mid(StrArray(I).Split("|")(2).Split("^")(1), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)

                    ' Loading Test Code Dataset from Server 
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    ' OleDb binds the ? placeholders by position, so the AddWithValue calls must
                    ' stay in placeholder order; Nothing values are sent as empty strings.
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", If(MachineName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", If(AssayType, ""))
                    ' Clearing the table before Fill keeps rows from an earlier query out of this
                    ' patient's list.
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")

                    Dim PatientTestListTable As DataTable = ds.Tables("PatientTestList")
                    ' With no tests this query is skipped and the next record in the buffer is
                    ' handled.
                    If PatientTestListTable.Rows.Count < 1 Then Continue For
                    ' Patient details come from the first row only, and the name is cut to its
                    ' first space-separated word and at most 20 characters.
                    PatientName = Mid(PatientTestListTable.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                    PatientBirthdate = PatientTestListTable.Rows(0)("PatientBirthdate")
                    PatientSex = PatientTestListTable.Rows(0)("PatientSex")
                    TestCodeAll = ""
                    ' Each test adds "\^^^code", so codes A and B give "\^^^A\^^^B"; Mid drops the
                    ' first character to give "^^^A\^^^B", where "\" is the repeat delimiter
                    ' declared in the header frame.
                    For K As Integer = 0 To PatientTestListTable.Rows.Count - 1
                        TestCodeAll = TestCodeAll & "\^^^" & PatientTestListTable.Rows(K)("TEST_CODE")
                    Next
                    PatientTestListTable = Nothing


                    Dim bd As New StringBuilder
                    ' ENQ (character 5) opens the transmission.
                    bd.Append(Chr(5))
                    gFrameENQ = bd.ToString

                    Dim frameNo As Integer = 1
                    ' Four frames are built: header, patient, order and terminator. Each is STX,
                    ' the frame number, text ending in CR, ETX, two checksum characters, then CR
                    ' LF.
                    For J As Integer = 0 To 3
                        Dim bt As New StringBuilder
                        bt.Append(Chr(2))
                        bt.Append(frameNo)

                        If J = 0 Then
                            frameStr = "H|\^&||||||||||P|1" & ControlChars.Cr
                        ElseIf J = 1 Then
                            ' LISTrackNumber rather than TrackNumber is sent back, so the
                            ' two-character sample prefix of a standard barcode is kept.
                            frameStr = "P|1|" & LISTrackNumber & "|||" & PatientName & "||" & PatientBirthdate & "|" & PatientSex & "||||||||||||||||||" & ControlChars.Cr
                        ElseIf J = 2 Then
                            ' TestCaseResult and TestCaseValue stay empty in this method, so the
                            ' specimen field reads, for example, "0212345678^^".
                            frameStr = "O|1|" & LISTrackNumber & "^" & TestCaseResult & "^" & TestCaseValue & "||" & Mid(TestCodeAll, 2) & "|R||||||||||" & AssayType & "||||||||||Q" & ControlChars.Cr
                            If TestCodeAll = "" Then frameStr = "O|1|" & LISTrackNumber & "^" & TestCaseResult & "^" & TestCaseValue & "|||||||||||||||||||||||Y" & ControlChars.Cr
                        Else
                            frameStr = "L|1|N" & ControlChars.Cr
                        End If

                        bt.Append(frameStr)
                        bt.Append(Chr(3))

                        ' Only the first and last characters of the checksum helper's result are
                        ' appended.
                        Dim CheckSumString As String = CheckSumAnalyzerMachinSerialData(frameNo, frameStr, 0)
                        bt.Append(Strings.Left(CheckSumString, 1))
                        bt.Append(Strings.Right(CheckSumString, 1))
                        bt.Append(ControlChars.Cr)
                        bt.Append(ControlChars.Lf)

                        ' Frame numbers wrap from 7 to 0, so with four frames the numbering runs 1
                        ' to 4 and ends at 5.
                        frameNo = frameNo + 1
                        If frameNo = 8 Then frameNo = 0


                        ' The frames are only stored in shared fields; nothing is sent from this
                        ' method.
                        If J = 0 Then gFrameOrder0 = bt.ToString
                        If J = 1 Then gFrameOrder1 = bt.ToString
                        If J = 2 Then gFrameOrder2 = bt.ToString
                        If J = 3 Then gFrameOrder3 = bt.ToString

                    Next


                    ' After four frames frameNo is 5, so each query with tests stores EOT
                    ' (character 4), logs the tests as a comma list such as "A,B", and resets the
                    ' counter.
                    If frameNo = 5 Then
                        Dim be As New StringBuilder
                        be.Append(Chr(4))
                        gFrameEOT = be.ToString
                        UpdateText(TextBoxLISRespond, "Track: " & LISTrackNumber & ControlChars.CrLf & "Tests: " & Mid(Replace(TestCodeAll, "\^^^", ","), 2) & ControlChars.CrLf, True)
                        frameNo = 0
                    End If


                End If

                If frameType = "R" Then
                    Dim TestData As String = ""

                    ' Field 2 must have at least five components, the fifth being the test name,
                    ' and a track must be known. And evaluates both sides, so the split runs even
                    ' when no track is known.
                    If StrArray(I).Split("|")(2).Split("^").Length >= 5 And TrackNumber <> "" Then


                        TestName = StrArray(I).Split("|")(2).Split("^")(4)
                        ' A third field containing ".PNG" (case-sensitive) is an image reference;
                        ' anything else is a result value.
                        If StrArray(I).Split("|")(3).Contains(".PNG") = False Then
                            LISTestCode = TestName
                            TestData = StrArray(I).Split("|")(3)
                            LISMachineTestTime = getLISMachineTestTime(StrArray(I), 12)

                            ' The log shows TrackNumber when it has eight characters, otherwise
                            ' LISTrackNumber.
                            If TestData <> "" Then UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & TestData & ControlChars.CrLf, True)
                            Dim dr As DataRow()
                            ' Sample ID "02" maps the test name to sequence-2 codes and any other
                            ' sample ID to sequence 1. Quotes are doubled for the Select filter,
                            ' and IIf runs both Select calls before choosing.
                            dr = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"), ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                            ' Select returns an empty array when nothing matches, so the loop then
                            ' adds no rows.
                            If dr Is Nothing = False Then

                                For K As Integer = 0 To dr.GetUpperBound(0)
                                    TestCode = dr(K)("Test_Code")
                                    If TestCode <> "" And TestData <> "" Then
                                        ' A row is added only when ExistsDataTableSameRecord
                                        ' reports no record for this track and code; the row ends
                                        ' with the test time and status "B".
                                        If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, TestData, LISTestCode, "", LISMachineTestTime, "", "B")
                                            ' Once more than 900 rows are pending, they are
                                            ' written out early.
                                            If dtLISResult.Rows.Count > 900 Then SaveLISImportedData()
                                        End If
                                    End If
                                Next
                            End If
                            ' Saving after each result record, and again below, writes rows per
                            ' record rather than once per buffer.
                            SaveLISImportedData()
                        Else
                            If CheckBoxImportImage.Checked = True Then
                                ' "&R&" is the escape for the repeat delimiter "\" and is turned
                                ' back into a folder separator. A path outside the image folder
                                ' yields Nothing and is not saved.
                                Dim LISImagePath As String = GetLISImagePath(TextBoxImageFile.Text, StrArray(I).Split("|")(3).Replace("&R&", "\"))
                                ' The test name from component 4 is used as both the stored image
                                ' name and its description.
                                If LISImagePath IsNot Nothing Then Call SaveLISTestImage(TrackNumber, LISImagePath, TestName, "LIS_IMAGE")
                            End If
                        End If
                        SaveLISImportedData()
                    Else
                        ' A record naming no test (fewer than five components) keeps its ".PNG" image under the
                        ' image's file name, not an earlier record's test name; with no track it is not stored.
                        If CheckBoxImportImage.Checked = True AndAlso TrackNumber <> "" AndAlso StrArray(I).Split("|")(3).Contains(".PNG") Then
                            Dim LISImagePath As String = GetLISImagePath(TextBoxImageFile.Text, StrArray(I).Split("|")(3).Replace("&R&", "\"))
                            If LISImagePath IsNot Nothing Then Call SaveLISTestImage(TrackNumber, LISImagePath, Path.GetFileNameWithoutExtension(LISImagePath), "LIS_IMAGE")
                        End If
                    End If

                End If

            Next

            ' BufferData is cleared once the buffer has been parsed.
            BufferData = ""
            StrArray = Nothing
            frameType = Nothing

        Catch ex As Exception
            ' Any error, e.g. a record with too few fields, stops the rest of this message; the
            ' message is cleared so it is not read again with the next one.
            UpdateText(TextBoxLISData, "HandleData: " + ex.Message & ControlChars.CrLf, True)
            BufferData = ""
        End Try
    End Sub


#Region "ImageFunctions"
    ''' <summary>
    ''' Joins folder and file by plain concatenation and returns the full path only if it lies
    ''' inside the folder. Appending "_" makes GetDirectoryName return the folder itself when the
    ''' folder ends in a separator, so "C:\img\" gives base "C:\img\". Then "a\b.PNG" yields
    ''' "C:\img\a\b.PNG", while "..\b.PNG" yields "C:\b.PNG" and so Nothing.
    ''' </summary>
    Private Function GetLISImagePath(ImageFolder As String, ImageFile As String) As String
        Dim folderPrefix As String = If(ImageFolder, "")
        Dim baseDir As String = Path.GetDirectoryName(Path.GetFullPath(folderPrefix & "_"))
        Dim fullName As String = Path.GetFullPath(folderPrefix & If(ImageFile, ""))
        ' The trailing separator keeps a sibling path such as "C:\img2\x.PNG" from matching base
        ' "C:\img".
        If Not baseDir.EndsWith(Path.DirectorySeparatorChar) Then baseDir &= Path.DirectorySeparatorChar
        If fullName.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then Return fullName
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the file, converts it with ConvertBlackToWhite and stores the bytes from
    ''' ConvertImagetoBytes; the Using block disposes both bitmaps. The description fills both
    ''' ImageName and ImageDescription and is also the delete key, so saving the same track and
    ''' description again replaces the earlier row.
    ''' </summary>
    Private Sub SaveLISTestImage(TrackNumber As String, ImageName As String, ImageDescription As String, ReportName As String)
        Try
            Using SourceImage As New Bitmap(ImageName), LISImage As Bitmap = ConvertBlackToWhite(SourceImage)

            SqlText = "Delete from TrackImages Where TrackNumber=? and ImageName=?; " &
                      "INSERT INTO [TrackImages] ([TrackNumber],[ImageName],[EntryBy],[EntryOn], [ImageDescription],[TrackImage],[ReportName]) VALUES (" &
                      "?,?,?,getdate(),?,?,?)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText

            ' The parameters are positional: two for the delete, then six for the insert columns
            ' in order, with EntryOn filled by getdate().
            cmd.Parameters.AddWithValue("@DeleteTrackNumber", If(TrackNumber, ""))
            cmd.Parameters.AddWithValue("@DeleteImageName", If(ImageDescription, ""))
            cmd.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
            cmd.Parameters.AddWithValue("@ImageName", If(ImageDescription, ""))
            cmd.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
            cmd.Parameters.AddWithValue("@ImageDescription", If(ImageDescription, ""))
            cmd.Parameters.Add("@p", OleDbType.LongVarBinary).Value = ConvertImagetoBytes(LISImage)
            cmd.Parameters.AddWithValue("@ReportName", If(ReportName, ""))
            da.SelectCommand = cmd

            If ds.Tables("InsertImage") IsNot Nothing Then ds.Tables("InsertImage").Clear()
            ' The batch is run through the adapter's Fill into the cleared InsertImage table. Any
            ' failure, including a missing or unreadable file, ends up in the message box below.
            da.Fill(ds, "InsertImage")
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Stores text instead of a picture, with ImageData written as UTF-16 bytes into TrackImage.
    ''' ImageName fills the ImageName column, while the delete is keyed on the track and
    ''' ImageDescription.
    ''' </summary>
    Private Sub SaveLISTestImage(TrackNumber As String, ImageName As String, ImageDescription As String, ReportName As String, ImageData As String)
        Try
            SqlText = "Delete from TrackImages Where TrackNumber=? and ImageName=?; " &
                     "INSERT INTO [TrackImages] ([TrackNumber],[ImageName],[EntryBy],[EntryOn], [ImageDescription],[TrackImage],[ReportName]) VALUES (" &
                     "?,?,?,getdate(),?,?,?)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText

            cmd.Parameters.AddWithValue("@DeleteTrackNumber", If(TrackNumber, ""))
            cmd.Parameters.AddWithValue("@DeleteImageName", If(ImageDescription, ""))
            cmd.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
            cmd.Parameters.AddWithValue("@ImageName", If(ImageName, ""))
            cmd.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
            cmd.Parameters.AddWithValue("@ImageDescription", If(ImageDescription, ""))
            cmd.Parameters.Add("@p", OleDbType.LongVarBinary).Value = System.Text.Encoding.Unicode.GetBytes(ImageData)
            cmd.Parameters.AddWithValue("@ReportName", If(ReportName, ""))
            da.SelectCommand = cmd
            If ds.Tables("InsertImage") IsNot Nothing Then ds.Tables("InsertImage").Clear()
            da.Fill(ds, "InsertImage")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

End Class
