Imports System.IO
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the parsed analyser results to the database, loads the stored import settings into
    ''' fields and controls, reads a Cell Dyn Rubi CBC CSV file into DataGridView1, and turns live
    ''' LIS reception on or off. SaveLISImportedData takes its rows from dtLISResult and clears that
    ''' table only after its transaction commits. The methods share the form-level Conn, cmd, da, ds
    ''' and SqlText, so each one sets SqlText and the adapter's command again before filling a named
    ''' table in ds. LoadSerialCommunicationSetting and LoadDataFromDatabase both refill ds table
    ''' "File", so whichever runs last decides its contents.
    ''' </summary>
    Private Sub SaveLISImportedData()
        Dim ExtraParams As String = ""
        Dim RecordAffected As Integer = 0
        Dim SaveCommand As New OleDb.OleDbCommand(SqlText, Conn)
        ' EntryOn comes from a getdate() query, so it is the database server's clock. The same
        ' value stamps every row of this batch and is passed to the stored procedure at the end.
        Dim EntryOn As Date = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
        Dim multiTestCode As String()
        ' TestTime starts as EntryOn and is only replaced by a valid row time, so a row with no
        ' usable time inherits the previous row's time.
        Dim TestTime As Date = EntryOn
        Dim Tran As OleDb.OleDbTransaction = Nothing
        Try
            SqlText = "INSERT INTO DataImportData (DataFrom, EntryOn, EntryBy, Field1, Field2, Field3, Field4, Field5, Field6, Field7, Field8, Field9, Field10, Field11, Field12, Field13, Field14, Field15, Field16, TestTime) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' With no pending rows, the method returns before the connection or transaction is
            ' opened and nothing is written.
            If dtLISResult.Rows.Count < 1 Then Exit Sub
            SaveCommand.CommandType = CommandType.Text
            SaveCommand.CommandText = SqlText
            Conn.Open()
            Tran = Conn.BeginTransaction()
            SaveCommand.Transaction = Tran
            For Cnt As Integer = 0 To dtLISResult.Rows.Count - 1
                ' A TestCode of "A,B" splits into two entries, and each becomes its own inserted
                ' row differing only in Field16. An empty TestCode still yields one entry, "", so
                ' the row is still inserted once.
                multiTestCode = dtLISResult.Rows(Cnt).Item("TestCode").ToString.Split(",")
                TestTime = IIf(IsDate(dtLISResult.Rows(Cnt).Item("TestTime")), dtLISResult.Rows(Cnt).Item("TestTime"), TestTime)
                For TCCnt As Integer = 0 To UBound(multiTestCode)
                    ' AddWithValue appends, so the list is cleared for every insert. OleDb binds
                    ' the ? markers by position and ignores the names, so the order of the Adds
                    ' must follow the column list in SqlText exactly.
                    SaveCommand.Parameters.Clear()
                    SaveCommand.Parameters.AddWithValue("@DataFrom", CStr(MachineName))
                    ' CStr formats the date with the current culture, so EntryOn and TestTime
                    ' reach the database as text in that format.
                    SaveCommand.Parameters.AddWithValue("@EntryOn", CStr(EntryOn))
                    SaveCommand.Parameters.AddWithValue("@EntryBy", CStr(UserName))
                    ' Field1 rack, Field2 patient, Field3 track, Field5 and Field8 the two
                    ' results, Field10 test name, Field11 test type, Field15 LIS code and Field16
                    ' one test code; the remaining fields are stored as empty strings.
                    SaveCommand.Parameters.AddWithValue("@Field1", dtLISResult.Rows(Cnt).Item("RackPosition").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field2", dtLISResult.Rows(Cnt).Item("PatientID").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field3", dtLISResult.Rows(Cnt).Item("TrackNumber").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field4", "")
                    SaveCommand.Parameters.AddWithValue("@Field5", dtLISResult.Rows(Cnt).Item("Result").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field6", "")
                    SaveCommand.Parameters.AddWithValue("@Field7", "")
                    SaveCommand.Parameters.AddWithValue("@Field8", dtLISResult.Rows(Cnt).Item("Result2").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field9", "")
                    SaveCommand.Parameters.AddWithValue("@Field10", dtLISResult.Rows(Cnt).Item("TestName").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field11", dtLISResult.Rows(Cnt).Item("TestType").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field12", "")
                    SaveCommand.Parameters.AddWithValue("@Field13", "")
                    SaveCommand.Parameters.AddWithValue("@Field14", "")
                    SaveCommand.Parameters.AddWithValue("@Field15", dtLISResult.Rows(Cnt).Item("LISTestCode").ToString)
                    SaveCommand.Parameters.AddWithValue("@Field16", multiTestCode(TCCnt))
                    SaveCommand.Parameters.AddWithValue("@TestTime", CStr(TestTime))
                    RecordAffected = SaveCommand.ExecuteNonQuery
                Next
            Next
            SaveCommand.Parameters.Clear()
            ' The procedure runs on the same command and transaction after all inserts, receiving
            ' the same EntryOn text the new rows carry and the user name.
            SaveCommand.CommandText = "exec spUpdatePathologyDataWithImportedData ?, ?;"
            SaveCommand.Parameters.AddWithValue("@EntryOn", CStr(EntryOn))
            SaveCommand.Parameters.AddWithValue("@UserName", UserName)
            RecordAffected = SaveCommand.ExecuteNonQuery
            ' Only here do the inserts and the procedure's work become permanent together.
            Tran.Commit()

            multiTestCode = Nothing
            SaveCommand = Nothing
            ExtraParams = Nothing
            RecordAffected = Nothing
        Catch ex As Exception
            multiTestCode = Nothing
            ' Tran is still Nothing when the failure happens before BeginTransaction, for example
            ' when Conn.Open fails. Otherwise every insert of this batch is undone.
            If Tran IsNot Nothing Then Tran.Rollback()
            MessageBox.Show(ex.Message, "SaveLISImportedData")
            Conn.Close()
            ' dtLISResult keeps its rows after a failure, because the clear below is reached only
            ' after a commit.
            Exit Sub
        End Try
        Conn.Close()
        ' Clearing after the commit means a later call will not insert the same results twice.
        dtLISResult.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Reads the DataImport row with the given FileNo into the search extension, search field and
    ''' column positions. When no row matches, it returns and the earlier values stay. FileNo is
    ''' placed into the SQL text inside quotes.
    ''' </summary>
    Private Sub LoadSerialCommunicationSetting(ByVal FileNo As Integer)
        Try
            SqlText = "SELECT [FileNo],[FileName],[UserName],[Password],[TableName],[SearchField],[SearchExt],[TrackColumnNo],[TestNameColumnNo],[ResultColumnNo],[IP],[Port] FROM [DataImport] where FileNo='" & FileNo & "'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' da.Fill adds to an existing table, so the old contents are cleared first to keep
            ' Rows(0) the newly read row.
            If ds.Tables("File") IsNot Nothing Then ds.Tables("File").Clear()
            da.Fill(ds, "File")
            If ds.Tables("File").Rows.Count < 1 Then Exit Sub
            Dim Row As System.Data.DataRow = ds.Tables("File").Rows(0)
            SearchEXT = Row("SearchExt")
            ' Only SearchField is trimmed; the other settings are copied as stored.
            TrackNumberFieldName = Row.Item("SearchField").trim
            TrackNumberFieldLocation = Row("TrackColumnNo")
            TestNameLocation = Row("TestNameColumnNo")
            TestResultLocation = Row("ResultColumnNo")
            Row = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills the settings controls from the DataImport rows taken in FileNo order, by position:
    ''' Access first, then text, Abbott and Excel. Fewer than four rows makes Rows(n) throw, and
    ''' with no Try here the exception goes to the caller.
    ''' </summary>
    Private Sub LoadDataFromDatabase()
        ' A null DataRowNo is read as 1, so the Excel data-row combo never receives a null.
        SqlText = "SELECT [FileNo],[FileName],[UserName],[Password],[TableName],[SearchField],[SearchExt],[TrackColumnNo],[TestNameColumnNo],[ResultColumnNo],[IP],[Port],coalesce(DataRowNo,1) as DataRowNo FROM [DataImport] order by FileNo"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("File") IsNot Nothing Then ds.Tables("File").Clear()
        da.Fill(ds, "File")

        Dim Row As System.Data.DataRow = ds.Tables("File").Rows(0)
        TextBoxAccessFile.Text = Row("FileName")
        TextBoxAccessFileUserName.Text = Row("UserName")
        TextBoxAccessFilePassword.Text = Row("Password")
        ComboBoxAccessFileTableName.Text = Row("TableName")
        TextBoxAccessFileSearchField.Text = Row("SearchField")
        TextBoxAccessFileSearchExt.Text = Row("SearchExt")
        Row = Nothing

        ' The second row supplies only the path of the text file.
        Dim Row1 As System.Data.DataRow = ds.Tables("File").Rows(1)
        TextBoxTextFile.Text = Row1("FileName")
        Row1 = Nothing

        ' The third row's path goes to TextBoxImageFile, the box the Abbott file button fills.
        Dim Row2 As System.Data.DataRow = ds.Tables("File").Rows(2)
        TextBoxImageFile.Text = Row2("FileName")
        Row2 = Nothing

        ' The fourth row's TableName is used as the Excel sheet, and its column numbers locate the
        ' track, test and result columns.
        Dim Row3 As System.Data.DataRow = ds.Tables("File").Rows(3)
        TextBoxExcelFile.Text = Row3("FileName")
        ComboBoxExcelSheetNo.Text = Row3("TableName")
        ComboBoxExcelTrackColumnNo.Text = Row3("TrackColumnNo")
        ComboBoxExcelTestColumnNo.Text = Row3("TestNameColumnNo")
        ComboBoxExcelResultColumnNo.Text = Row3("ResultColumnNo")
        ComboBoxExcelDataRowNo.Text = Row3("DataRowNo")
        Row3 = Nothing
    End Sub

    ''' <summary>
    ''' Only a CBC file from a machine whose name before "#" is "Cell Dyn Rubi" is read. For
    ''' example, "Cell Dyn Rubi#2" qualifies. Any other combination returns without doing anything.
    ''' </summary>
    Private Sub GetTextData()
        If TextBoxTextFile.Text = "" Then Exit Sub
        If ComboBoxTestFileTestName.Text = "CBC" And MachineName.Split("#")(0) = "Cell Dyn Rubi" Then
            Dim R As StreamReader
            R = New StreamReader(TextBoxTextFile.Text)
            Dim LineData As String
            Try
            ' The first line is the header; its comma-separated names become the columns of the
            ' temporary table.
            Dim columns() As String = R.ReadLine.Split(",")
            ' This removes every table in the shared ds, not only the imported one, so tables such
            ' as "File" must be filled again before they are read.
            ds.Tables.Clear()
            ds.Tables.Add("ImportedTemporyData")
            For Each cl As String In columns
                Dim created As Boolean = False
                Dim cnt As String = ""
                Dim cntInt As Integer = 0
                ' Names are stripped of #, ' and & and then made unique with a suffix. For
                ' example, the header "WBC,RBC,WBC" gives the columns WBC, RBC and WBC_1.
                While Not created
                    Dim s As String = cl & cnt
                    s = s.Replace("#", "")
                    s = s.Replace("'", "")
                    s = s.Replace("&", "")
                    If Not ds.Tables("ImportedTemporyData").Columns.Contains(s) Then
                        ds.Tables("ImportedTemporyData").Columns.Add(s)
                        created = True
                    Else
                        cntInt += 1
                        cnt = "_" & cntInt.ToString
                    End If
                End While
            Next
            LineData = R.ReadToEnd
            Finally
                R.Close()
            End Try
            ' Lines are split only on CR LF. A file that uses bare LF line ends would arrive as a
            ' single line.
            Dim Lines() As String = LineData.Split(New String() {Chr(13) & New String(vbLf)}, StringSplitOptions.None)
            Dim row() As String
            For Each l As String In Lines
                row = l.Split(",")
                ' Each line's comma-separated fields fill the header columns by position.
                ds.Tables("ImportedTemporyData").Rows.Add(row)
            Next
            DataGridView1.Rows.Clear()
            With ds.Tables("ImportedTemporyData")
                Dim cnt As Integer = 0
                ' The first four and the last four columns are skipped. With 30 columns, indexes 4
                ' through 25 are examined as possible tests.
                For ColumnIndex As Integer = 4 To .Columns.Count - 5
                    Dim TestCode As String = ""
                    ' The column header is matched against TEST_NAME. A column with no matching
                    ' test gives an empty code, and no grid rows are created for it.
                    TestCode = GetSingleData("TestSetup", "TEST_CODE", "select top 1 TEST_CODE from TestSetup where TEST_NAME='" & .Columns(ColumnIndex).ColumnName & "'")
                    If TestCode <> "" Then
                        ' The loop leaves out the last row. When the file ends with CR LF, that
                        ' row comes from the empty text after it.
                        For s As Integer = 0 To .Rows.Count - 2
                            DataGridView1.Rows.Add()
                            DataGridView1.Item("Field1", cnt).Value = .Rows(s).Item(0)
                            DataGridView1.Item("Field2", cnt).Value = ""
                            DataGridView1.Item("Field3", cnt).Value = .Rows(s).Item(1)
                            DataGridView1.Item("Field4", cnt).Value = .Rows(s).Item(3)
                            ' A trailing "*" is removed before the numeric check and the rounding.
                            ' With TestResultRoundTo 2, "12.3456*" becomes 12.35; a null setting
                            ' rounds to 5 places, and a non-numeric value leaves Field5 empty.
                            If IsNumeric(Replace(.Rows(s).Item(.Columns(ColumnIndex).ColumnName).ToString, "*", "")) Then
                            DataGridView1.Item("Field5", cnt).Value = Math.Round(CDbl(Replace(.Rows(s).Item(.Columns(ColumnIndex).ColumnName), "*", "")), CInt(GetSingleData("Testsetup", "TestResultRoundTo", "select top 1 coalesce(TestResultRoundTo,5) as TestResultRoundTo from TestSetup Where Test_Code='" & TestCode & "'")))
                            Else
                                DataGridView1.Item("Field5", cnt).Value = ""
                            End If
                            DataGridView1.Item("Field6", cnt).Value = .Columns(ColumnIndex).ColumnName
                            DataGridView1.Item("Field7", cnt).Value = ""
                            DataGridView1.Item("Field8", cnt).Value = ""
                            DataGridView1.Item("Field9", cnt).Value = ""
                            ' Field10 keeps the value as read, "*" included, next to the rounded
                            ' Field5.
                            DataGridView1.Item("Field10", cnt).Value = .Rows(s).Item(.Columns(ColumnIndex).ColumnName)
                            DataGridView1.Item("Field11", cnt).Value = ""
                            DataGridView1.Item("Field12", cnt).Value = ""
                            DataGridView1.Item("Field13", cnt).Value = ""
                            DataGridView1.Item("Field14", cnt).Value = ""
                            DataGridView1.Item("Field15", cnt).Value = ""
                            ' cnt counts the grid rows added across all test columns, so each
                            ' sample appears once per matched test.
                            DataGridView1.Item("Field16", cnt).Value = TestCode
                            cnt += 1
                        Next
                    End If
                Next
            End With
        End If

    End Sub

    ''' <summary>
    ''' The chosen CSV path goes to TextBoxTextFile, which GetTextData reads and ButtonSave_Click
    ''' stores as DataImport row 2.
    ''' </summary>
    Private Sub ButtonTextFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTextFile.Click
        Dim openFileDlg As New OpenFileDialog
        With openFileDlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "CSV Files (*)|*.csv;*.csv;*.*"
            .FilterIndex = 2
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBoxTextFile.Text = openFileDlg.FileName
            End If
        End With
    End Sub

    Private Sub ButtonAbbottMachineFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbottMachineFile.Click
        Dim openFileDlg As New OpenFileDialog
        With openFileDlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Abbott Files (*)|*.P01;*.P01;*.*"
            .FilterIndex = 2
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The Abbott file path is kept in TextBoxImageFile, which ButtonSave_Click stores
                ' as DataImport row 3.
                TextBoxImageFile.Text = openFileDlg.FileName
            End If
        End With
    End Sub

    Private Sub ButtonExcelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExcelFile.Click
        Dim openFileDlg As New OpenFileDialog
        With openFileDlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx|All Files (*.*)|*.*"
            ' Index 1 preselects the Excel pair of the two filters given.
            .FilterIndex = 1
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBoxExcelFile.Text = openFileDlg.FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Turning the box on loads the assay and test lists and opens serial or TCP reception; turning
    ''' it off closes them again.
    ''' </summary>
    Private Sub CheckBoxLIS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxLIS.CheckedChanged
        Try
            SleepTime = Val(TextBoxSleepTime.Text)
            MessageSave = ""
            If MachineName = "" Then
                ' Clearing the box raises this handler again for the unchecked state before the
                ' message appears.
                CheckBoxLIS.Checked = False
                MessageBox.Show("Please select machine")
                ComboBoxTestFileMachineName.Focus()
                Exit Sub
            End If
            If RadioButtonTCPIP.Checked = True And TextBoxLISPort.Text.Trim = "" Then
                CheckBoxLIS.Checked = False
                MessageBox.Show("Please provide port number.")
                TextBoxLISPort.Focus()
                Exit Sub
            End If

            ' The active assays for the machine are reloaded on every toggle, whether the box is
            ' checked or cleared.
            SqlText = "select AssayCode, AssayName, AssayType From LISAssayList Where AssayActive=1 and MachineName=?"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("@MachineName", MachineName)
            If ds.Tables("LisMachineAssayList") IsNot Nothing Then ds.Tables("LisMachineAssayList").Clear()
            da.Fill(ds, "LisMachineAssayList")

            TextBoxLISRespond.Text = ""
            ' For the user named "LIS", the settings controls stay enabled while reception runs.
            If UserName <> "LIS" Then
                GroupBoxCommunication.Enabled = Not CheckBoxLIS.Checked
                ComboBoxDepartment.Enabled = Not CheckBoxLIS.Checked
                ComboBoxTestFileMachineName.Enabled = Not CheckBoxLIS.Checked
            End If
            ButtonShowData.Visible = Not CheckBoxLIS.Checked
            ' The grid shrinks by 245 when checked and grows by 245 when cleared, so its width
            ' stays stable only while checks and clears alternate.
            DataGridView1.Width = IIf(CheckBoxLIS.Checked, DataGridView1.Width - 245, DataGridView1.Width + 245)
            DataGridView2.Width = DataGridView1.Width
            CheckTestInDBResult = CheckBoxCheckTestInDBResult.Checked
            If CheckBoxLIS.Checked Then
                ClearFrame()
                TextBoxResponseMessage.Text = ""
                BufferData = ""
                ' A null setting gives "3".
                LISBarcode8Bit = GetSingleData("DefaultSettingPMS", "LISBarcode8Bit", "SELECT Top 1 coalesce([LISBarcode8Bit],'3') as [LISBarcode8Bit] FROM [DefaultSettingPMS]")

                SqlText = "exec spPatientDepartmentTests ?"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@Department", ComboBoxDepartment.Text)
                da.SelectCommand = cmd
                If ds.Tables("LISTestCodeList") IsNot Nothing Then ds.Tables("LISTestCodeList").Clear()
                ' The department's test list is loaded into "LISTestCodeList" before the ports
                ' open.
                da.Fill(ds, "LISTestCodeList")

                If RadioButtonSerial.Checked Then
                    InitializeSerialPorts()
                Else
                    InitializeTCPPorts()
                End If
            Else
                If RadioButtonSerial.Checked Then
                    CloseSerialPorts()
                Else
                    CloseTCPPorts()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LIS")
            ' Unchecking here raises CheckedChanged again, so the cleared branch runs and closes
            ' the ports.
            CheckBoxLIS.Checked = False
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the first cell of spCheckLicenseSecurity's first row equals 1.
    ''' </summary>
    Private Function DataImportFail() As Boolean
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LicenseSecurity") IsNot Nothing Then ds.Tables("LicenseSecurity").Clear()
            da.Fill(ds, "LicenseSecurity")
            Dim bln As Boolean = True
            If ds.Tables("LicenseSecurity").Rows(0).Item(0) = 1 Then bln = False
            Return bln
        Catch ex As Exception
            ' Any failure, including an empty result where Rows(0) throws, counts as a failed
            ' check and returns True.
            Return True
        End Try
    End Function
End Class
