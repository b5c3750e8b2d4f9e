' Loads and saves a patient's generated report: the report footer, the saved report text, patient
' and registration details, and a chart of time against area for a sample. Most queries go through
' the command, adapter, dataset and connection held by RegisterMicrosoftVisualStudio, and each
' query clears its named dataset table before refilling it. getData and ShowPathologyReport both
' read the test code from TextBoxTestCode and fall back to "auto" when it is blank, so a saved
' report and a shown report refer to the same format. Report layouts and report display are handed
' to one PMS_TestReportGenerate3 that is created on first use.
Imports System.Drawing.Printing
Imports System.Linq.Expressions
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports i00SpellCheck.SpellCheckFormExtension
Partial Public Class PMS_TestReportGenerate
    Inherits System.Windows.Forms.Form

    Private Sub ComboBoxGeneratedReportFooter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxGeneratedReportFooter.SelectedIndexChanged
        Try
            ' formStatus is set to 1 only when the combo box gets focus, so a selection change
            ' that happens before the user has focused the box does not load a footer.
            If formStatus = 0 Then Exit Sub
            ' The query finds the predefined footer whose Title matches the chosen text, and the
            ' single "?" takes the one parameter added below.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText = "SELECT [Code],[Title],[PredefinedValue] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'" & " and Title=?"
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.Conn)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@Title", ComboBoxGeneratedReportFooter.Text)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.SelectCommand = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd

            ' DataAdapter.Fill adds rows to an existing table, so the table is cleared first;
            ' otherwise Rows(0) could still hold an earlier footer.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PathologyReportGenerateFooter1") IsNot Nothing Then ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PathologyReportGenerateFooter1").Clear()
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.Fill(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds, "PathologyReportGenerateFooter1")

            ' If no footer matches, the footer text and ReportFooterCode keep their previous
            ' values. If several match, the first row wins.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PathologyReportGenerateFooter1").Rows.Count > 0 Then
                RichTextBoxReportFooter.Rtf = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PathologyReportGenerateFooter1").Rows(0)("PredefinedValue")
                ReportFooterCode = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PathologyReportGenerateFooter1").Rows(0)("Code")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub ButtonUpdatePatientInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' Only the "Administrator" user type can update patient info; for any other user the click
        ' does nothing and no message is shown.
        If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserType = "Administrator" Then UpdatePatientInfo()
    End Sub
    Private Sub RichTextBoxClinicalHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxClinicalHistory.KeyDown
        ' Each of the three text editors passes its key events to the shared getAutoRTF helper
        ' along with the box itself.
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.getAutoRTF(RichTextBoxClinicalHistory, e)
    End Sub
    Private Sub RichTextBoxFindings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxFindings.KeyDown
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.getAutoRTF(RichTextBoxFindings, e)
    End Sub
    Private Sub RichTextBoxComments_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxComments.KeyDown
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.getAutoRTF(RichTextBoxComments, e)
    End Sub
    Private Sub ButtonFontTimeNewRoman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFontTimeNewRoman.Click
        ' Only the font family changes. SelectionFont can be Nothing, for example over text with
        ' mixed fonts, so the size falls back to the control's own font size.
        rtb.SelectionFont = New Font("Times New Roman", If(rtb.SelectionFont IsNot Nothing, rtb.SelectionFont.Size, rtb.Font.Size))
    End Sub
    Private Sub ButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dialog As New FontDialog
        If dialog.ShowDialog = DialogResult.OK Then
            ' With no text selected, the chosen font applies to the whole control rather than to
            ' the caret position.
            If rtb.SelectionLength = 0 Then
                rtb.Font = dialog.Font
            Else
                rtb.SelectionFont = dialog.Font
            End If
        End If
    End Sub
    Private Sub ComboBoxGeneratedReportFooter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxGeneratedReportFooter.GotFocus
        ' This arms the footer SelectionIndexChanged handler, which exits while formStatus is 0.
        formStatus = 1
    End Sub
    Private Sub RichTextBoxClinicalHistory_TextChanged(sender As Object, e As EventArgs) Handles RichTextBoxClinicalHistory.TextChanged

    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    Private Sub ComboBoxTestResults_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTestResults.SelectedIndexChanged

    End Sub
    Private Sub CheckBoxChart_CheckedChanged(sender As Object, e As EventArgs)
        ' The chart's visibility simply follows the check box.
        Chart1.Visible = CheckBoxChart.Checked
    End Sub
    Private Sub ShowAreaChart(ByVal SampleID As String, ByVal pTestName As String)
        ' An empty test name exits before the chart is touched, so the previous series stays on
        ' screen.
        If pTestName = "" Then Exit Sub
        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.Series(0).ChartType = SeriesChartType.Spline
            Chart1.Series(0).LegendText = "Time (min.)"
            Chart1.Series(0).IsXValueIndexed = False
            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = True
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = DataVisualization.Charting.LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = 40
            Chart1.Series(0).SmartLabelStyle.MovingDirection = DataVisualization.Charting.LabelAlignmentStyles.Top
            ' The axes are fixed at X 0 to 6 in steps of 1 and Y 0 to 45 in steps of 7.5, giving
            ' six Y divisions whatever the data holds.
            Chart1.ChartAreas(0).AxisX.IsStartedFromZero = True
            Chart1.ChartAreas(0).AxisX.Minimum = 0
            Chart1.ChartAreas(0).AxisX.Maximum = 6
            Chart1.ChartAreas(0).AxisX.Interval = 1
            Chart1.ChartAreas(0).AxisX.IntervalType = DateTimeIntervalType.Number
            Chart1.ChartAreas(0).AxisY.Minimum = 0
            Chart1.ChartAreas(0).AxisY.Maximum = 45
            Chart1.ChartAreas(0).AxisY.Interval = 7.5
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Transparent
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Transparent

            ' The stored procedure takes the sample ID as its only positional parameter and
            ' returns rows with Time and Area columns.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText = "exec spPatientAreaChart ?"
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.Conn)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@SampleID", SampleID)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.SelectCommand = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("TestChart") IsNot Nothing Then ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("TestChart").Clear()
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.Fill(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds, "TestChart")
            Dim i As Integer = 0
            Chart1.Series(0).Points.Clear()
            Dim k As Double = 0.0, w As Double = 0.0
            For l = 0 To ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("TestChart").Rows.Count - 1
                k = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("TestChart").Rows(l)("Time")
                w = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("TestChart").Rows(l)("Area")
                ' Each row becomes a narrow peak of three points. For Time 2.5 and Area 30, the
                ' points are (2.3, 0), (2.5, 30) and (2.7, 0).
                Chart1.Series(0).Points.AddXY(k - 0.2, 0.0)
                Chart1.Series(0).Points.AddXY(k, w)
                Chart1.Series(0).Points.AddXY(k + 0.2, 0.0)
                ' i advances by 3 per row, so the label goes on the first point of each triple (0,
                ' 3, 6, …), that is, the zero point just left of the peak, and shows the time,
                ' e.g. "    2.5".
                Chart1.Series(0).Points(i).Label = "    " & k
                i = i + 3
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' Double-clicking a row header copies that row's test code and name.
        ' TextBoxTestCode_TextChanged reloads the saved report through getData when the code text
        ' changes.
        TextBoxTestCode.Text = DataGridView1.Item("TestCode", e.RowIndex).Value
        TextBoxTestName.Text = DataGridView1.Item("TestName", e.RowIndex).Value
    End Sub

    Private Sub TextBoxTestCode_TextChanged(sender As Object, e As EventArgs)
        getData("Existing Record")
    End Sub

    Private Sub CheckBoxSpellCheck_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBoxSpellCheck.Checked = True Then
            ' The same four editors are switched together, so spell checking is never on for only
            ' some of them.
            EnableSpellCheck(rtb)
            EnableSpellCheck(RichTextBoxFindings)
            EnableSpellCheck(RichTextBoxComments)
            EnableSpellCheck(RichTextBoxClinicalHistory)
        Else
            DisableSpellCheck(rtb)
            DisableSpellCheck(RichTextBoxFindings)
            DisableSpellCheck(RichTextBoxComments)
            DisableSpellCheck(RichTextBoxClinicalHistory)
        End If
    End Sub

    Private Sub ButtonReport_Click(sender As Object, e As EventArgs)
        ' ReportCode is the form's current report code; the test code and format are taken inside
        ' ShowPathologyReport.
        ShowPathologyReport(TextBoxTrackNumber.Text, ReportCode)
    End Sub

    Private Sub ComboBoxReportFormat_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Changing the format reloads the layout in the shared report generator.
        LoadReport(ComboBoxReportFormat.Text)
    End Sub

    ''' <summary>
    ''' Saves the patient details shown on the form, the age as a birth date counted back from
    ''' today, and the track's age, ward, bed and cabin.
    ''' </summary>
    Private Sub UpdatePatientInfo()
        ' Answering No leaves the database untouched.
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Each age part is zero-padded and cut to a fixed width. Year "5", month "3" and day "12"
        ' become "005" & "03" & "12" = "0050312". A year longer than three digits keeps only its
        ' last three.
        Dim TrackAge As String = Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2)
        ' Val of a blank box is 0, so a blank part subtracts nothing. Years are taken off first,
        ' then months, then days, counting back from today's date.
        Dim BirthDate As Date = Now.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        Try
            Conn.Open()
            ' Each array holds the SQL first and then its parameter values in the order of its "?"
            ' marks. OleDb binds parameters by position, so the "?" names added below do not
            ' matter but the order does.
            For Each Statement As Object() In New Object()() {
                    New Object() {"Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBirthDate=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, BirthDate, TextBoxPatientId.Text},
                    New Object() {"Update Registration set PatientTrackAge=?, Ward=?, Bed=?, Cabin=? where TrackNumber=?", TrackAge, TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, TextBoxTrackNumber.Text}}
                cmd = New OleDb.OleDbCommand(Statement(0), Conn)
                For p As Integer = 1 To Statement.Length - 1
                    cmd.Parameters.AddWithValue("?", Statement(p))
                Next
                ' Both statements run one after another on the connection opened above, and
                ' cmdresults keeps the affected-row count of the last one.
                cmdresults = cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            ' The connection is closed on failure as well, so the next Conn.Open does not meet an
            ' already open connection.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the saved report of the track in the chosen test format (TextBoxTestCode, or "auto"
    ''' for the whole report) into the editor, as ButtonGenerateReport stored it.
    ''' </summary>
    Private Sub getData(ByVal RecordType As String)
        Try
            SqlText = "select top 1 [PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Findings],CommentsHead,[PF_Comments],[PF_ReportDateTime],CultureReport,DoubleImagePerRow from GeneratedReports where ReportCode=? and TrackNumber=? and ReportFormat=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' The values follow the three "?" marks: report code, track number, then the test
            ' code, or "auto" when the code box is blank.
            For Each Value As Object In New Object() {ReportCode, TextBoxTrackNumber.Text, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text)}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            ' RecordType doubles as the dataset table name; the table is cleared first because
            ' Fill would otherwise add to any rows left from an earlier load.
            If ds.Tables(RecordType) IsNot Nothing Then ds.Tables(RecordType).Clear()
            da.Fill(ds, RecordType)
            ' When no saved report matches, the editors keep whatever they showed before.
            If ds.Tables(RecordType).Rows.Count < 1 Then Exit Sub
            With ds.Tables(RecordType).Rows(0)
                ' An assignment that fails, for instance on a database null, jumps to the Catch
                ' below and leaves the later fields unchanged.
                RichTextBoxStudyName1.Rtf = .Item("PF_StudyName1")
                RichTextBoxStudyName2.Rtf = .Item("PF_StudyName2")
                RichTextBoxDose1.Rtf = .Item("PF_Dose1")
                RichTextBoxFindings.Rtf = .Item("PF_Findings")
                RichTextBoxClinicalHistory.Rtf = .Item("CommentsHead")
                RichTextBoxComments.Rtf = .Item("PF_Comments")
                ' The date picker and time picker both take the same stored date-time value.
                DateTimePickerReportDate.Value = .Item("PF_ReportDateTime")
                DateTimePickerReportTime.Value = .Item("PF_ReportDateTime")
                CheckBoxCulture.Checked = .Item("CultureReport")
                CheckBoxDoubleImagePerRow.Checked = .Item("DoubleImagePerRow")
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' PMS_TestReportGenerate3 holds the report layouts and builds the reports; this form hands it
    ''' the format to load and the report to show.
    ''' </summary>
    Private ReportGenerator As PMS_TestReportGenerate3

    ''' <summary>
    ''' Only one generator is ever created; later calls reuse it and load the requested format into
    ''' it.
    ''' </summary>
    Public Sub LoadReport(ByVal DefaultReportFormat As String)
        If ReportGenerator Is Nothing Then ReportGenerator = New PMS_TestReportGenerate3
        ReportGenerator.LoadReport(DefaultReportFormat)
    End Sub

    Private Sub ShowPathologyReport(ByVal TrackNumber As String, ByVal ReportCode As String)
        ' The currently selected format is loaded first, so the report is built with the format
        ' shown in the combo box.
        LoadReport(ComboBoxReportFormat.Text)
        ' The generator is given this form's MDI parent so it opens as a sibling window within the
        ' same parent.
        ReportGenerator.MdiParent = MdiParent
        ' The blank-to-"auto" test code mirrors getData, so the shown report matches the one
        ' loaded into the editors.
        ReportGenerator.ShowPathologyReport(TrackNumber, ReportCode, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text), ComboBoxReportFormat.Text, True, "", CheckBoxReportPrint.Checked, CheckBoxPad.Checked)
    End Sub
End Class
