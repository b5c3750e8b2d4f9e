' Copies records into the DataImportData table from one of two sources: an Access table, or rows
' already in DataGridView1 when the text option is chosen. On the Access path, GetAccessData reads
' rows whose search field falls in a date-time key range into the grid. The import button then
' inserts every grid row in one transaction, deletes the matching source rows with
' DeleteSourceRecordAccess, and runs spUpdatePathologyDataWithImportedData with the batch's
' EntryOn and user. On the text path, SaveTextFileImportedData writes one row per comma-separated
' piece of Field16 and reports failure through TextImportFailed. Both paths share the grid,
' SqlText and Conn.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to False by the import button before the text save and set to True in its Catch, so
    ''' the success message is skipped after a failed save.
    ''' </summary>
    Private TextImportFailed As Boolean

    ''' <summary>
    ''' Opens the chosen Access file through the ACE OLE DB provider, selects rows whose search
    ''' field lies between two built keys (both ends inclusive), fills the " ImportData" table of ds
    ''' and copies its columns into Field1 to Field16 of the grid.
    ''' </summary>
    Sub GetAccessData(ByVal UID As String, ByVal pwd As String, ByVal tblName As String)
        Dim ConAccessFile As New OleDbConnection
        Dim sqlcon As String

        Dim records As Integer = 0
        Dim i As Integer

        Try
            sqlcon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBoxAccessFile.Text & ";User ID=" & UID & ";Password=" & pwd
            ConAccessFile.ConnectionString = sqlcon
            ConAccessFile.Open()
            ' Key is two-digit year, then month, day, hour, minute and second, each padded to two
            ' digits, then the extension text. For example, 5 March 2024 at 07:08:09 with
            ' extension "A" gives "240305070809A". The date comes from DTPFrom and the time from
            ' DateTimePickerTimeFrom.
            Dim FromDate As String = Mid(CStr(DTPFrom.Value.Year), 3) & IIf(Len(DTPFrom.Value.Month.ToString) = 1, "0" & DTPFrom.Value.Month.ToString, DTPFrom.Value.Month.ToString) & IIf(Len(DTPFrom.Value.Day.ToString) = 1, "0" & DTPFrom.Value.Day.ToString, DTPFrom.Value.Day.ToString) & IIf(Len(DateTimePickerTimeFrom.Value.Hour.ToString) = 1, "0" & DateTimePickerTimeFrom.Value.Hour.ToString, DateTimePickerTimeFrom.Value.Hour.ToString) & IIf(Len(DateTimePickerTimeFrom.Value.Minute.ToString) = 1, "0" & DateTimePickerTimeFrom.Value.Minute.ToString, DateTimePickerTimeFrom.Value.Minute.ToString) & IIf(Len(DateTimePickerTimeFrom.Value.Second.ToString) = 1, "0" & DateTimePickerTimeFrom.Value.Second.ToString, DateTimePickerTimeFrom.Value.Second.ToString) & TextBoxAccessFileSearchExt.Text
            Dim ToDate As String = Mid(CStr(DTPTo.Value.Year), 3) & IIf(Len(DTPTo.Value.Month.ToString) = 1, "0" & DTPTo.Value.Month.ToString, DTPTo.Value.Month.ToString) & IIf(Len(DTPTo.Value.Day.ToString) = 1, "0" & DTPTo.Value.Day.ToString, DTPTo.Value.Day.ToString) & IIf(Len(DateTimePickerTimeTo.Value.Hour.ToString) = 1, "0" & DateTimePickerTimeTo.Value.Hour.ToString, DateTimePickerTimeTo.Value.Hour.ToString) & IIf(Len(DateTimePickerTimeTo.Value.Minute.ToString) = 1, "0" & DateTimePickerTimeTo.Value.Minute.ToString, DateTimePickerTimeTo.Value.Minute.ToString) & IIf(Len(DateTimePickerTimeTo.Value.Second.ToString) = 1, "0" & DateTimePickerTimeTo.Value.Second.ToString, DateTimePickerTimeTo.Value.Second.ToString) & TextBoxAccessFileSearchExt.Text

            cmd.Connection = ConAccessFile
            cmd.Parameters.Clear()
            ' OLE DB binds ? placeholders by position, not by name, so FromDate must be added
            ' before ToDate.
            cmd.CommandText = "SELECT * from " & tblName & " Where " + TextBoxAccessFileSearchField.Text + ">=? and " & TextBoxAccessFileSearchField.Text + "<=?"
            cmd.Parameters.AddWithValue("@FromDate", FromDate)
            cmd.Parameters.AddWithValue("@ToDate", ToDate)
            da.SelectCommand = cmd
            ' Emptying the table first keeps a repeated search from adding to rows left by the
            ' previous one.
            If IsNothing(ds.Tables(" ImportData")) = False Then ds.Tables(" ImportData").Clear()
            da.Fill(ds, " ImportData")
            cmd.Parameters.Clear()

            Dim RowsColumnCount As Integer = ds.Tables(" ImportData").Columns.Count
            Debug.Print("Columns Count: " & ds.Tables(" ImportData").Columns.Count)

            DataGridView1.Rows.Clear()
            With ds.Tables(" ImportData")
                Dim j As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()

                    ' The result needs at least 16 columns because items 9 and 15 are read without
                    ' a column-count check; fewer columns throw into the Catch below. Only Field3,
                    ' Field10 and Field16 turn DBNull into an empty string here; CellText handles
                    ' the rest at insert time.
                    DataGridView1("Field1", j).Value = .Rows(i).Item(0)
                    DataGridView1("Field2", j).Value = .Rows(i).Item(1)
                    DataGridView1("Field3", j).Value = IIf(IsDBNull(.Rows(i).Item(2)), "", .Rows(i).Item(2))
                    DataGridView1("Field4", j).Value = IIf(RowsColumnCount > 3, .Rows(i).Item(3), "")
                    DataGridView1("Field5", j).Value = IIf(RowsColumnCount > 4, .Rows(i).Item(4), "")
                    DataGridView1("Field6", j).Value = IIf(RowsColumnCount > 5, .Rows(i).Item(5), "")
                    DataGridView1("Field7", j).Value = IIf(RowsColumnCount > 6, .Rows(i).Item(6), "")
                    DataGridView1("Field8", j).Value = IIf(RowsColumnCount > 7, .Rows(i).Item(7), "")
                    DataGridView1("Field9", j).Value = IIf(RowsColumnCount > 8, .Rows(i).Item(8), "")
                    DataGridView1("Field10", j).Value = IIf(IsDBNull(.Rows(i).Item(9)), "", .Rows(i).Item(9))
                    DataGridView1("Field11", j).Value = IIf(RowsColumnCount > 10, .Rows(i).Item(10), "")
                    DataGridView1("Field12", j).Value = IIf(RowsColumnCount > 11, .Rows(i).Item(11), "")
                    DataGridView1("Field13", j).Value = IIf(RowsColumnCount > 12, .Rows(i).Item(12), "")
                    DataGridView1("Field14", j).Value = IIf(RowsColumnCount > 13, .Rows(i).Item(13), "")
                    DataGridView1("Field15", j).Value = IIf(RowsColumnCount > 14, .Rows(i).Item(14), "")
                    DataGridView1("Field16", j).Value = IIf(IsDBNull(.Rows(i).Item(15)), "", .Rows(i).Item(15))
                    j = j + 1
                Next
            End With
            ConAccessFile.Close()
        Catch ex As Exception
            cmd.Parameters.Clear()
            If ConAccessFile.State = ConnectionState.Open Then ConAccessFile.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes, in one transaction, every source row whose WrkRltIdx equals a grid row's Field1, so
    ''' either all of them go or none do. Errors are shown here and not rethrown, so the import
    ''' button goes on to the stored procedure call either way.
    ''' </summary>
    Private Sub DeleteSourceRecordAccess(ByVal UID As String, ByVal pwd As String, ByVal tblName As String)
        Dim ConAccessFile As New OleDbConnection
        Dim sqlcon As String = ""
        Dim records As Integer = 0
        Dim i As Integer
        Dim wrkrltidx As String = ""

        Try
            sqlcon = " Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBoxAccessFile.Text & ";User ID=" & UID & ";Password=" & pwd
            ConAccessFile.ConnectionString = sqlcon

            cmd.Connection = ConAccessFile
            cmd.Parameters.Clear()
            Dim SqlText As String = "Delete from " & tblName & " Where WrkRltIdx = ?"
            cmd.CommandText = SqlText
            ConAccessFile.Open()
            Dim DeleteTrans As OleDbTransaction = ConAccessFile.BeginTransaction()
            cmd.Transaction = DeleteTrans
            Try
                For i = 0 To DataGridView1.Rows.Count - 1
                    cmd.Parameters.Clear()
                    ' Field1 of each grid row holds the first column read by GetAccessData, which
                    ' is matched against WrkRltIdx.
                    cmd.Parameters.AddWithValue("@WrkRltIdx", DataGridView1("Field1", i).Value)
                    records = records + cmd.ExecuteNonQuery
                Next
                DeleteTrans.Commit()
            Catch
                DeleteTrans.Rollback()
                ' Rethrowing after the rollback hands the error to the outer Catch, which shows it
                ' and closes the connection.
                Throw
            Finally
                ' Detaches the finished transaction from the shared cmd so its next use is not
                ' bound to it.
                cmd.Transaction = Nothing
                cmd.Parameters.Clear()
            End Try
            ConAccessFile.Close()
        Catch ex As Exception
            cmd.Parameters.Clear()
            MessageBox.Show(ex.Message)
            If ConAccessFile.State = ConnectionState.Open Then ConAccessFile.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull; any other value goes through CStr, which
    ''' throws if the value cannot be converted.
    ''' </summary>
    Private Function CellText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Fills the 19 positional parameters in the INSERT column order: DataFrom, EntryOn, EntryBy,
    ''' the grid row's Field1 to Field15, then Field16. Field16 is passed in separately so the text
    ''' path can supply a single comma piece instead of the cell. Clearing first stops a reused
    ''' command from piling up parameters.
    ''' </summary>
    Private Sub AddImportParameters(ByVal command As OleDbCommand, ByVal dataFrom As Object, ByVal entryOn As Date, ByVal rowIndex As Integer, ByVal field16 As Object)
        command.Parameters.Clear()
        command.Parameters.AddWithValue("@DataFrom", CellText(dataFrom))
        ' CStr on a Date uses the current culture's date format.
        command.Parameters.AddWithValue("@EntryOn", CStr(entryOn))
        command.Parameters.AddWithValue("@EntryBy", CellText(UserName))
        For f As Integer = 1 To 15
            command.Parameters.AddWithValue("@Field" & f, CellText(DataGridView1("Field" & f, rowIndex).Value))
        Next
        command.Parameters.AddWithValue("@Field16", CellText(field16))
    End Sub

    ''' <summary>
    ''' The chosen path goes into TextBoxAccessFile, which both GetAccessData and
    ''' DeleteSourceRecordAccess use as the Data Source.
    ''' </summary>
    Private Sub ButtonMicrosoftAccessFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMicrosoftAccessFile.Click
        Dim ObjDlg As New OpenFileDialog
        With ObjDlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Microsof Access Database Files (*)|*.mdb;*.mdb;*.*"
            .FilterIndex = 2
            If .ShowDialog = DialogResult.OK Then
                TextBoxAccessFile.Text = ObjDlg.FileName
            End If
        End With

    End Sub

    ''' <summary>
    ''' Access path: inserts every grid row in one transaction, deletes those rows from the source,
    ''' then calls the stored procedure. Text path: delegates to SaveTextFileImportedData. The
    ''' success message shows unless an exit is taken.
    ''' </summary>
    Private Sub ButtonImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonImportData.Click
        If RadioButtonMicrosoftAccessFile.Checked Then
            Dim NewStr As String = ""
            Dim i As Integer = 0
            Dim ImportCmd As OleDbCommand
            Dim EntryOn As Date
            ImportCmd = New OleDbCommand(SqlText, Conn)

            SingleQuoteReplace(Me)
            If NotValidData() Then Exit Sub
            ' A single server time is read once, stamped on every inserted row, and passed to the
            ' stored procedure.
            EntryOn = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
            SqlText = "INSERT INTO DataImportData (DataFrom, EntryOn, EntryBy, Field1, Field2, Field3, Field4, Field5, Field6, Field7, Field8, Field9, Field10, Field11, Field12, Field13, Field14, Field15, Field16) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            Cursor = Cursors.WaitCursor
            ImportCmd.CommandType = CommandType.Text
            ImportCmd.CommandText = SqlText
            Try
                If Conn.State <> ConnectionState.Open Then Conn.Open()
                Dim ImportTrans As OleDbTransaction = Conn.BeginTransaction()
                ImportCmd.Transaction = ImportTrans
                Try
                    For r As Integer = 0 To DataGridView1.Rows.Count - 1
                        ' Rows from Access are marked with DataFrom "P"; the text path uses
                        ' MachineName instead.
                        AddImportParameters(ImportCmd, "P", EntryOn, r, DataGridView1("Field16", r).Value)
                        i = ImportCmd.ExecuteNonQuery
                    Next
                    ImportTrans.Commit()
                Catch
                    ImportTrans.Rollback()
                    Throw
                Finally
                    ImportCmd.Transaction = Nothing
                End Try
                ' Clears the insert parameters so the command can be reused for the two-parameter
                ' procedure call.
                ImportCmd.Parameters.Clear()

                ' Source rows are deleted only after the insert has committed, so a failed insert
                ' leaves the Access table untouched.
                DeleteSourceRecordAccess(TextBoxAccessFileUserName.Text, TextBoxAccessFilePassword.Text, ComboBoxAccessFileTableName.Text)
                ' Runs after the commit and outside any transaction.
                ImportCmd.CommandText = "exec spUpdatePathologyDataWithImportedData ?, ?;"
                ImportCmd.Parameters.AddWithValue("@EntryOn", CStr(EntryOn))
                ImportCmd.Parameters.AddWithValue("@UserName", UserName)
                i = ImportCmd.ExecuteNonQuery
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Conn.Close()
                Exit Sub
            End Try

            Conn.Close()

            DataGridView1.Rows.Clear()
            Me.Cursor = Cursors.Default
        Else
            TextImportFailed = False
            SaveTextFileImportedData()
            If TextImportFailed Then Exit Sub
        End If

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Expands each non-Duplicate grid row into one INSERT per comma piece of Field16, all in one
    ''' transaction, then runs the same stored procedure. Any failure sets TextImportFailed.
    ''' </summary>
    Private Sub SaveTextFileImportedData()
        Dim NewStr As String = ""
        Dim i As Integer = 0
        Dim cmd As OleDbCommand
        Dim EntryOn As Date
        Dim reportline As String()
        cmd = New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)
        If NotValidData() Then Exit Sub
        EntryOn = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")

        ' The first pass only counts rows to insert, so nothing opens when the total is zero. A
        ' non-Duplicate row with Field16 "a,b" counts 2. An empty Field16 still counts 1, since
        ' splitting it yields one empty piece.
        Dim ImportRowCount As Integer = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            reportline = DataGridView1("Field16", i).Value.ToString.Split(",")
            For j As Integer = 0 To UBound(reportline)
                ' A row with no Tag compares as not equal to "Duplicate", so untagged rows are
                ' imported.
                If DataGridView1.Rows(i).Tag <> "Duplicate" Then
                    ImportRowCount = ImportRowCount + 1
                End If
            Next
        Next

        SqlText = "INSERT INTO DataImportData (DataFrom, EntryOn, EntryBy, Field1, Field2, Field3, Field4, Field5, Field6, Field7, Field8, Field9, Field10, Field11, Field12, Field13, Field14, Field15, Field16) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

        If ImportRowCount = 0 Then Exit Sub

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        Try
            If Conn.State <> ConnectionState.Open Then Conn.Open()
            Dim ImportTrans As OleDbTransaction = Conn.BeginTransaction()
            cmd.Transaction = ImportTrans
            Try
                For i = 0 To DataGridView1.Rows.Count - 1
                    reportline = DataGridView1("Field16", i).Value.ToString.Split(",")
                    For j As Integer = 0 To UBound(reportline)
                        If DataGridView1.Rows(i).Tag <> "Duplicate" Then
                            ' Field1 to Field15 repeat for each piece. For example, Field16 "x,y"
                            ' writes two rows that differ only in Field16, "x" and "y".
                            AddImportParameters(cmd, MachineName, EntryOn, i, reportline(j))
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                Next
                ImportTrans.Commit()
            Catch
                ImportTrans.Rollback()
                Throw
            Finally
                cmd.Transaction = Nothing
            End Try
            cmd.Parameters.Clear()
            ' The procedure runs after the commit, so its failure does not undo the inserted rows,
            ' though it still sets TextImportFailed.
            cmd.CommandText = "exec spUpdatePathologyDataWithImportedData ?, ?;"
            cmd.Parameters.AddWithValue("@EntryOn", CStr(EntryOn))
            cmd.Parameters.AddWithValue("@UserName", UserName)
            i = cmd.ExecuteNonQuery
        Catch ex As Exception
            ' Tells the import button to skip its success message.
            TextImportFailed = True
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        DataGridView1.Rows.Clear()
    End Sub
End Class
