Imports System.IO
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataExport
    Inherits System.Windows.Forms.Form

    ' The tests of the tracks: those chosen for the machine (TestSetup.TEST_MACHINE_1_EN), with
    ' the patient, the referring doctor and the charge, in DataGridView1's columns.
    Private Const TrackTestsSql As String = "select r.TrackNumber, r.PatientID as PatientId, r.PatientID as HealthCardNo, p.PatientName, t.TEST_CODE as TestCode, t.TEST_TITLE as TestName, r.EntryOn, r.ReferredBy, d.Doctor_Name as DoctorName, dbo.getYearMonthDayAge(coalesce(r.PatientTrackAge,'')) as PatientAge, p.PatientSex, ri.Amount " &
        "from Registration r inner join RegistrationItems ri on ri.TrackNumber=r.TrackNumber and ri.JobType='T' inner join TestSetup t on t.TEST_CODE=ri.Description left outer join Patient p on p.PatientId=r.PatientID left outer join DoctorSetup d on d.DOCTOR_CODE=r.ReferredBy where coalesce(t.TEST_MACHINE_1_EN,0)=1 and "

    ''' <summary>
    ''' Fills the test list from TestSetup, loads the two export file names, shows the IP and sets
    ''' the default time range; any failure is shown in a message box and the rest of the setup is
    ''' skipped.
    ''' </summary>
    Private Sub PMS_DataExport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            SqlText = "select TEST_CODE, coalesce(TEST_MACHINE_1_EN,0) as TEST_MACHINE_1_EN, TEST_TITLE from TestSetup order by TEST_CODE"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            ' Clearing first keeps a second load from appending duplicate tests to the table.
            If ds.Tables("ExportTests") IsNot Nothing Then ds.Tables("ExportTests").Clear()
            da.Fill(ds, "ExportTests")
            DataGridView2.Rows.Clear()
            For Each Row As DataRow In ds.Tables("ExportTests").Rows
                ' The machine flag becomes the tick box value, so 1 is ticked and 0 is not.
                DataGridView2.Rows.Add(Row("TEST_CODE"), Val("" & Row("TEST_MACHINE_1_EN")) <> 0, Row("TEST_TITLE"))
            Next
            CountSelectedTests()
            ' File numbers 5 and 6 are the rows that ButtonSave_Click writes back for File 1 and
            ' File 2.
            TextBoxFile1.Text = GetSingleData("DataImport", "FileName", "select FileName from DataImport where FileNo='5'")
            TextBoxFile2.Text = GetSingleData("DataImport", "FileName", "select FileName from DataImport where FileNo='6'")
            TextBoxIP.Text = IP
            DateTimePickerTimeFrom.Value = Now.Date
            ' Midnight plus one day minus one second gives 23:59:59, so the default range covers
            ' the whole day; only the time part of these pickers is used.
            DateTimePickerTimeTo.Value = Now.Date.AddDays(1).AddSeconds(-1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub CountSelectedTests()
        ' A cell with no value counts as unticked, so the total is the number of rows ticked for
        ' the machine.
        TextBoxNoofselectedTests.Text = DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) CBool(If(r.Cells("TEST_MACHINE_1_EN").Value, False)))
    End Sub

    Private Sub CountTests()
        ' Counts distinct codes, not rows: rows with codes A, B and A give 2.
        LabelNumberofTests.Text = "Number of Different Tests: " & DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) "" & r.Cells("TestCode").Value).Distinct().Count()
    End Sub

    ''' <summary>
    ''' Condition is appended to TrackTestsSql, which ends in "and ", and each ? is bound to Values
    ''' in order, because OleDb parameters match by position, not name.
    ''' </summary>
    Private Sub AddTrackTests(ByVal Condition As String, ByVal ParamArray Values() As Object)
        cmd = New OleDbCommand(TrackTestsSql & Condition & " order by r.TrackNumber, t.TEST_CODE", Conn)
        For Each Value As Object In Values : cmd.Parameters.AddWithValue("@Value", Value) : Next
        da.SelectCommand = cmd
        ' Cleared so Fill does not append rows from an earlier query, which ButtonAddTrack_Click
        ' reads after this call.
        If ds.Tables("ExportTrackTests") IsNot Nothing Then ds.Tables("ExportTrackTests").Clear()
        da.Fill(ds, "ExportTrackTests")
        For Each Row As DataRow In ds.Tables("ExportTrackTests").Rows
            ' A track and test already in the list is skipped, so showing or adding the same track
            ' twice does not duplicate rows.
            If DataGridView1.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("TrackNumber").Value = Row("TrackNumber") And r.Cells("TestCode").Value = Row("TestCode")) Then Continue For
            Dim i As Integer = DataGridView1.Rows.Add()
            For Each Column As DataGridViewColumn In DataGridView1.Columns
                ' Each grid column is filled from the query column of the same name, so every
                ' DataGridView1 column name must be one the query returns.
                DataGridView1(Column.Name, i).Value = Row(Column.Name)
            Next
        Next
        CountTests()
    End Sub

    ' The tracks registered between the dates and times.
    Private Sub ButtonShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonShow.Click
        ' The list is replaced here, while ButtonAddTrack_Click adds to it.
        DataGridView1.Rows.Clear()
        ' The date comes from one picker and the time from another, so a From date with time 08:30
        ' starts the range at 08:30 that day; both ends are inclusive.
        AddTrackTests("r.EntryOn>=? and r.EntryOn<=?", DTPFrom.Value.Date + DateTimePickerTimeFrom.Value.TimeOfDay, DTPTo.Value.Date + DateTimePickerTimeTo.Value.TimeOfDay)
    End Sub

    ' One track: its patient and tests shown, the tests ticked for the machine added to the list.
    Private Sub ButtonAddTrack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAddTrack.Click
        ' The track number text is bound as the single parameter.
        AddTrackTests("r.TrackNumber=?", TextBoxTrackNumber.Text)
        DataGridView3.Rows.Clear()
        ' DataGridView3 gets every test the query returns for the track, including tests already
        ' listed; all rows share the patient, so the boxes hold the same values after the last
        ' row.
        For Each Row As DataRow In ds.Tables("ExportTrackTests").Rows
            DataGridView3.Rows.Add(Row("TestCode"), True, Row("TestName"))
            TextBoxPatientID.Text = "" & Row("PatientId")
            TextBoxPatientName.Text = "" & Row("PatientName")
            TextBoxHealthCard.Text = "" & Row("HealthCardNo")
        Next
        If DataGridView3.Rows.Count = 0 Then MessageBox.Show("No test of this track is set for export", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub ButtonDeleteRecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDeleteRecord.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Removing the row raises RowsRemoved, which recounts the tests.
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Also raised by Rows.Clear in ButtonShow_Click, so the count stays current when the list
        ' is replaced.
        CountTests()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on the row header gives column index -1 and does not change the search column.
        If e.ColumnIndex < 0 Then Exit Sub
        ' col is the column that TextBoxSearchValue_TextChanged filters on.
        col = e.ColumnIndex
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(col).HeaderText
    End Sub

    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' A key typed on the grid replaces the search text, which runs the filter through
        ' TextChanged.
        TextBoxSearchValue.Text = e.KeyChar
        TextBoxSearchValue.Focus()
        ' The caret goes to the end so further typing adds to the character just typed.
        TextBoxSearchValue.Select(TextBoxSearchValue.Text.Length, 0)
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxSearchValue.TextChanged
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Matches on a case-insensitive prefix, so "ab" shows "ABC"; empty text shows every
            ' row because every string starts with "".
            Row.Visible = ("" & Row.Cells(col).Value).StartsWith(TextBoxSearchValue.Text, StringComparison.OrdinalIgnoreCase)
        Next
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' The tick is committed first; otherwise the cell still holds its old value when the count
        ' is taken.
        DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        CountSelectedTests()
    End Sub

    ' The tests ticked for the machine and the two export files.
    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSave.Click
        ' Writes each row's tick to TestSetup and both file names to DataImport.
        Try
            Conn.Open()
            For Each Row As DataGridViewRow In DataGridView2.Rows
                ' One update per row with no transaction, so if one fails, the rows already
                ' written stay written and the rest are skipped.
                cmd = New OleDbCommand("update TestSetup set TEST_MACHINE_1_EN=? where TEST_CODE=?", Conn)
                cmd.Parameters.AddWithValue("@Selected", CBool(If(Row.Cells("TEST_MACHINE_1_EN").Value, False)))
                cmd.Parameters.AddWithValue("@TestCode", Row.Cells("Test_Code").Value)
                cmd.ExecuteNonQuery()
            Next
            ' Each pair is file number and path: 5 is File 1 and 6 is File 2, as read in the Load
            ' handler.
            For Each File As String() In {New String() {"5", TextBoxFile1.Text}, New String() {"6", TextBoxFile2.Text}}
                cmd = New OleDbCommand("update DataImport set FileName=? where FileNo=?", Conn)
                cmd.Parameters.AddWithValue("@FileName", File(1))
                cmd.Parameters.AddWithValue("@FileNo", File(0))
                cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Closes the connection on failure as well.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ' A record as the setup of the file says: STX and the header text, the fields apart by "|",
    ' the result text, the checksum (hex or decimal) and a CR LF or a CR.
    Private Function ExportRecord(ByVal Fields As IEnumerable(Of String), ByVal STX As CheckBox, ByVal Header As TextBox, ByVal Result As TextBox, ByVal CheckSum As CheckBox, ByVal CheckSumFormat As ComboBox, ByVal CRLF As CheckBox) As String
        ' The checksum covers the header, fields and result text; STX and the line end are added
        ' afterwards and are not included.
        Dim Record As String = Header.Text & String.Join("|", Fields) & Result.Text
        If CheckSum.Checked Then
            ' Sums the character codes modulo 256: "AB" gives 65 + 66 = 131.
            Dim Sum As Integer = Record.Sum(Function(c) AscW(c)) Mod 256
            ' 131 is written as "131" in decimal or "83" in hex; decimal is padded to three
            ' digits, so 7 gives "007". Any format text other than "Decimal" gives hex.
            Record &= IIf(CheckSumFormat.Text = "Decimal", Sum.ToString("000"), Sum.ToString("X2"))
        End If
        Return IIf(STX.Checked, Chr(2), "") & Record & IIf(CRLF.Checked, vbCrLf, vbCr)
    End Function

    ' File 1: a record per test, of the columns named in Col1..Col10 (all columns when none is).
    Private Function ExportData() As Integer
        ' Column names are trimmed and blanks are dropped, keeping the box order; a name that is
        ' not a grid column throws when the rows are read.
        Dim Columns As List(Of String) = {TextBoxFile1Col1, TextBoxFile1Col2, TextBoxFile1Col3, TextBoxFile1Col4, TextBoxFile1Col5, TextBoxFile1Col6, TextBoxFile1Col7, TextBoxFile1Col8, TextBoxFile1Col9, TextBoxFile1Col10}.Select(Function(t) t.Text.Trim).Where(Function(t) t <> "").ToList()
        If Columns.Count = 0 Then Columns = DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToList()
        Dim Records As New System.Text.StringBuilder
        ' Rows hidden by the search filter are still exported.
        For Each Row As DataGridViewRow In DataGridView1.Rows
            Records.Append(ExportRecord(Columns.Select(Function(c) Convert.ToString(Row.Cells(c).Value)), CheckBoxFile1STX, TextBoxFile1STX, TextBoxFile1Res1, CheckBoxFile1CheckSum, ComboBoxCheckSum1Format, CheckBoxFile1CRLF))
        Next
        ' The file is overwritten, not appended to.
        File.WriteAllText(TextBoxFile1.Text, Records.ToString)
        Return DataGridView1.Rows.Count
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            MessageBox.Show(ExportData() & " records exported", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ' File 2: a record per track (its tests apart by "^") or, with Individual Test, per test;
    ' Patient Details adds the patient's ID, name, age, sex and referring doctor.
    Private Sub ButtonExportWithDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonExportWithDetails.Click
        Try
            Dim Records As New System.Text.StringBuilder
            Dim Tracks As New List(Of List(Of DataGridViewRow))
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' Rows are grouped by track text, in order of first appearance; with Individual
                ' Test ticked, no group matches, so each row becomes its own record.
                Dim Track As List(Of DataGridViewRow) = Tracks.FirstOrDefault(Function(t) Not CheckBoxIndividualTest.Checked AndAlso "" & t(0).Cells("TrackNumber").Value = "" & Row.Cells("TrackNumber").Value)
                If Track Is Nothing Then Track = New List(Of DataGridViewRow) : Tracks.Add(Track)
                Track.Add(Row)
            Next
            For Each Track As List(Of DataGridViewRow) In Tracks
                Dim First As DataGridViewRow = Track(0)
                ' Track fields come from the group's first row. Rows T1/A, T1/B and T2/C give
                ' "T1|A^B" and "T2|C".
                Dim Fields As New List(Of String) From {"" & First.Cells("TrackNumber").Value}
                If CheckBoxPatientDetails.Checked Then
                    For Each Column As String In {"PatientId", "PatientName", "PatientAge", "PatientSex", "DoctorName"}
                        Fields.Add("" & First.Cells(Column).Value)
                    Next
                End If
                Fields.Add(String.Join("^", Track.Select(Function(r) Convert.ToString(r.Cells("TestCode").Value))))
                If CheckBoxIndividualTest.Checked Then Fields.Add("" & First.Cells("TestName").Value)
                Records.Append(ExportRecord(Fields, CheckBoxFile2STX, TextBoxFile2STX, TextBoxFile2Res1, CheckBoxFile2CheckSum, ComboBoxCheckSum2Format, CheckBoxFile2CRLF))
            Next
            File.WriteAllText(TextBoxFile2.Text, Records.ToString)
            ' The count is the number of records written, one per group.
            MessageBox.Show(Tracks.Count & " records exported", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonFile1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFile1.Click
        ' Both file buttons share one dialog; the path is stored in DataImport only by
        ' ButtonSave_Click.
        If SaveFileDialogExport.ShowDialog = DialogResult.OK Then TextBoxFile1.Text = SaveFileDialogExport.FileName
    End Sub

    Private Sub ButtonFile2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFile2.Click
        If SaveFileDialogExport.ShowDialog = DialogResult.OK Then TextBoxFile2.Text = SaveFileDialogExport.FileName
    End Sub

    ' Automatic export: every tick the day's tracks are listed and written to File 1.
    Private Sub CheckBoxAutoExport_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxAutoExport.CheckedChanged
        ' The timer runs only while the box is ticked.
        Timer1.Enabled = CheckBoxAutoExport.Checked
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            ' Only the dates are set to today; the times keep the values in the time pickers.
            DTPFrom.Value = Now.Date
            DTPTo.Value = Now.Date
            ButtonShow_Click(ButtonShow, EventArgs.Empty)
            ' Each tick overwrites File 1 with the list just shown.
            ExportData()
        Catch ex As Exception
            ' Unticking stops the timer before the message appears, so a repeating error does not
            ' open a message box on every tick.
            CheckBoxAutoExport.Checked = False
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub LabelFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelFile.Click
        Using Dialog As New OpenFileDialog With {.CheckFileExists = True}
            ' CheckFileExists only accepts an existing file.
            If Dialog.ShowDialog = DialogResult.OK Then TextBoxFile.Text = Dialog.FileName
        End Using
    End Sub

    ' A picture chosen to send is shown.
    Private Sub TextBoxFile_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxFile.TextChanged
        ' Cleared first, so a file that is not an image, or a missing one, leaves no picture.
        PictureBoxDicom.Image = Nothing
        If {".bmp", ".gif", ".jpg", ".jpeg", ".png"}.Contains(Path.GetExtension(TextBoxFile.Text).ToLower) AndAlso File.Exists(TextBoxFile.Text) Then
            ' The image is read from a copy of the bytes in memory rather than from the file
            ' itself; only these five extensions are shown, in any letter case.
            PictureBoxDicom.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(TextBoxFile.Text)))
        End If
    End Sub

    ' Sends the chosen file to the file receiver at the IP address and port typed.
    Private Sub ButtonSendImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSendImage.Click
        If Not File.Exists(TextBoxFile.Text) Then
            MessageBox.Show("Select a file", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Val gives 0 for port text that is not a number; the connection then fails and its error
        ' message is shown in place of "File Sent".
        MessageBox.Show(SendFile(TextBoxIP.Text, Val(TextBoxPort.Text), TextBoxFile.Text), belnelor)
    End Sub
End Class
