' Four HL7 handlers turn one instrument buffer into result rows. Each splits the buffer on
' carriage returns, reads the barcode from each OBR segment, and takes the test name and value
' from each OBX segment after it. It maps the name to test codes through the LISTestCodeList
' table, adds new rows to dtLISResult and saves them through SaveLISImportedData. TrackNumber,
' LISTrackNumber and SampleID are shared fields that an OBR sets and the next OBX lines read, so
' each OBX belongs to the last OBR before it. The handlers differ in where the test name comes
' from, which OBX value types they accept and the flag in the last column. ButtonImportException
' writes grid rows to DataImportData in one transaction and then runs a stored procedure.
Imports System.IO.Ports
Imports System.Data.OleDb
Imports CheckBox = System.Windows.Forms.CheckBox
Imports System.Drawing.Color

Imports Microsoft.SqlServer.Server
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Imports ComboBox = System.Windows.Forms.ComboBox
Imports Microsoft.VisualBasic


Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the test name from the second caret component of OBX.3 and handles only OBX lines
    ''' whose value type is NM; its rows carry "P" in the last column.
    ''' </summary>
    Private Sub HandleHL7Data_Erba_CBC(QBuffer As String)


        ' Here BufferData is cleared once at the start, whereas the other handlers clear it after
        ' each OBX and on error.
        BufferData = ""
        ' One HL7 segment per element; a trailing carriage return yields an empty last element,
        ' which neither test below matches.
        Dim Curr1() As String = QBuffer.Split(vbCr)
        ' Rows are collected per buffer, so the duplicate check in ExistsDataTableSameRecord only
        ' sees rows from this call.
        dtLISResult.Rows.Clear()

        Try
            For Data As Integer = 0 To UBound(Curr1)
                If InStr(Curr1(Data), "OBR|") > 0 Then
                    '01|						    ? OBR|

                    '02|	1	        Set ID	    ? OBR.1
                    TrackNumber = Mid(Curr1(Data).Split("|")(3), 1, 8)
                    ' By default the first 8 characters of OBR field 3 are the track number and
                    ' the rest is the sample ID. For "1234567801": TrackNumber "12345678",
                    ' SampleID "01", LISTrackNumber "12345678".
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Curr1(Data).Split("|")(3), 9)

                    ' In 8-character mode the last barcode character becomes the sample ID and the
                    ' track is rebuilt as the first digit of the current two-digit year plus the
                    ' first 7 characters. "12345678" gives SampleID "8" and TrackNumber = year
                    ' digit & "1234567"; LISTrackNumber keeps "12345678".
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        ' In this mode the first 2 characters are the sample ID and the next 8 are
                        ' the track. "1234567801" gives SampleID "12", TrackNumber "34567801" and
                        ' LISTrackNumber "1234567801".
                        TrackNumber = Mid(Curr1(Data).Split("|")(3), 3, 8)
                        SampleID = Mid(Curr1(Data).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If

                If InStr(Curr1(Data), "OBX|") > 0 Then
                    'OBX||NM|ALC^ALC^Hellena||80.74 %|55−70|H|||F||EZY_DEMO|20151027133308||ADM|LIQUID
                    '01|						    ? OBX|
                    OBX = Curr1(Data).Split("|")

                    ' Fewer than 6 fields would make OBX(5) out of range.
                    If OBX.Length > 5 Then
                        If OBX(2) = "NM" Then
                            '03|	4	        Observation Identifier	                                                    ? 05|						? OBX.5
                            TestName = OBX(3).Split("^")(1)
                            ' The instrument's test name also fills the LIS test code column.
                            LISTestCode = TestName
                            '04|	5	        Observation Value	                                                        ? 06|						? OBX.6
                            result = OBX(5)

                            If result <> "" Then
                                ' The log shows the 8-character TrackNumber and falls back to
                                ' LISTrackNumber when the track has another length.
                                UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                            End If
                            Dim tableRows() As DataRow
                            ' SampleID "02" selects the second-sequence mapping for the name and
                            ' any other value selects sequence 1. Quotes are doubled so the name
                            ' stays a literal in the filter. IIf evaluates both Select calls
                            ' before choosing one.
                            tableRows = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"),
                                            ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                            ' Select returns an empty array when nothing matches; GetUpperBound(0)
                            ' is then -1, so the loop runs zero times and the test is skipped.
                            If Not tableRows Is Nothing Then
                                ' One instrument test name can map to several test codes, and each
                                ' gets its own row.
                                For Datarw = 0 To tableRows.GetUpperBound(0)
                                    TestCode = tableRows(Datarw)("Test_Code")

                                    ' Empty results produce no row.
                                    If TestCode <> "" And result <> "" Then

                                        ' A track and code pair already collected is not added
                                        ' again, so a repeated OBX keeps its first value.
                                        If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                            dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "P")

                                            ' After more than 900 rows the batch is saved and the
                                            ' table cleared. Later duplicates of saved rows are
                                            ' then no longer detected.
                                            If dtLISResult.Rows.Count > 900 Then
                                                SaveLISImportedData()
                                                dtLISResult.Rows.Clear()
                                            End If
                                        End If
                                    End If

                                Next
                                tableRows = Nothing
                            End If
                        End If
                    End If
                End If
            Next
            ' Saves the rows left over from the last partial batch.
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If


            Curr1 = Nothing

        Catch ex As Exception
            ' An exception, for example an OBX.3 without "^", ends the whole buffer; rows added
            ' since the last save are not saved here.
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Erba handler, but it leaves the last column empty.
    ''' </summary>
    Private Sub HandleHL7Data_Diarad(QBuffer As String)
        'OBR|1|12345678201002001010||GLUCOSE||20100105121000
        'OBX|1|NM|GLUR^GLUCOSE^HTBTUERIEN||125||
        'OBR|2|12345678200901056767||HBA1C||20090105184502
        'OBX|1|NM|HBAR^Hb1C^HTBTUERIEN||8.5||
        Dim Curr1() As String = QBuffer.Split(vbCr)
        ' dtLISResult is cleared here, but BufferData is cleared only after each NM OBX and on
        ' error.
        dtLISResult.Rows.Clear()
        Try
            For Data As Integer = 0 To UBound(Curr1)
                If InStr(Curr1(Data), "OBR|") > 0 Then
                    '01|						    ? OBR|

                    '02|	1	        Set ID	    ? OBR.1
                    TrackNumber = Mid(Curr1(Data).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Curr1(Data).Split("|")(3), 9)

                    ' This barcode handling is the same as in the Erba handler.
                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Curr1(Data).Split("|")(3), 3, 8)
                        SampleID = Mid(Curr1(Data).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If

                If InStr(Curr1(Data), "OBX|") > 0 Then
                    'OBX||NM|ALC^ALC^Hellena||80.74 %|55−70|H|||F||EZY_DEMO|20151027133308||ADM|LIQUID
                    '01|						    ? OBX|
                    OBX = Curr1(Data).Split("|")

                    ' An OBX line with fewer than 6 fields is skipped.
                    If OBX.Length > 5 AndAlso OBX(2) = "NM" Then
                        '03|	4	        Observation Identifier	                                                    ? 05|						? OBX.5
                        TestName = OBX(3).Split("^")(1)
                        LISTestCode = TestName
                        '04|	5	        Observation Value	                                                        ? 06|						? OBX.6
                        result = OBX(5)

                        If result <> "" Then
                            UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                        End If
                        Dim tableRows() As DataRow
                        ' Same name-to-code lookup, keyed on the sample ID from the last OBR.
                        tableRows = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"),
                                        ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                        If Not tableRows Is Nothing Then
                            For Datarw = 0 To tableRows.GetUpperBound(0)
                                TestCode = tableRows(Datarw)("Test_Code")

                                If TestCode <> "" And result <> "" Then

                                    If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                        ' The final column is left empty.
                                        dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")

                                        If dtLISResult.Rows.Count > 900 Then
                                            SaveLISImportedData()
                                            dtLISResult.Rows.Clear()
                                        End If
                                    End If
                                End If

                            Next
                            tableRows = Nothing
                        End If
                        ' Cleared after every processed NM OBX, so an error later in the buffer
                        ' still clears it again in the Catch.
                        BufferData = ""
                    End If
                End If
            Next
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If
        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            ' Cleared on failure so the same buffer is not left for reprocessing.
            BufferData = ""
        End Try
    End Sub

    ''' <summary>
    ''' The test name is taken as the whole OBX.4 field instead of a caret component, and rows are
    ''' flagged "B".
    ''' </summary>
    Private Sub HandleHL7Data_Chemray(QBuffer As String)

        Dim Curr1() As String = QBuffer.Split(vbCr)
        dtLISResult.Rows.Clear()
        Try
            For Data As Integer = 0 To UBound(Curr1)
                If InStr(Curr1(Data), "OBR|") > 0 Then
                    '01|						    ? OBR|

                    '02|	1	        Set ID	    ? OBR.1

                    TrackNumber = Mid(Curr1(Data).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Curr1(Data).Split("|")(3), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Curr1(Data).Split("|")(3), 3, 8)
                        SampleID = Mid(Curr1(Data).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If

                ' Every OBX line is processed whatever its value type. A line with fewer than 6
                ' fields is skipped.
                If InStr(Curr1(Data), "OBX|") > 0 AndAlso Curr1(Data).Split("|").Length > 5 Then
                    'OBX||NM|ALC^ALC^Hellena||80.74 %|55−70|H|||F||EZY_DEMO|20151027133308||ADM|LIQUID
                    '01|						    ? OBX|
                    OBX = Curr1(Data).Split("|")

                    '04|5 	    Test Name		                                            ? OBX.4
                    TestName = OBX(4)
                    ' OBX.4 is used as given, with no caret splitting, for both the lookup name
                    ' and the LIS test code.
                    LISTestCode = TestName
                    '05|6	    Test Result		                                            ? OBX.5
                    result = OBX(5)

                    If result <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                    End If
                    Dim tableRows() As DataRow
                    tableRows = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"),
                                    ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                    If Not tableRows Is Nothing Then
                        For Datarw = 0 To tableRows.GetUpperBound(0)
                            TestCode = tableRows(Datarw)("Test_Code")

                            If TestCode <> "" And result <> "" Then
                                If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                    ' Rows from this instrument carry "B" in the last column.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "B")

                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If

                            End If

                        Next
                        tableRows = Nothing
                    End If
                    ' Cleared per OBX, as in the Diarad handler.
                    BufferData = ""
                End If

            Next
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If

        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub

    ''' <summary>
    ''' The generic handler reads the test name from OBX.4 like the Chemray one, accepts any value
    ''' type and leaves the last column empty.
    ''' </summary>
    Private Sub HandleHL7Data(QBuffer As String)
        'OBR|1|12345678201002001010||GLUCOSE||20100105121000
        'OBX|1|NM|GLUR^GLUCOSE^HTBTUERIEN||125||
        'OBR|2|12345678200901056767||HBA1C||20090105184502
        'OBX|1|NM|HBAR^Hb1C^HTBTUERIEN||8.5||
        Dim Curr1() As String = QBuffer.Split(vbCr)

        dtLISResult.Rows.Clear()
        Try
            For Data As Integer = 0 To UBound(Curr1)
                If InStr(Curr1(Data), "OBR|") > 0 Then
                    '01|						    ? OBR|

                    '02|	1	        Set ID	    ? OBR.1

                    TrackNumber = Mid(Curr1(Data).Split("|")(3), 1, 8)
                    LISTrackNumber = TrackNumber
                    SampleID = Mid(Curr1(Data).Split("|")(3), 9)

                    If LISBarcode8Bit = "1" Then
                        SampleID = Microsoft.VisualBasic.Right(TrackNumber.Trim, 1)
                        TrackNumber = Mid(Date.Now.ToString("yy"), 1, 1) & Microsoft.VisualBasic.Left(TrackNumber.Trim, 7)
                    ElseIf LISBarcode8Bit = "0" Then
                        TrackNumber = Mid(Curr1(Data).Split("|")(3), 3, 8)
                        SampleID = Mid(Curr1(Data).Split("|")(3), 1, 2)
                        LISTrackNumber = SampleID & TrackNumber
                    End If

                End If

                If InStr(Curr1(Data), "OBX|") > 0 Then
                    'OBX||NM|ALC^ALC^Hellena||80.74 %|55−70|H|||F||EZY_DEMO|20151027133308||ADM|LIQUID
                    '01|						    ? OBX|
                    OBX = Curr1(Data).Split("|")
                    ' A short OBX is skipped with Continue For instead of being wrapped in a
                    ' condition; the OBR fields stay unchanged.
                    If OBX.Length < 6 Then Continue For

                    '04|5 	    Test Name		                                            ? OBX.4
                    TestName = OBX(4)
                    LISTestCode = TestName
                    '05|6	    Test Result		                                            ? OBX.5
                    result = OBX(5)

                    If result <> "" Then
                        UpdateText(TextBoxLISData, "Track:" & IIf(Len(TrackNumber) = 8, TrackNumber, LISTrackNumber) & " " & TestName & " : " & result & vbCrLf, True)
                    End If
                    Dim tableRows() As DataRow
                    tableRows = IIf(SampleID = "02", ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' And TEST_NAME_SEQUENCE=2"),
                                    ds.Tables("LISTestCodeList").Select("Test_Name='" & TestName.Replace("'", "''") & "' AND TEST_NAME_SEQUENCE=1"))
                    If Not tableRows Is Nothing Then
                        For Datarw = 0 To tableRows.GetUpperBound(0)
                            TestCode = tableRows(Datarw)("Test_Code")

                            If TestCode <> "" And result <> "" Then
                                If Not ExistsDataTableSameRecord(TrackNumber, TestCode) Then
                                    ' The last column is empty.
                                    dtLISResult.Rows.Add(LISTrackNumber, TrackNumber, TestCode, TestName, result, LISTestCode, "", LISMachineTestTime, "", "")
                                    If dtLISResult.Rows.Count > 900 Then
                                        SaveLISImportedData()
                                        dtLISResult.Rows.Clear()
                                    End If
                                End If

                            End If

                        Next
                        tableRows = Nothing
                    End If
                    ' BufferData is cleared only after an OBX with at least 6 fields.
                    BufferData = ""
                End If

            Next
            If dtLISResult.Rows.Count > 0 Then
                SaveLISImportedData()
            End If

        Catch ex As Exception
            UpdateText(TextBoxLISData, "Error: " & ex.Message & vbCrLf, True)
            BufferData = ""
        End Try
    End Sub

    ''' <summary>
    ''' Scans every grid row and returns True when the Field3 cell equals the track number and the
    ''' Field16 cell equals the test code; the first match stops the scan.
    ''' </summary>
    Public Function ExistsGridSameRecord(ByRef dgv As DataGridView, trackNo As String, testcode As String) As Boolean
        For Each dr As DataGridViewRow In dgv.Rows
            ' The cell values are Objects, so = here is a late-bound comparison, and both sides
            ' are always evaluated.
            If dr.Cells("Field3").Value = trackNo And dr.Cells("Field16").Value = testcode Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Linear scan of the current dtLISResult batch for a row with the same TrackNumber and
    ''' TestCode, as a guard before Rows.Add.
    ''' </summary>
    Public Function ExistsDataTableSameRecord(trackNo As String, testcode As String) As Boolean
        Dim nrow As Integer
        Try

            For nrow = 0 To dtLISResult.Rows.Count - 1
                With dtLISResult
                    ' Prefixing "" turns a DBNull or Nothing cell into an empty string before
                    ' comparing.
                    If "" & .Rows(nrow).Item("TrackNumber") = trackNo And "" & .Rows(nrow).Item("TestCode") = testcode Then
                        Return True
                    End If
                End With
            Next
            ' Reached when no row matches, including when the table is empty.
            Return False

        Catch ex As Exception
            ' A failed comparison does not count as a duplicate, so the row is still added.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' CheckedChanged fires both for the button being checked and for the one being unchecked, so
    ''' switching sources calls LoadSerialCommunicationSetting twice: first with the old source's
    ''' number and then with the new one.
    ''' </summary>
    Private Sub RadioButtonTextFile_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTextFile.CheckedChanged
        LoadSerialCommunicationSetting(2)
    End Sub

    Private Sub RadioButtonAbbottFile_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonAbbottFile.CheckedChanged
        LoadSerialCommunicationSetting(3)
    End Sub

    Private Sub RadioButtonExcelFile_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonExcelFile.CheckedChanged
        LoadSerialCommunicationSetting(4)
    End Sub

    Private Sub RadioButtonMicrosoftAccessFile_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonMicrosoftAccessFile.CheckedChanged
        LoadSerialCommunicationSetting(1)
    End Sub



    ''' <summary>
    ''' The Access branch inserts each grid row, deletes the source records and then runs the update
    ''' procedure. Any other source goes to SaveTextFileImportedExceptionData.
    ''' </summary>
    Private Sub ButtonImportException_Click(sender As Object, e As EventArgs) Handles ButtonImportException.Click

        If RadioButtonMicrosoftAccessFile.Checked Then
            Dim nrow As Integer = 0
            ' The command is built with whatever SqlText holds now; its text is replaced below
            ' before it runs.
            Dim MyCommand As OleDbCommand = New OleDbCommand(SqlText, Conn)

            ' Quotes are processed and the data validated before any database work; an invalid
            ' grid exits without touching the connection.
            SingleQuoteReplace(Me)
            If NotValidExceptionData() Then Exit Sub
            ' OleDb binds ? placeholders by position, so parameters must be added in order:
            ' EntryBy first, then Field1 to Field16. DataFrom is fixed to 'P'.
            SqlText = "INSERT INTO DataImportData (DataFrom, EntryBy, Field1, Field2, Field3, Field4, Field5, Field6, Field7, Field8, Field9, Field10, Field11, Field12, Field13, Field14, Field15, Field16) VALUES ('P', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me.Cursor = Cursors.WaitCursor

            MyCommand.CommandType = CommandType.Text
            MyCommand.CommandText = SqlText
            ' Conn is opened inside the Try unless it is already open.
            Dim MyTransaction As OleDbTransaction = Nothing
            Try
                If Conn.State <> ConnectionState.Open Then Conn.Open()
                MyTransaction = Conn.BeginTransaction()
                MyCommand.Transaction = MyTransaction
                ' Each grid row becomes one INSERT with fresh parameters, all inside the same
                ' transaction.
                For nrow = 0 To DataGridView2.Rows.Count - 1
                    MyCommand.Parameters.Clear()
                    MyCommand.Parameters.AddWithValue("@EntryBy", "" & UserName)
                    ' Grid columns FieldEx1 to FieldEx16 map to Field1 to Field16; prefixing ""
                    ' turns empty cells into empty strings.
                    For nfield As Integer = 1 To 16
                        MyCommand.Parameters.AddWithValue("@Field" & nfield, "" & DataGridView2("FieldEx" & nfield, nrow).Value)
                    Next
                    MyCommand.ExecuteNonQuery()
                Next
                ' All rows are committed together, or none are if any insert fails.
                MyTransaction.Commit()
                ' Clearing the reference after commit keeps the Catch from trying to roll back a
                ' committed transaction.
                MyTransaction = Nothing
                MyCommand.Transaction = Nothing
                MyCommand.Parameters.Clear()

                ' The source delete and the procedure run outside the transaction, so if either
                ' fails the inserted rows stay committed.
                DeleteSourceRecordAccess(TextBoxAccessFileUserName.Text, TextBoxAccessFilePassword.Text, ComboBoxAccessFileTableName.Text)

                ' The procedure receives the user name as its only positional parameter; its
                ' affected-row count overwrites nrow.
                MyCommand.CommandText = "exec spUpdatePathologyDataWithImportedData ?;"
                MyCommand.Parameters.AddWithValue("@UserName", UserName)
                nrow = MyCommand.ExecuteNonQuery()

            Catch ex As Exception
                ' Rollback errors are swallowed so the original error message is still shown.
                If MyTransaction IsNot Nothing Then
                    Try
                        MyTransaction.Rollback()
                    Catch
                    End Try
                    MyCommand.Transaction = Nothing
                End If
                Me.Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Conn.Close()
                Exit Sub
            End Try
            ' The connection is closed after success as well as in the Catch, and the grid is
            ' emptied only when everything succeeded.
            Conn.Close()
            DataGridView2.Rows.Clear()
            Me.Cursor = Cursors.Default
            MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        Else
            SaveTextFileImportedExceptionData()
        End If

    End Sub
End Class
