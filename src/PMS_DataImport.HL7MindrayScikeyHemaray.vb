' Parses HL7 messages from three laboratory analyzer interfaces: Mindray, SCIKEY and Hemaray. Each
' handler splits one buffered message into carriage-return-separated segments and walks them in
' order. An identification segment (OBR, PID or QRD) sets the form-level TrackNumber,
' LISTrackNumber and SampleID, and later OBX result segments in the same buffer rely on them, so
' segment order matters. OBX values are mapped to local test codes through the LISTestCodeList
' table, collected in dtLISResult and written by SaveLISImportedData in batches. For a QRD query,
' the Mindray and SCIKEY handlers look up the sample's ordered tests with a stored procedure. They
' leave two framed reply messages in the fields gFrameENQ and gFrameOrder0.
#Region " Imports "

Imports System.Text
Imports System.IO.Ports   'com port
Imports System.Net      'Network.TcpClient and TcpListener
Imports System.Threading    'Thread.Sleep(miliseconds) - macro tam dung phan mem
Imports System.Net.Sockets
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.OleDb
Imports HL7Messaging
Imports System.Runtime.InteropServices

#End Region

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form


#Region " Mindray LIS "
    'HL7 handling Minray LIS

    Private Sub HandleHL7Data_MINDRAY(ByVal QBuffer As String)

        ' Splits on carriage returns, so each element is one segment. Each segment is tested below
        ' by the tag it contains, and the order of segments in the buffer decides which
        ' identifiers are current when an OBX segment is reached.
        Dim Lines() As String = QBuffer.Split(vbCr)
        '        LIS Sample
        '        22#24# MSH|^~\&|SSPC|Mindray|||201402270916||ORM^O01|48|P|2.3.1||||||UNICODE||
        'SPM|1| 140222014|| B10222014 ^ 6| BLDCF|Serum||||Fasting||P||20140222111322|
        'OBR- 1| 1000220007|Serum^6|Serum RF test|||20140222120131|||||||||||Serum||||||||||SC||||| 6^ BLD_CF^ 0^ 0^ 0^^50^^^0.25
        'BU^ 6| BLD_CF^ 0^ 0^ 0^^200^^^0.18 BU/AC^ 6| BLD_CF^ 0^ 0^ 0^^50^^^0.15 BU/BC^ 6| BLD_CF^ 0^ 0^ 0^^200^^^0.1|||||N
        'SPM|2| 240298048|| B10222014 ^ 7| BLDCF|Serum||||Fasting||P||20140222111322|
        'OBR- 2| 1000220008||Serum RF test|||20140222120131|||||||||||Serum||||||||||SC||||| 5^ BLD_CF^ 0^ 0^ 0^^50^^^0.2
        'BU^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2 BU/AC^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2 BU/BC^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2|||||N



        dtLISResult.Rows.Clear()

        ' Any exception raised in the loop jumps straight to the Catch, so one malformed segment
        ' ends the processing of every segment after it.
        Try
            ' UBound gives the last index. A message that ends in a carriage return therefore also
            ' visits a trailing empty element, which matches no tag and is passed over.
            For i As Integer = 0 To UBound(Lines)

                ' InStr finds the tag anywhere in the segment text, not only at its start. This
                ' branch only sets the identifiers that later OBX segments use.
                If InStr(Lines(i), "OBR|") > 0 Then
                    ' Index 3 of the split is OBR-3, because index 0 holds the tag. Its first
                    ' eight characters become TrackNumber and the rest becomes SampleID, and these
                    ' values stand whenever LISBarcode8Bit is neither "1" nor "0".
                    TrackNumber = Mid(Lines(i).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(i).Split("|")(3), 9)
                    ' In mode "1" the last of the eight characters becomes a one-character
                    ' SampleID. TrackNumber is rebuilt from the first digit of the current
                    ' two-digit year plus the first seven characters. Example: barcode "12345678"
                    ' in a year whose "yy" starts with "2" gives SampleID "8" and TrackNumber
                    ' "21234567", while LISTrackNumber stays "12345678".
                    If LISBarcode8Bit = "1" Then

                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' In mode "0" the barcode starts with a two-character sample prefix.
                        ' "0312345678" gives SampleID "03", TrackNumber "12345678" and
                        ' LISTrackNumber "0312345678". Mid returns fewer characters, without
                        ' error, when the field is shorter.
                        TrackNumber = Mid(Lines(i).Split("|")(3), 3, 8)
                        SampleID = Mid(Lines(i).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If


                ' A QRD segment asks for the orders of one sample. The barcode is read from QRD-8
                ' (index 8) and split by the same three LISBarcode8Bit rules as in the OBR branch.
                If InStr(Lines(i), "QRD|") > 0 Then
                    Dim MsgList As String = ""
                    Dim respond As String = ""
                    TrackNumber = Mid(Lines(i).Split("|")(8), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(i).Split("|")(8), 9)
                    If LISBarcode8Bit = "1" Then

                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(i).Split("|")(8), 3, 8)
                        SampleID = Mid(Lines(i).Split("|")(8), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    ' AssayType follows the two-character prefix of mode "0". In mode "1" SampleID
                    ' is a single character, so it never equals "03" or "04" and the assay is
                    ' always "serum".
                    If SampleID = "03" Then

                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"

                    Else
                        AssayType = "serum"
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    ' OleDb binds "?" placeholders by position and ignores the parameter names.
                    ' The five AddWithValue calls below must therefore stay in the same order as
                    ' the placeholders.
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    ' Appending an empty string turns a Nothing value into "", so the procedure
                    ' receives text rather than a null for these fields.
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber & "")
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName & "")
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID & "")
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType & "")
                    ' Fill adds rows to an existing table instead of replacing them, so the
                    ' previous query's rows are cleared first. On the first call the table does
                    ' not exist yet, and Fill creates it.
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")

                        ' When the procedure returns no rows, nothing is built, and gFrameENQ and
                        ' gFrameOrder0 keep whatever they held from an earlier query.
                        If .Rows.Count > 0 Then
                            ' The first row supplies the patient data for the whole reply. Only
                            ' the first space-separated word of the name is kept, cut to 20
                            ' characters, so "JOHN DOE" is sent as "JOHN".
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")
                            MsgList = ""

                            ' Each returned test becomes one DSP segment numbered after the 28
                            ' fixed ones. The first row is DSP|29 and the second is DSP|30; a row
                            ' with code 5 and name "TSH" gives "DSP|29||5^TSH^^|||".
                            For j As Integer = 0 To .Rows.Count - 1
                                MsgList = MsgList & "DSP|" & 29 + j & "||" & .Rows(j)("TEST_CODE") & "^" & .Rows(j)("TEST_NAME") & "^^|||" & vbCr

                            Next

                            ' The first reply is a QCK^Q02 query acknowledgement. It is wrapped
                            ' between the 0x0B start byte and the 0x1C, 0x0D end bytes, the block
                            ' framing used to carry HL7 over a byte stream.
                            Dim s As New StringBuilder
                            s.Append(Chr(&HB))
                            'LIS EndMark
                            respond = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            respond = respond & "MSA|AA|1|Message accepted|||0|" & vbCr
                            respond = respond & "ERR|0|" & vbCr
                            respond = respond & "QAK|SR|OK|" & vbCr

                            s.Append(respond)
                            s.Append(Chr(&H1C))
                            s.Append(Chr(&HD))

                            ' The framed text is stored, not sent. gFrameENQ and gFrameOrder0 hold
                            ' the two replies after this method returns.
                            gFrameENQ = s.ToString()


                            ' The second reply is a DSR^Q03 display response. It echoes the query
                            ' with LISTrackNumber in QRD-8, lists the sample as DSP segments 1 to
                            ' 28, then adds the test segments and a closing DSC, framed the same
                            ' way.
                            Dim s1 As New StringBuilder
                            s1.Append(Chr(&HB))


                            'LIS EndMark
                            respond = "MSH|^~\&|||||20170718110131||DSR^Q03|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            respond = respond & "MSA|AA|1|Message accepted|||0|" & vbCr
                            respond = respond & "ERR|0|" & vbCr
                            respond = respond & "QAK|SR|OK|" & vbCr
                            respond = respond & "QRD|20170718110131|R|D|1|||RD|" & LISTrackNumber & "|OTH|||T|" & vbCr
                            respond = respond & "QRF|Product|20170718110131|20170718110131|||RCT|COR|ALL||" & vbCr

                            ' The DSP positions are fixed: 1, 21 and 22 carry LISTrackNumber; 3 to
                            ' 5 carry the patient name, birthdate and sex; 26 carries AssayType.
                            ' The rest are constants or blanks, and MsgList must start at position
                            ' 29 to follow them.
                            respond = respond & "DSP|1||" & LISTrackNumber & "|||" & vbCr & "DSP|2||27|||" & vbCr & "DSP|3||" & PatientName & "|||" & vbCr & _
                            "DSP|4||" & PatientBirthdate & "|||" & vbCr & _
                            "DSP|5||" & PatientSex & "|||" & vbCr & _
                            "DSP|6||O|||" & vbCr & _
                            "DSP|7|||||" & vbCr & _
                            "DSP|8|||||" & vbCr & _
                            "DSP|9|||||" & vbCr & _
                            "DSP|10|||||" & vbCr & _
                            "DSP|11|||||" & vbCr & _
                            "DSP|12|||||" & vbCr & _
                            "DSP|13|||||" & vbCr & _
                            "DSP|14|||||" & vbCr & _
                            "DSP|15||outpatient|||" & vbCr & _
                            "DSP|16|||||" & vbCr & _
                            "DSP|17||own|||" & vbCr & _
                            "DSP|18|||||" & vbCr & _
                            "DSP|19|||||" & vbCr & _
                            "DSP|20|||||" & vbCr & _
                            "DSP|21||" & LISTrackNumber & "|||" & vbCr & _
                            "DSP|22||" & LISTrackNumber & "|||" & vbCr & _
                            "DSP|23||20170718120500|||" & vbCr & _
                            "DSP|24||N|||" & vbCr & _
                            "DSP|25|||||" & vbCr & _
                            "DSP|26||" & AssayType & "|||" & vbCr & _
                            "DSP|27|||||" & vbCr & _
                            "DSP|28|||||" & vbCr
                            respond = respond & MsgList
                            respond = respond & "DSC||" & vbCr

                            s1.Append(respond)
                            s1.Append(Chr(&H1C))
                            s1.Append(Chr(&HD))


                            gFrameOrder0 = s1.ToString()

                            ' Shows the track number with the raw DSP test lines, so the operator
                            ' can see which tests were offered for the sample.
                            UpdateText(TextBoxLISRespond, LISTrackNumber & " :" & MsgList & vbCrLf, True)
                        End If

                    End With


                End If

                '                DSP|27|||||<CR>
                'DSP|28|||||<CR>
                'DSP|29||1^Prolactin^^|||<CR>
                'DSP|30||3^Testosterone^^|||<CR>
                'DSC||<CR>
                ' chr(&H1C)<CR>

                If InStr(Lines(i), "OBX|") > 0 Then


                    ' Splitting on "|" puts the segment tag at index 0, so OBX-n is at index n.
                    OBX = Lines(i).Split("|")
                    ' With fewer than six elements, OBX-5 (index 5) is absent. The segment is
                    ' skipped instead of throwing, because a throw would end the whole message in
                    ' the Catch.
                    If OBX.Length < 6 Then Continue For

                    ' Mindray sends the test name in OBX-4 (index 4) and the value in OBX-5. The
                    ' name is also kept as LISTestCode, stored alongside the local code.
                    TestName = OBX(4)
                    LISTestCode = TestName
                    result = OBX(5)

                    If result <> "" Then

                        ' The result is shown and stored as the text sent, like the other
                        ' handlers. IIf shows TrackNumber when it has 8 characters and
                        ' LISTrackNumber otherwise.
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)

                    End If

                    ' DataTable.Select returns an empty array, not Nothing, when no row matches.
                    ' For an unknown test name GetUpperBound(0) is then -1 and the loop adds
                    ' nothing. One name can match several local codes, and each gets its own row.
                    Dim DR() As DataRow
                    'Chu y case nay sua
                    If SampleID = "02" Then
                        ' SampleID "02" selects the mappings marked TEST_NAME_SEQUENCE 2, so the
                        ' same analyzer name can map to different local codes for that sample
                        ' type. Every other SampleID, including an empty one, uses sequence 1.
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2")

                    Else
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1")

                    End If

                    If DR IsNot Nothing Then
                        For j As Integer = 0 To DR.GetUpperBound(0)
                            TestCode = DR(j)("Test_Code")
                            ' A row needs both a mapped local code and a value from the analyzer.
                            ' A blank result is shown nowhere and stored nowhere.
                            If TestCode <> "" And result <> "" Then
                                ' ExistsDataTableSameRecord is asked about the TrackNumber and
                                ' TestCode pair before adding, so a pair it reports as present is
                                ' not added again.
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    ' The ten values follow dtLISResult's column order:
                                    ' LISTrackNumber, TrackNumber, local code, analyzer test name,
                                    ' value, LISTestCode, an empty field, LISMachineTestTime as it
                                    ' currently stands, and two more empty fields.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")
                                    ' Rows are flushed in batches. Once the table passes 900 rows
                                    ' it is saved and emptied, so a very large message is written
                                    ' by several calls of SaveLISImportedData.
                                    If (dtLISResult.Rows.Count > 900) Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If
                            End If

                        Next
                        DR = Nothing


                    End If

                    BufferData = ""

                End If
            Next
            ' After the last segment, any rows still held are saved. A message with no usable OBX
            ' segment saves nothing.
            BufferData = ""
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            ' Errors are logged and the message is cleared, so it is not read again with the next one.
            ' An OBR or QRD segment with too few fields throws, which skips the remaining segments and
            ' the final save. Rows collected since the last batch are then not saved by this call.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try


    End Sub
#End Region

#Region " SCIKY LIS "
    'HL7 handling SCIKEY LIS

    ''' <summary>
    ''' Works like the Mindray handler, except the barcode comes from PID-3 and the test name from
    ''' OBX-3.
    ''' </summary>
    Private Sub HandleHL7Data_SCIKEY(ByVal QBuffer As String)

        '        22#24# MSH|^~\&|SSPC|Mindray|||201402270916||ORM^O01|48|P|2.3.1||||||UNICODE||
        '        SPM|1| 140222014|| B10222014 ^ 6| BLDCF|Serum||||Fasting||P||20140222111322|
        'OBR- 1| 1000220007|Serum^6|Serum RF test|||20140222120131|||||||||||Serum||||||||||SC||||| 6^ BLD_CF^ 0^ 0^ 0^^50^^^0.25
        'BU^ 6| BLD_CF^ 0^ 0^ 0^^200^^^0.18 BU/AC^ 6| BLD_CF^ 0^ 0^ 0^^50^^^0.15 BU/BC^ 6| BLD_CF^ 0^ 0^ 0^^200^^^0.1|||||N
        'SPM|2| 240298048|| B10222014 ^ 7| BLDCF|Serum||||Fasting||P||20140222111322|
        'OBR- 2| 1000220008||Serum RF test|||20140222120131|||||||||||Serum||||||||||SC||||| 5^ BLD_CF^ 0^ 0^ 0^^50^^^0.2
        'BU^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2 BU/AC^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2 BU/BC^ 5| BLD_CF^ 0^ 0^ 0^^50^^^0.2|||||N

        '^ South  PID|1 | 1000170001 | | 5320^ | | 1 | F| M1 | |||||||||||||||||||||||||||||||||||20170306||||||||||20170306103732      1101140760037                          777  OBR|1|5301705246|5301705246|G200^G200^LIS|R ||||||||||||||||||||||||||||||||
        'OBX|1|NM|G210^G210^LIS||4.38|G200|1|Q|||O ||||||1|0
        'OBX|2|NM|G230^G230LIS||2.56|G200|1|Q|||O|||||1|0
        'OBX|3|NM|G311^G311^LIS||2.48|G200|1|Q|||O|||||1|0
        'OBX|4|NM|G430^G430^LIS||2.68|G200|1|Q|||O|||||1|0
        'OBX|5|NM|G431^G431^LIS||4.34|G200|1|Q|||O|||||1|0


        Dim Lines() As String = QBuffer.Split(vbCr)

        ' Rows left over from a previous message, including any not saved after an error, are
        ' discarded before parsing starts.
        dtLISResult.Rows.Clear()

        Try
            For i As Integer = 0 To UBound(Lines)

                ' Unlike the Mindray handler, the barcode for results is read from PID-3 (index
                ' 3). It is split into TrackNumber, SampleID and LISTrackNumber by the same
                ' LISBarcode8Bit rules.
                If InStr(Lines(i), "PID|") > 0 Then

                    TrackNumber = Mid(Lines(i).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(i).Split("|")(3), 9)
                    If LISBarcode8Bit = "1" Then

                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(i).Split("|")(3), 3, 8)
                        SampleID = Mid(Lines(i).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If


                ' The QRD handling, stored procedure call and both framed replies repeat the
                ' Mindray handler line for line, so a change to the reply format has to be made in
                ' both handlers.
                If InStr(Lines(i), "QRD|") > 0 Then
                    Dim MsgList As String = ""
                    Dim respond As String = ""
                    TrackNumber = Mid(Lines(i).Split("|")(8), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(i).Split("|")(8), 9)
                    If LISBarcode8Bit = "1" Then

                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(i).Split("|")(8), 3, 8)
                        SampleID = Mid(Lines(i).Split("|")(8), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                    If SampleID = "03" Then

                        AssayType = "urine"
                    ElseIf SampleID = "04" Then
                        AssayType = "CSF"

                    Else
                        AssayType = "serum"
                    End If
                    UpdateText(TextBoxTrackForTestOrder, TrackNumber, False)
                    SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber=?, @MachineName=?, @ExcludeExistingDBTest=?, @SampleID=?, @AssayType=?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("@TrackNumber", TrackNumber & "")
                    da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName & "")
                    da.SelectCommand.Parameters.AddWithValue("@ExcludeExistingDBTest", CStr(CheckTestInDBResult))
                    da.SelectCommand.Parameters.AddWithValue("@SampleID", SampleID & "")
                    da.SelectCommand.Parameters.AddWithValue("@AssayType", AssayType & "")
                    If ds.Tables("PatientTestList") IsNot Nothing Then ds.Tables("PatientTestList").Clear()
                    da.Fill(ds, "PatientTestList")
                    With ds.Tables("PatientTestList")

                        If .Rows.Count > 0 Then
                            PatientName = Mid(.Rows(0)("PatientName").Split(" ")(0), 1, 20)
                            PatientBirthdate = .Rows(0)("PatientBirthdate")
                            PatientSex = .Rows(0)("PatientSex")
                            MsgList = ""

                            For j As Integer = 0 To .Rows.Count - 1
                                ' As in the Mindray handler, test segments are numbered from 29 so
                                ' that they follow the 28 fixed DSP positions.
                                MsgList = MsgList & "DSP|" & 29 + j & "||" & .Rows(j)("TEST_CODE") & "^" & .Rows(j)("TEST_NAME") & "^^|||" & vbCr

                            Next

                            Dim s As New StringBuilder
                            s.Append(Chr(&HB))
                            'LIS EndMark
                            respond = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            respond = respond & "MSA|AA|1|Message accepted|||0|" & vbCr
                            respond = respond & "ERR|0|" & vbCr
                            respond = respond & "QAK|SR|OK|" & vbCr

                            s.Append(respond)
                            s.Append(Chr(&H1C))
                            s.Append(Chr(&HD))

                            gFrameENQ = s.ToString()


                            Dim s1 As New StringBuilder
                            s1.Append(Chr(&HB))


                            'LIS EndMark
                            respond = "MSH|^~\&|||||20170718110131||DSR^Q03|1|P|2.3.1|||P|||ASCII|||" & vbCr
                            respond = respond & "MSA|AA|1|Message accepted|||0|" & vbCr
                            respond = respond & "ERR|0|" & vbCr
                            respond = respond & "QAK|SR|OK|" & vbCr
                            respond = respond & "QRD|20170718110131|R|D|1|||RD|" & LISTrackNumber & "|OTH|||T|" & vbCr
                            respond = respond & "QRF|Product|20170718110131|20170718110131|||RCT|COR|ALL||" & vbCr

                            respond = respond & "DSP|1||" & LISTrackNumber & "|||" & vbCr & "DSP|2||27|||" & vbCr & "DSP|3||" & PatientName & "|||" & vbCr & _
                            "DSP|4||" & PatientBirthdate & "|||" & vbCr & _
                            "DSP|5||" & PatientSex & "|||" & vbCr & _
                            "DSP|6||O|||" & vbCr & _
                            "DSP|7|||||" & vbCr & _
                            "DSP|8|||||" & vbCr & _
                            "DSP|9|||||" & vbCr & _
                            "DSP|10|||||" & vbCr & _
                            "DSP|11|||||" & vbCr & _
                            "DSP|12|||||" & vbCr & _
                            "DSP|13|||||" & vbCr & _
                            "DSP|14|||||" & vbCr & _
                            "DSP|15||outpatient|||" & vbCr & _
                            "DSP|16|||||" & vbCr & _
                            "DSP|17||own|||" & vbCr & _
                            "DSP|18|||||" & vbCr & _
                            "DSP|19|||||" & vbCr & _
                            "DSP|20|||||" & vbCr & _
                            "DSP|21||" & LISTrackNumber & "|||" & vbCr & _
                            "DSP|22||" & LISTrackNumber & "|||" & vbCr & _
                            "DSP|23||20170718120500|||" & vbCr & _
                            "DSP|24||N|||" & vbCr & _
                            "DSP|25|||||" & vbCr & _
                            "DSP|26||" & AssayType & "|||" & vbCr & _
                            "DSP|27|||||" & vbCr & _
                            "DSP|28|||||" & vbCr
                            respond = respond & MsgList
                            respond = respond & "DSC||" & vbCr

                            s1.Append(respond)
                            s1.Append(Chr(&H1C))
                            s1.Append(Chr(&HD))


                            ' Overwrites any order reply left by an earlier query, but only when
                            ' the procedure returned at least one test.
                            gFrameOrder0 = s1.ToString()

                            UpdateText(TextBoxLISRespond, LISTrackNumber & " :" & MsgList & vbCrLf, True)
                        End If

                    End With

                End If

                '                DSP|27|||||<CR>
                'DSP|28|||||<CR>
                'DSP|29||1^Prolactin^^|||<CR>
                'DSP|30||3^Testosterone^^|||<CR>
                'DSC||<CR>
                ' chr(&H1C)<CR>

                If InStr(Lines(i), "OBX|") > 0 Then


                    OBX = Lines(i).Split("|")
                    If OBX.Length < 6 Then Continue For

                    ' SCIKEY sends the test identifier in OBX-3 (index 3). The whole field,
                    ' components included (for example "G210^G210^LIS"), is the text matched
                    ' against Test_Name, so a mapping must hold that full text to be found.
                    TestName = OBX(3)
                    LISTestCode = TestName
                    result = OBX(5)

                    If result <> "" Then

                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)

                    End If

                    Dim DR() As DataRow
                    'Chu y case nay sua
                    If SampleID = "02" Then
                        ' SampleID "02" again selects sequence 2 mappings and every other value
                        ' selects sequence 1. Matching is on the exact OBX-3 text.
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2")

                    Else
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1")

                    End If

                    If DR IsNot Nothing Then
                        For j As Integer = 0 To DR.GetUpperBound(0)
                            TestCode = DR(j)("Test_Code")
                            If TestCode <> "" And result <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")
                                    ' Same 900-row batching as the Mindray handler, keeping the
                                    ' in-memory table bounded for long messages.
                                    If (dtLISResult.Rows.Count > 900) Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If
                            End If

                        Next
                        DR = Nothing


                    End If


                    BufferData = ""

                End If

            Next
            BufferData = ""
            ' Final save of the rows collected since the last batch.
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            ' After an error, rows added but not yet saved stay in dtLISResult only until the next
            ' call clears the table at its start.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try


    End Sub


#End Region

#Region " Hemaary LIS "
    'HL7 handling Hemaray LIS

    Private Sub HandleHL7Data_Hemaray(ByVal QBuffer As String)

        'Sample

        'MSH|^~\&|LAB(|CHINA1^2.16.840.1.113883.3.3^ISO|1.0|20160323172221||ORU^R01^ORU_R01|20160323172221|P|2.3|||USA
        'PID|||123456789|S
        'OBR|1|117|2.5|blood|3.5|20160323172221|20160323172221||||||||||||||||||||||||||||||||||||||||20160323172221
        '^^^^^R||54||20-60|N
        'OBX|2|NM|Glu |Glucose|2.1|mmol/L|60-90||||R||1

        'OBX|3|Nm|Glu2|Glucose|2.1||60-90||||
        'OBX|4|NM|ALb|Albumin|2|mmol/L|60-90||||R||1
        'OBX|5|NM|PRE|Alpha-Pre-Albumin|2.2|mmol/L|60-90||||R||1
        'OBX|2|NM|Glu |IgA|2.1|mmol/L|60-90||||R||1
        'OBX|3|Nm|Glu2|IgG|2.1||60-90||||
        'OBX|4|NM|ALb|IgM|2|mmol/L|60-90||||R||1
        'OBX|5|NM|PRE|Alpha-Pre-Albumin|2.2|mmol/L|60-90||||R||1


        Dim Lines() As String = QBuffer.Split(vbCr)

        ' Hemaray messages are handled as results only: there is no QRD branch, so no reply frames
        ' are prepared.
        dtLISResult.Rows.Clear()

        Try
            For i As Integer = 0 To UBound(Lines)

                ' If an OBX segment comes before any OBR segment in the buffer, it uses
                ' TrackNumber and SampleID as left by an earlier message, because they are not
                ' reset at the start of this method.
                If InStr(Lines(i), "OBR|") > 0 Then

                    ' The barcode is OBR-3 (index 3), as in the Mindray handler, and is split by
                    ' the same three LISBarcode8Bit rules.
                    TrackNumber = Mid(Lines(i).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Lines(i).Split("|")(3), 9)
                    If LISBarcode8Bit = "1" Then

                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim(), 1)
                        TrackNumber = Mid(DateTime.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Lines(i).Split("|")(3), 3, 8)
                        SampleID = Mid(Lines(i).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If


                '                DSP|27|||||<CR>
                'DSP|28|||||<CR>
                'DSP|29||1^Prolactin^^|||<CR>
                'DSP|30||3^Testosterone^^|||<CR>
                'DSC||<CR>
                ' chr(&H1C)<CR>

                If InStr(Lines(i), "OBX|") > 0 Then


                    OBX = Lines(i).Split("|")
                    If OBX.Length < 6 Then Continue For

                    ' As with Mindray, the test name is OBX-4 (index 4) and the value is OBX-5.
                    ' The name text, including any spaces it carries, must equal Test_Name for a
                    ' mapping to be found.
                    TestName = OBX(4)
                    LISTestCode = TestName
                    result = OBX(5)

                    If result <> "" Then

                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)

                    End If

                    Dim DR() As DataRow
                    'Chu y case nay sua
                    If SampleID = "02" Then
                        ' SampleID "02" chooses sequence 2 mappings, and all other values choose
                        ' sequence 1.
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' And TEST_NAME_SEQUENCE=2")

                    Else
                        DR = ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName & "' AND TEST_NAME_SEQUENCE=1")

                    End If

                    If DR IsNot Nothing Then
                        For j As Integer = 0 To DR.GetUpperBound(0)
                            TestCode = DR(j)("Test_Code")
                            If TestCode <> "" And result <> "" Then
                                If ExistsDataTableSameRecord(TrackNumber, TestCode) = False Then
                                    ' Rows are added with the same ten-column layout as the other
                                    ' handlers and flushed once the table passes 900 rows.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")
                                    If (dtLISResult.Rows.Count > 900) Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If
                            End If

                        Next
                        DR = Nothing


                    End If

                    BufferData = ""

                End If
            Next
            ' Unlike the other two handlers, BufferData is not emptied after the loop. It is
            ' emptied only inside the OBX branch and in the Catch.
            If dtLISResult.Rows.Count > 0 Then SaveLISImportedData()
        Catch ex As Exception
            ' The error text is shown and the loop stops. Rows already saved in a batch stay
            ' saved, and rows collected after the last batch are dropped by the next call's Clear.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try


    End Sub
#End Region

End Class
