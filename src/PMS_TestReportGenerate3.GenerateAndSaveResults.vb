Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.DateTime
Imports ClassLibrary

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and stores the report for the chosen track and report. It refuses approved reports,
    ''' warns on the WBC total and saves the typed results. It then takes patient and doctor from
    ''' spDynamicTestReport and replaces the GeneratedReports row for this track, report code and
    ''' format. Afterwards it moves ticked images, saves culture results when ticked, shows the
    ''' report and refreshes the lists.
    ''' </summary>
    Private Sub ButtonGenerateReport_Click(sender As Object, e As EventArgs) Handles ButtonGenerateReport.Click
        ' The patient id is filled by TextBoxTrackNumber_TextChanged, so a track with no
        ' registration leaves it blank and the click does nothing.
        If ComboBoxReportName.Text = "" Or TextBoxPatientId.Text = "" Then Exit Sub
        Dim iReportStatus As String
        SingleQuoteReplace(Me)
        ' Looked up by the same key the delete below uses: track, report code and format, where a
        ' blank test code means format "auto". The coalesce turns a NULL status into an empty
        ' string, and Trim lets that compare equal to "".
        iReportStatus = GetSingleData("GeneratedReports", "ReportStatus",
                                      "Select coalesce(ReportStatus,'') ReportStatus from GeneratedReports " &
                                      "Where TrackNumber='" & TextBoxTrackNumber.Text &
                                      "' and ReportCode='" & ReportCode &
                                      "' and ReportFormat='" & IIf(TextBoxTestCode.Text.Trim = "", "auto",
                                                                   TextBoxTestCode.Text) & "'").Trim


        ' An approved report is never rebuilt, but the track's test items are still flagged as
        ' generated before leaving.
        If iReportStatus = "Approved" Then
            UpdateRegistrationItems(TextBoxTrackNumber.Text)
            MessageBox.Show("Report already approved, you can not modify", belnelor)
            Exit Sub

        End If
        ' Only a warning: answering Yes builds the report even when the differential does not
        ' total 100.
        If IsWBCProfileOK() = False Then
            If MessageBox.Show("Check WBC Profile Value! Continue?", belnelor, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Try
            ' Results are written before any report row is touched. An exception here goes
            ' straight to the Catch, so the old GeneratedReports row stays as it was.
            SavePathologyTestResult()
            Me.Cursor = Cursors.WaitCursor

            ' Only built here, not run; it is later put in front of the insert so both go out as
            ' one batch.
            Dim DeleteText As String = "Delete From GeneratedReports" &
                      " where TrackNumber='" & TextBoxTrackNumber.Text &
                      "' and ReportCode='" & ReportCode &
                      "' and ReportFormat = '" & IIf(TextBoxTestCode.Text.Trim = "", "auto",
                                                     TextBoxTestCode.Text) & "';"
            ' Only PatientID and DOCTOR_CODE of the first returned row are used. If the procedure
            ' returns no rows, Rows(0) throws, and the Catch shows the message before anything is
            ' deleted.
            SqlText = "Exec spDynamicTestReport '" & TextBoxTrackNumber.Text & "','" & ReportCode & "'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            dsTestReportGenerate.EnforceConstraints = False
            ' Clearing matters because the insert reads row 0. A table left from an earlier
            ' generation would otherwise keep the previous track's row first.
            If dsTestReportGenerate.Tables("DynamicReportsGenerate") IsNot Nothing Then dsTestReportGenerate.Tables("DynamicReportsGenerate").Clear()
            da.Fill(dsTestReportGenerate, "DynamicReportsGenerate")

            ' Blank editors get a single dot, so each one whose Rtf is stored holds at least one
            ' character.
            If RichTextBoxStudyName1.Text.Trim = "" Then RichTextBoxStudyName1.Text = "."
            If RichTextBoxDose1.Text.Trim = "" Then RichTextBoxDose1.Text = "."
            If RichTextBoxClinicalHistory.Text.Trim = "" Then RichTextBoxClinicalHistory.Text = "."
            If RichTextBoxComments.Text.Trim = "" Then RichTextBoxComments.Text = "."
            If RichTextBoxFindings.Text.Trim = "" Then RichTextBoxFindings.Text = "."
            If RichTextBoxReportFooter.Text.Trim = "" Then RichTextBoxReportFooter.Text = "."

            With dsTestReportGenerate.Tables("DynamicReportsGenerate")
                ' Stays 0 throughout: the result table is read only at its first row.
                Dim ivCount As Integer
                ivCount = 0
                ' Insert for a report with no status yet. Rtf text has its quotes doubled so the
                ' markup fits inside N'' literals. PF_Dose2 is always '1', and CommentsHead
                ' receives the clinical history editor. Each date joins one picker's date with
                ' another picker's long time string, is parsed back by CDate, then turned to text
                ' by concatenation. Check boxes become 'True' or 'False'. ReportByDoctor is the
                ' code looked up from the chosen doctor's name.
                SqlText =
                    "INSERT INTO GeneratedReports " &
                    "([ReportCode],[TrackNumber],[PatientID],[DOCTOR_CODE],[PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Dose2]," &
                    "[PF_Findings],[CommentsHead],[PF_Comments],[PF_ReportDateTime], ReportFooter,[EntryBy],[CultureReport],[DoubleImagePerRow]," &
                    "[ReportFormat],ReportByDoctor,GenerateMachineMac,SampleCollectionDate,LabID,Sample,IsComplicacy,Complicacy," &
                    "Advice,IsCompleted,IsReprocessed)" &
                    "VALUES('" & ReportCode & "','" & TextBoxTrackNumber.Text _
                    & "','" & .Rows(ivCount)("PatientID") _
                    & "','" & .Rows(ivCount)("DOCTOR_CODE") _
                    & "',N'" & RichTextBoxStudyName1.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxStudyName2.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxDose1.Rtf.Replace("'", "''") _
                    & "','1',N'" & RichTextBoxFindings.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxClinicalHistory.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxComments.Rtf.Replace("'", "''") _
                    & "','" & CDate(DateTimePickerReportDate.Value.Date & " " & DateTimePickerReportTime.Value.ToLongTimeString) _
                    & "','" & ReportFooterCode _
                    & "','" & UserName _
                    & "','" & CheckBoxCulture.Checked _
                    & "','" & CheckBoxDoubleImagePerRow.Checked _
                    & "','" & IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text) _
                    & "','" & GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME='" & ComboBoxReportByDoctor.Text & "'") _
                    & "','" & LogIn.ExistMacAddress() _
                    & "','" & CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString) _
                    & "','" & TextBoxLabID.Text _
                    & "',N'" & RichTextBoxSample.Text _
                    & "','" & CheckBoxIsComplicacy.Checked _
                    & "',N'" & TextBoxComplicacy.Text _
                    & "',N'" & ComboBoxAdvice.Text _
                    & "','" & CheckBoxIsCompleted.Checked _
                    & "','" & CheckBoxIsReprocessed.Checked & "')"
                ' Any remaining status, Approved having left earlier, means a report existed
                ' before. The row is recreated with ReportStatus reset to '', StatusBy the current
                ' user and StatusNote "Update - " plus the old status. For example, status X gives
                ' "Update - X".
                If iReportStatus <> "" Then
                    SqlText = "INSERT INTO GeneratedReports " &
                            "([ReportCode],[TrackNumber],[PatientID],[DOCTOR_CODE],[PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Dose2]," &
                            "[PF_Findings],[CommentsHead],[PF_Comments],[PF_ReportDateTime], ReportFooter,[EntryBy],[CultureReport],[DoubleImagePerRow]," &
                            "[ReportFormat],ReportByDoctor,GenerateMachineMac,SampleCollectionDate,LabID,Sample,IsComplicacy,Complicacy," &
                            "Advice,IsCompleted,IsReprocessed,ReportStatus, StatusBy, StatusNote)" &
                            "VALUES('" & ReportCode & "','" & TextBoxTrackNumber.Text _
                            & "','" & .Rows(ivCount)("PatientID") _
                            & "','" & .Rows(ivCount)("DOCTOR_CODE") _
                            & "',N'" & RichTextBoxStudyName1.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxStudyName2.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxDose1.Rtf.Replace("'", "''") _
                            & "','1',N'" & RichTextBoxFindings.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxClinicalHistory.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxComments.Rtf.Replace("'", "''") _
                            & "','" & CDate(DateTimePickerReportDate.Value.Date & " " & DateTimePickerReportTime.Value.ToLongTimeString) _
                            & "','" & ReportFooterCode _
                            & "','" & UserName _
                            & "','" & CheckBoxCulture.Checked _
                            & "','" & CheckBoxDoubleImagePerRow.Checked _
                            & "','" & IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text) _
                           & "','" & GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME='" & ComboBoxReportByDoctor.Text & "'") _
                            & "','" & LogIn.ExistMacAddress() _
                            & "','" & CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString) _
                            & "','" & TextBoxLabID.Text _
                            & "',N'" & RichTextBoxSample.Text _
                            & "','" & CheckBoxIsComplicacy.Checked _
                            & "',N'" & TextBoxComplicacy.Text _
                            & "',N'" & ComboBoxAdvice.Text _
                            & "','" & CheckBoxIsCompleted.Checked _
                            & "','" & CheckBoxIsReprocessed.Checked _
                            & "','','" & UserName _
                            & "','" & "Update - " & iReportStatus _
                            & "')"
                End If

                ' The old report is deleted in the same transaction as the insert, so a failing
                ' insert keeps it (closing the connection in the Catch rolls back).
                SqlText = DeleteText & SqlText
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.CommandText = SqlText
                Conn.Open()
                cmd.Transaction = Conn.BeginTransaction()
                ' Delete and insert run as one batch in one call. When no earlier report exists,
                ' the delete simply matches nothing.
                cmdresults = cmd.ExecuteNonQuery()
                cmd.Transaction.Commit()
                Conn.Close()
            End With
            ' Runs after the commit, so ticked images are moved only once the report row exists.
            ' The report name, not its code, becomes the images' ReportName.
            IncludeTrackLISImages(TextBoxTrackNumber.Text, ComboBoxReportName.Text)
            Me.Cursor = Cursors.Default
            ' Emptied again so the next generation starts with no leftover first row.
            dsTestReportGenerate.Tables("DynamicReportsGenerate").Clear()
            ' Only culture reports store the sensitivity grid. That method shows its own errors
            ' and does not throw, so the steps below still run.
            If CheckBoxCulture.Checked Then
                SaveAntibioticTestResult(TextBoxTrackNumber.Text, ReportCode)

            End If
            ' The format is passed with the same "auto" default used for the stored row, so it
            ' names the row just written.
            ShowPathologyReport(TextBoxTrackNumber.Text, ReportCode, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text), ComboBoxReportFormat.Text, True, ComboBoxTrackTestImages.Text, CheckBoxReportPrint.Checked, CheckBoxPad.Checked, False)
            ' Flags the registered items, lists the reports again so the new one shows ticked, and
            ' drops the track from the pending grid.
            UpdateRegistrationItems(TextBoxTrackNumber.Text)
            ShowReportList(TextBoxTrackNumber.Text)
            TextBoxTrackNumber.Focus()
            ClearPendingList()
        Catch ex As Exception
            ' The connection may still be open when the failure came during the transaction block
            ' or after it.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, belnelor)
            TextBoxTrackNumber.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Removes only the first pending row whose PendingTrack equals the current track.
    ''' </summary>
    Private Sub ClearPendingList()
        For i = 0 To DataGridView4.Rows.Count - 1
            If DataGridView4.Item("PendingTrack", i).Value = TextBoxTrackNumber.Text Then
                ' Exit For is required: removing a row shifts the rest up, and the loop bound was
                ' fixed at the start, so going on would index past the last row.
                DataGridView4.Rows.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one batch of UPDATE statements, one per ticked image row, joined by ';' and sent in a
    ''' single call. Two ticked images give two statements. The ReportName='LIS_IMAGE' condition
    ''' means only images still unassigned are moved.
    ''' </summary>
    Private Sub IncludeTrackLISImages(ByVal TrackNo As String, ByVal ReportName As String)
        Try
            SqlText = ""
            For i = 0 To DataGridViewTrackImages.Rows.Count - 1
                ' An empty cell converts to False, so only rows actually ticked are included.
                If CType(DataGridViewTrackImages.Item("Included", i).Value, Boolean) Then
                    SqlText = SqlText & "Update TrackImages set ReportName='" & ReportName _
                            & "' Where TrackNumber='" & TrackNo & "' and ImageName='" _
                            & DataGridViewTrackImages.Item("ImageName", i).Value & "' and ReportName='LIS_IMAGE';"

                End If
            Next
            ' With nothing ticked the method returns before opening the connection.
            If SqlText = "" Then Exit Sub
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlText
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            ' Reloads both image lists while the connection is still open. Moved images then leave
            ' the analyser grid and join the report's combo.
            getTrackReportImageList()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message)
            ' The Catch has already closed the connection; the close below serves the success path
            ' only.
            Exit Sub
        End Try
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

    ''' <summary>
    ''' Sends one UPDATE per test row in DataGridView1 and flags the track's test item (JobType 'T')
    ''' whose Description equals that row's ServiceCode. ShowTrackTests fills ServiceCode from that
    ''' same Description, so each row matches its own item.
    ''' </summary>
    Private Sub UpdateRegistrationItems(ByVal TrackNumber As String)
        SqlText = ""
        Try
            With DataGridView1
                ' An empty grid exits before an empty command would be run, and the connection is
                ' never opened.
                If .Rows.Count < 1 Then Exit Sub
                For i = 0 To .Rows.Count - 1
                    SqlText = SqlText & "update RegistrationItems set ReportGeneration = 1 where TrackNumber='" & TrackNumber & "' and JobType='T' and Description='" & .Item("ServiceCode", i).Value & "';"
                Next
            End With
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlText
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub


    Private Sub PopulatePMS_GeneratedReport_Footer(ByVal cbo As ComboBox)
        ' The union adds an empty title next to the Footer titles, so the user can choose no
        ' footer. UNION also drops duplicate titles.
        SqlText = "SELECT '' as Title union SELECT [Title] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("GeneratedReportFooter") IsNot Nothing Then dsTestReportGenerate.Tables("GeneratedReportFooter").Clear()
        da.Fill(dsTestReportGenerate, "GeneratedReportFooter")
        PopulateComboV2(cbo, dsTestReportGenerate.Tables("GeneratedReportFooter"), "Title", "Title")
    End Sub

    Private Sub GenerateComoboTestResults()
        ' The results combo is made 5 pixels wider than the EstimatedValue column. Its list is
        ' loaded into ds, not dsTestReportGenerate.
        ComboBoxTestResults.Width = DataGridView1.Columns("EstimatedValue").Width + 5
        SqlText = "SELECT [TestTitle],[TestResult] FROM [ListCommonTestResults]"
        cmd = New OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd
        If ds.Tables("ListCommonTestResults") IsNot Nothing Then ds.Tables("ListCommonTestResults").Clear()
        da.Fill(ds, "ListCommonTestResults")
    End Sub

    ''' <summary>
    ''' The WBC differential counts in the grid (neutrophils, lymphocytes, monocytes or mid cells,
    ''' eosinophils, basophils) must add up to 100 %. A report without them passes.
    ''' </summary>
    Private Function IsWBCProfileOK() As Boolean
        ' Found records whether any differential row exists at all, which decides the result when
        ' none does.
        Dim Total As Double = 0, Found As Boolean = False
        For Each Row As DataGridViewRow In DataGridView1.Rows
            Dim TestName As String = (Row.Cells("TestName").Value & "").ToUpper
            ' Matching is by substring of the upper-cased test name, so every test whose name
            ' contains one of these parts is added to the total.
            If {"NEUTRO", "LYMPHO", "MONO", "MID", "EOSINO", "BASO"}.Any(Function(Part) TestName.Contains(Part)) Then
                Found = True
                ' Val reads the leading number of the text and gives 0 for text that does not
                ' start with one. For example, 60 + 30 + 6 + 3 + 1 gives 100.
                Total += Val(Row.Cells("EstimatedValue").Value)
            End If
        Next
        ' Rounding allows decimals: a total of 99.6 rounds to 100 and passes, while 98 fails.
        Return Not Found OrElse Math.Round(Total) = 100
    End Function

    ''' <summary>
    ''' Saves the results typed in DataGridView1 for the track: each test's TestResult row is
    ''' updated, or added when the track has none for that test yet.
    ''' </summary>
    Private Sub SavePathologyTestResult()
        Try
            ' One connection serves every row. The Finally closes it even on failure, and the
            ' exception still reaches the button handler, which then stops.
            Conn.Open()
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' Rows without a test code are skipped, such as the grid's empty new row.
                If Row.Cells("TestCode").Value & "" = "" Then Continue For
                cmd = New OleDbCommand("update TestResult set EstimatedValue=?, TestBy=?, TestDate=getdate() where TestCode=? and TrackNumber=?", Conn)
                For Each Value As Object In New Object() {Row.Cells("EstimatedValue").Value & "", UserName, Row.Cells("TestCode").Value & "", TextBoxTrackNumber.Text}
                    ' OleDb ignores the "?" names and binds by position. The array order must
                    ' therefore match the placeholders: value, user, test code, track.
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                ' Zero updated rows means the track has no result for this test yet. The same
                ' command and parameters are reused for the insert, whose column list follows the
                ' same order.
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "insert into TestResult (EstimatedValue, TestBy, TestDate, TestCode, TrackNumber) values (?,?,getdate(),?,?)"
                    cmdresults = cmd.ExecuteNonQuery()
                End If
            Next
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the report's culture sensitivity grid in CultureTestResult, one row per antibiotic
    ''' with a result against bacteria A, B or C, where spPatientCultureReport reads it.
    ''' </summary>
    Private Sub SaveAntibioticTestResult(ByVal TrackNumber As String, ByVal ReportCode As String)
        Try
            ' Every earlier row for this track and report is deleted first, and the grid is
            ' written again in full. Errors are shown here and not rethrown. Statements already
            ' run before an error stay in place, because none of this runs in a transaction.
            Conn.Open()
            cmd = New OleDbCommand("delete from CultureTestResult where TrackNumber=? and ReportCode=?", Conn)
            cmd.Parameters.AddWithValue("?", TrackNumber)
            cmd.Parameters.AddWithValue("?", ReportCode)
            cmdresults = cmd.ExecuteNonQuery()
            For Each Row As DataGridViewRow In DataGridView2.Rows
                ' A row is kept if any of A, B or C holds text. Concatenating three empty cells
                ' with "" gives "", which skips the row.
                If Row.Cells("A").Value & Row.Cells("B").Value & Row.Cells("C").Value & "" = "" Then Continue For
                cmd = New OleDbCommand("insert into CultureTestResult (TrackNumber, ReportCode, AntibioticName, MIC, BacteriaA, ResultA, BacteriaB, ResultB, BacteriaC, ResultC) values (?,?,?,?,?,?,?,?,?,?)", Conn)
                ' The three bacteria names come from the combos and are the same for every row.
                ' The MIC value is taken from the MICA column.
                For Each Value As Object In New Object() {TrackNumber, ReportCode, Row.Cells("Antibiotics").Value & "", Row.Cells("MICA").Value & "", ComboBoxBacteriaA.Text, Row.Cells("A").Value & "", ComboBoxBacteriaB.Text, Row.Cells("B").Value & "", ComboBoxBacteriaC.Text, Row.Cells("C").Value & ""}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                cmdresults = cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Lists the reports of the track, ticked when generated: those already generated and those
    ''' holding one of the track's tests (TestSetup.TEST_REPORTS has the report codes).
    ''' </summary>
    Private Sub ShowReportList(ByVal TrackNumber As String)
        ' Generated is 1 when the report already has a GeneratedReports row for the track. A
        ' report is listed when it was generated, or when one of the track's results belongs to a
        ' test whose TEST_REPORTS text contains the report code.
        SqlText = "select Name as Reports, case when Code in (select ReportCode from GeneratedReports where TrackNumber=?) then 1 else 0 end as Generated from TestReports where Code in (select ReportCode from GeneratedReports where TrackNumber=?) or exists (select 1 from TestResult r inner join TestSetup t on r.TestCode=t.TEST_CODE where r.TrackNumber=? and t.TEST_REPORTS like '%' + TestReports.Code + '%')"
        cmd = New OleDbCommand(SqlText, Conn)
        ' All three placeholders take the track number, bound by position, so the parameter is
        ' added three times.
        For p As Integer = 1 To 3
            cmd.Parameters.AddWithValue("?", TrackNumber)
        Next
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("TrackReportList") IsNot Nothing Then dsTestReportGenerate.Tables("TrackReportList").Clear()
        da.Fill(dsTestReportGenerate, "TrackReportList")
        ' The grid is rebuilt from scratch, so reports no longer matching disappear.
        DataGridViewReports.Rows.Clear()
        For Each Row As DataRow In dsTestReportGenerate.Tables("TrackReportList").Rows
            Dim r As Integer = DataGridViewReports.Rows.Add()
            DataGridViewReports("Generated", r).Value = CBool(Row("Generated"))
            DataGridViewReports("Reports", r).Value = Row("Reports")
        Next
    End Sub

    ''' <summary>
    ''' Lists the track's images: those of the chosen report in ComboBoxTrackTestImages, and the
    ''' analyser images not yet put in a report (ReportName LIS_IMAGE) in DataGridViewTrackImages.
    ''' </summary>
    Private Sub getTrackReportImageList()
        ' The union adds an empty first choice before the track's images for the chosen report
        ' name. Parameter names are ignored, so only the order counts.
        SqlText = "select '' as ImageName union select ImageName from TrackImages Where TrackNumber=? and ReportName=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        cmd.Parameters.AddWithValue("@ReportName", ComboBoxReportName.Text)
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("TrackReportImages") IsNot Nothing Then dsTestReportGenerate.Tables("TrackReportImages").Clear()
        da.Fill(dsTestReportGenerate, "TrackReportImages")
        PopulateComboV2(ComboBoxTrackTestImages, dsTestReportGenerate.Tables("TrackReportImages"), "ImageName", "ImageName")
        ' Images still marked LIS_IMAGE are the pool that IncludeTrackLISImages moves into a
        ' report.
        SqlText = "select ImageName from TrackImages Where TrackNumber=? and ReportName='LIS_IMAGE'"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("TrackLISImages") IsNot Nothing Then dsTestReportGenerate.Tables("TrackLISImages").Clear()
        da.Fill(dsTestReportGenerate, "TrackLISImages")
        DataGridViewTrackImages.Rows.Clear()
        For Each Row As DataRow In dsTestReportGenerate.Tables("TrackLISImages").Rows
            Dim r As Integer = DataGridViewTrackImages.Rows.Add()
            DataGridViewTrackImages("ImageName", r).Value = Row("ImageName")
            ' Every image starts unticked, so only images ticked after this load get moved.
            DataGridViewTrackImages("Included", r).Value = False
        Next
    End Sub

    ''' <summary>
    ''' A track number typed or picked from the pending list: its patient, reports and images are shown.
    ''' </summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Runs on every change of the text, so each typed character queries again.
        SqlText = "select r.PatientID, PatientName, PatientSex, PatientPhone2, PatientAddressLine1, PatientCity, PatientTrackAge, Ward, Bed, Cabin from Registration r inner join Patient p on r.PatientID=p.PatientId where r.TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("TrackPatient") IsNot Nothing Then dsTestReportGenerate.Tables("TrackPatient").Clear()
        da.Fill(dsTestReportGenerate, "TrackPatient")
        ' When the track has no registration, a blank row that is never added to the table
        ' supplies DBNull values. Appending "" turns these into empty strings, which clears the
        ' fields and the patient id.
        Dim Row As DataRow = If(dsTestReportGenerate.Tables("TrackPatient").Rows.Count > 0, dsTestReportGenerate.Tables("TrackPatient").Rows(0), dsTestReportGenerate.Tables("TrackPatient").NewRow())
        TextBoxPatientId.Text = Row("PatientID") & ""
        TextBoxPatientName.Text = Row("PatientName") & ""
        ComboBoxSex.Text = Row("PatientSex") & ""
        TextBoxMobile.Text = Row("PatientPhone2") & ""
        TextBoxPatientAddress.Text = Row("PatientAddressLine1") & ""
        TextBoxPatientCity.Text = Row("PatientCity") & ""
        Dim TrackAge As String = Row("PatientTrackAge") & ""
        ' Reads the age by character position: year in characters 1 to 3, month in 4 and 5, day in
        ' 6 and 7. For example, "0250612" gives 25, 6 and 12. Val drops leading zeros, and a
        ' shorter text gives 0.
        ComboBoxPatientAgeYear.Text = Val(Microsoft.VisualBasic.Left(TrackAge, 3))
        ComboBoxPatientAgeMonth.Text = Val(Mid(TrackAge, 4, 2))
        ComboBoxPatientAgeDay.Text = Val(Mid(TrackAge, 6, 2))
        TextBoxWard.Text = Row("Ward") & "" : TextBoxBed.Text = Row("Bed") & "" : TextBoxCabin.Text = Row("Cabin") & ""
        ' ShowTrackTests still filters by the ReportCode last chosen, so that report's tests are
        ' listed for the new track.
        ShowReportList(TextBoxTrackNumber.Text)
        getTrackReportImageList()
        ShowTrackTests()
    End Sub

    Private Sub ComboBoxReportName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReportName.SelectedIndexChanged
        ' While the combo is being bound its value is still the list row, not a code.
        ReportCode = If(TypeOf ComboBoxReportName.SelectedValue Is String, ComboBoxReportName.SelectedValue, "")
        ShowTrackTests()
        getData("Existing Record")
        ' A report kept as a Word document is fetched from the file server and filled in.
        If ReportCode <> "" AndAlso TextBoxPatientId.Text <> "" AndAlso GetSingleData("TestReports", "WordFileIncluded", "select coalesce(WordFileIncluded,0) as WordFileIncluded from TestReports where Code=?", ReportCode) <> "0" Then
            Try
                WordFileHandling1()
            Catch ex As Exception
                MessageBox.Show(ex.Message, belnelor)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists the tests of the chosen report that the track was registered for (its test items keep the
    ''' test code in Description), with the results saved so far, for the results to be typed in.
    ''' </summary>
    Private Sub ShowTrackTests()
        ' The grid is cleared first, so with no track or report it stays empty.
        DataGridView1.Rows.Clear()
        If TextBoxTrackNumber.Text = "" Or ReportCode = "" Then Exit Sub
        ' The LEFT JOIN keeps tests that have no saved result yet; they get an empty
        ' EstimatedValue. A test is listed when its TEST_REPORTS text contains the report code.
        ' Rows follow TestDisplayOrder.
        SqlText = "select t.TEST_CODE as TestCode, t.TEST_TITLE as TestName, t.TEST_TYPE, t.TEST_MIN_VALUE as TestMinValue, t.TEST_MAX_VALUE as TestMaxValue, r.EstimatedValue, t.TEST_NORMAL_RANGE as NormalRange, i.Description as ServiceCode from RegistrationItems i inner join TestSetup t on t.TEST_CODE=i.Description left join TestResult r on r.TrackNumber=i.TrackNumber and r.TestCode=t.TEST_CODE where i.TrackNumber=? and i.JobType='T' and t.TEST_REPORTS like '%' + ? + '%' order by t.TestDisplayOrder"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
        cmd.Parameters.AddWithValue("?", ReportCode)
        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("TrackTests") IsNot Nothing Then dsTestReportGenerate.Tables("TrackTests").Clear()
        da.Fill(dsTestReportGenerate, "TrackTests")
        For Each Row As DataRow In dsTestReportGenerate.Tables("TrackTests").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In dsTestReportGenerate.Tables("TrackTests").Columns
                ' Each query column is copied into the grid column of the same name. The grid must
                ' therefore have every one of them, or the lookup by name throws.
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
            ' Every listed test starts with ShowTest ticked.
            DataGridView1("ShowTest", r).Value = True
        Next
    End Sub
End Class
