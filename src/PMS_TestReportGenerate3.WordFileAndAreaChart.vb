' Runs the report editor form's side tasks: it fills a Word report template with the patient's
' details, draws a peak chart from time and area values, loads and saves report and patient
' records, and switches editor fonts, spell checking and panel layouts. Every query reuses the
' form-level Conn, da, cmd and SqlText and fills ds or dsTestReportGenerate. So each query first
' sets the adapter's select command and clears its target table. A change of test code leads to
' getData. Loading a report and showing one both use "auto" when the test code is blank. The
' footer combo only reacts after it has had focus once, through formStatus.
Imports System.Drawing
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form


#Region "Private Sub WordFileHandling()"
    ''' <summary>
    ''' Gets a Word file from the server's /Images/ folder, using the host, port, user name and
    ''' password in the first UploadCredential row. If it gets the report file named after the track
    ''' and report, it only opens it. Otherwise it gets the TcDc.docx template, replaces its
    ''' placeholders with the form's values, saves it and opens it.
    ''' </summary>
    Private Sub WordFileHandling()
        ' DownloadWordFile reports success with the exact string "Success"; any other string is
        ' used as the error text shown to the user.
        Dim str As String = ""
        'let us genarte the Word File
        ButtonGenerateReport.Text = "Save"
        'first we download the File
        str = DownloadWordFile(TextBoxTrackNumber.Text & "-" & ComboBoxReportName.Text & ".doc", "http://" & dsTestReportGenerate.Tables("UploadCredential").Rows(0)("ServerName") & "/Images/", dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadPortNo"), dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadUserName"), dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadUserPassword"))
        ' The code after this point, and the early open below, both use the fixed
        ' WordReportFile.doc path in Public Downloads, not the file name requested here.
        If str <> "Success" Then
            str = DownloadWordFile("TcDc.docx", "http://" & dsTestReportGenerate.Tables("UploadCredential").Rows(0)("ServerName") & "/Images/", dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadPortNo"), dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadUserName"), dsTestReportGenerate.Tables("UploadCredential").Rows(0)("UploadUserPassword"))

        Else
            Process.Start("C:\Users\Public\Downloads\WordReportFile.doc")
            Return

        End If

        ' Reached only when the track's own report was not found; a failed template download ends
        ' here with the returned text shown.
        If str <> "Success" Then
            MessageBox.Show(str)
            Return
        End If

        'Now we have to save the data
        Dim aDoc As Object
        ' Missing.Value fills each optional COM argument of Documents.Open that should take Word's
        ' default.
        Dim missing As Object = Reflection.Missing.Value

        'Open Microsft Word
        Dim oWord As New Microsoft.Office.Interop.Word.Application

        Dim oDocuments As Microsoft.Office.Interop.Word.Documents = oWord.Documents
        Dim oDoc As Object = "C:\Users\Public\Downloads\WordReportFile.doc"
        Dim ReadOnly1 As Object = False
        Dim LTopennewwindow As Object = False
        Dim LTopenfordisplay As Object = False

        ' If the open fails, Word is quit before the error is rethrown, so the new Word instance
        ' does not stay running in the background.
        Try
            aDoc = oDocuments.Open(oDoc, ReadOnly1, LTopennewwindow, LTopenfordisplay, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing)
        Catch
            oWord.Quit()
            Throw
        End Try

        ' The pickers' Text gives the dates in each picker's own display format, and that text is
        ' what goes into the document.
        Dim StrReportDate As String = DateTimePickerReportDate.Text.ToString
        Dim StrAppointmentDate As String = DateTimePickerAppointmentDate.Text.ToString

        Try
            ' Each Execute with wdReplaceAll replaces every occurrence of one angle-bracket
            ' placeholder in the document's main content. A placeholder missing from the template
            ' is simply not found, and nothing is raised.
            With aDoc.Content.Find
                .Execute(FindText:="<TrackNumber>", ReplaceWith:=TextBoxTrackNumber.Text, Replace:=Word.WdReplace.wdReplaceAll)
                .Execute(FindText:="<PatientID>", ReplaceWith:=TextBoxPatientId.Text, Replace:=Word.WdReplace.wdReplaceAll)
                .Execute(FindText:="<PatientName>", ReplaceWith:=TextBoxPatientName.Text, Replace:=Word.WdReplace.wdReplaceAll)

                ' Only the years box is used, so an age of 0 years and 6 months prints as "0
                ' Years".
                .Execute(FindText:="<PatientAge>", ReplaceWith:=ComboBoxPatientAgeYear.Text & " Years", Replace:=Word.WdReplace.wdReplaceAll)
                .Execute(FindText:="<PatientPhone>", ReplaceWith:=TextBoxMobile.Text, Replace:=Word.WdReplace.wdReplaceAll)
                .Execute(FindText:="<PatientAddress>", ReplaceWith:=TextBoxPatientAddress.Text & " " & TextBoxPatientCity.Text, Replace:=Word.WdReplace.wdReplaceAll)
                ' The source tags are removed from the referrer's name. For example, "Dr A
                ' (Internal)" becomes "Dr A " with a trailing space left in place.
                .Execute(FindText:="<ReferredBy>", ReplaceWith:=ComboBoxRefferedBy.Text.Replace("(Internal)", "").Replace("(External)", ""), Replace:=Word.WdReplace.wdReplaceAll)

                .Execute(FindText:="<ReportDate>", ReplaceWith:=StrReportDate, Replace:=Word.WdReplace.wdReplaceAll)
                .Execute(FindText:="<AppointmentDate>", ReplaceWith:=StrAppointmentDate, Replace:=Word.WdReplace.wdReplaceAll)

                .Execute(FindText:="<PatientBloodGroup>", ReplaceWith:=ComboBoxPatientBloodGroup.Text, Replace:=Word.WdReplace.wdReplaceAll)

            End With

            ' Saves over the downloaded file in place, so the filled copy replaces the template
            ' content at the fixed path.
            aDoc.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.belnelor)
        Finally
            ' Runs whether the replacements succeed or fail: the document is closed and Word is
            ' quit so that no Word process is left holding the file.
            aDoc.Close()
            aDoc = Nothing
            oWord.Quit()
            oWord = Nothing
        End Try

        ' Opens the saved file with whatever program the shell associates with .doc files.
        Process.Start("C:\Users\Public\Downloads\WordReportFile.doc")


    End Sub
#End Region

    ''' <summary>
    ''' Loads the footer whose Title matches the selected text and puts its stored RTF into the
    ''' footer editor. It also keeps its Code in ReportFooterCode so the chosen footer can be
    ''' referred to later.
    ''' </summary>
    Private Sub ComboBoxGeneratedReportFooter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxGeneratedReportFooter.SelectedIndexChanged
        Try
            ' formStatus stays 0 until the combo first gets focus, so selection changes before
            ' that, such as ones made from code, run no query.
            If formStatus = 0 Then
                Exit Sub
            End If
            SqlText = "SELECT [Code],[Title],[PredefinedValue] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer' and Title=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", ComboBoxGeneratedReportFooter.Text)
            da.SelectCommand = cmd
            ' The table is cleared first because Fill adds rows to an existing table; without this
            ' the first row could belong to an earlier footer.
            If Not dsTestReportGenerate.Tables("PathologyReportGenerateFooter1") Is Nothing Then
                dsTestReportGenerate.Tables("PathologyReportGenerateFooter1").Clear()
            End If
            da.Fill(dsTestReportGenerate, "PathologyReportGenerateFooter1")
            ' When no footer matches, the editor and ReportFooterCode keep their previous values.
            If dsTestReportGenerate.Tables("PathologyReportGenerateFooter1").Rows.Count > 0 Then
                RichTextBoxReportFooter.Rtf = dsTestReportGenerate.Tables("PathologyReportGenerateFooter1").Rows(0)("PredefinedValue")
                ReportFooterCode = dsTestReportGenerate.Tables("PathologyReportGenerateFooter1").Rows(0)("Code")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As System.Object, e As System.EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' Only the exact user type "Administrator" may save patient changes; for anyone else the
        ' click does nothing and shows no message.
        If UserType = "Administrator" Then
            UpdatePatientInfo()

        End If
    End Sub

    ''' <summary>
    ''' The three editors pass themselves and the key event to the shared getAutoRTF, so the same
    ''' key handling applies to each of them.
    ''' </summary>
    Private Sub RichTextBoxClinicalHistory_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxClinicalHistory.KeyDown
        getAutoRTF(RichTextBoxClinicalHistory, e)
    End Sub

    Private Sub RichTextBoxFindings_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxFindings.KeyDown
        getAutoRTF(RichTextBoxFindings, e)
    End Sub

    Private Sub RichTextBoxComments_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBoxComments.KeyDown
        getAutoRTF(RichTextBoxComments, e)
    End Sub

    Private Sub ButtonFontTimeNewRoman_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFontTimeNewRoman.Click
        ' The current selection font size is kept (the control's size for a mixed selection) and
        ' only the face changes.
        rtb.SelectionFont = New Font("Times New Roman", If(rtb.SelectionFont IsNot Nothing, rtb.SelectionFont.Size, rtb.Font.Size))
    End Sub

    Private Sub ButtonFont_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFont.Click
        Dim font As FontDialog = New FontDialog()

        If font.ShowDialog() = DialogResult.OK Then
            ' With nothing selected, the font is applied to the whole control; otherwise only the
            ' selected text changes.
            If rtb.SelectionLength = 0 Then
                rtb.Font = font.Font
            Else
                rtb.SelectionFont = font.Font
            End If
        End If
    End Sub

    Private Sub ComboBoxGeneratedReportFooter_GotFocus(sender As System.Object, e As System.EventArgs) Handles ComboBoxGeneratedReportFooter.GotFocus
        formStatus = 1
    End Sub

    ''' <summary>
    ''' The chart overlaps other controls, so it is raised when shown and lowered when hidden to
    ''' keep the visible control on top.
    ''' </summary>
    Private Sub CheckBoxChart_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxChart.CheckedChanged
        Chart1.Visible = CheckBoxChart.Checked
        If Chart1.Visible = True Then
            Chart1.BringToFront()
        Else
            Chart1.SendToBack()
        End If
    End Sub

    ''' <summary>
    ''' Draws one spline series named after the test, with one narrow peak for each row that
    ''' spAreaChart returns for the sample. An empty test name leaves the chart unchanged.
    ''' </summary>
    Private Sub ShowAreaChart(ByVal SampleID As String, ByVal pTestName As String)
        If pTestName = "" Then
            Exit Sub
        End If

        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)

            Chart1.BorderlineWidth = 0

            Chart1.Series(0).ChartType = SeriesChartType.Spline
            Chart1.Series(0).LegendText = "Time (min.)"
            Chart1.Series(0).IsXValueIndexed = False
            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = CType(-1, LabelOutsidePlotAreaStyle)
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = 40
            Chart1.Series(0).SmartLabelStyle.MovingDirection = LabelAlignmentStyles.Top
            ' The axes are fixed rather than fitted to the data: X runs from 0 to 6 in steps of 1
            ' and Y from 0 to 45 in steps of 7.5 (0, 7.5, 15 … 45).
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

            SqlText = "exec spPatientAreaChart ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", SampleID)
            da.SelectCommand = cmd

            If Not dsTestReportGenerate.Tables("TestChart") Is Nothing Then
                dsTestReportGenerate.Tables("TestChart").Clear()
            End If
            ' The rows must have numeric Time and Area columns; a null or non-numeric value raises
            ' an error that ends up in the message box below.
            da.Fill(dsTestReportGenerate, "TestChart")
            Dim I As Integer = 0

            Chart1.Series(0).Points.Clear()

            Dim TimeA As Double = 0
            Dim AreaA As Double = 0

            For j = 0 To dsTestReportGenerate.Tables("TestChart").Rows.Count - 1

                TimeA = dsTestReportGenerate.Tables("TestChart").Rows(j)("Time")
                AreaA = dsTestReportGenerate.Tables("TestChart").Rows(j)("Area")

                ' Each row becomes three points that the spline smooths into a peak. For Time 1.5
                ' and Area 30 the points are (1.3, 0), (1.5, 30) and (1.7, 0).
                Chart1.Series(0).Points.AddXY(TimeA - 0.2, 0)
                Chart1.Series(0).Points.AddXY(TimeA, AreaA)
                Chart1.Series(0).Points.AddXY(TimeA + 0.2, 0)

                Chart1.Series(0).Points(I).Label = "    " & TimeA
                I = I + 3
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub DataGridViewReports_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewReports.CellContentClick
        ' Takes the Generated flag and report name from the clicked row. Setting
        ' ComboBoxReportName's text is how the rest of the form learns which report was chosen.
        isReportGenerated = DataGridViewReports("Generated", e.RowIndex).Value
        ComboBoxReportName.Text = DataGridViewReports("Reports", e.RowIndex).Value


    End Sub

    Private Sub TextBoxTestCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxTestCode.TextChanged
        ' Every edit to the test code, typed or set from code, reloads the saved report for the
        ' new format key.
        getData("Existing Record")
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' Setting the test code here raises TextChanged, which calls getData. So a double-click on
        ' a row header loads that test's saved report.
        TextBoxTestCode.Text = DataGridView1("TestCode", e.RowIndex).Value
        TextBoxTestName.Text = DataGridView1("TestName", e.RowIndex).Value

    End Sub

    Private Sub CheckBoxSpellCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxSpellCheck.CheckedChanged
        ' Turns spell checking on or off for all four editors together, so they always match the
        ' checkbox.
        If CheckBoxSpellCheck.Checked = True Then
            i00SpellCheck.SpellCheckFormExtension.EnableSpellCheck(rtb)
            i00SpellCheck.SpellCheckFormExtension.EnableSpellCheck(RichTextBoxFindings)
            i00SpellCheck.SpellCheckFormExtension.EnableSpellCheck(RichTextBoxComments)
            i00SpellCheck.SpellCheckFormExtension.EnableSpellCheck(RichTextBoxClinicalHistory)
        Else
            i00SpellCheck.SpellCheckFormExtension.DisableSpellCheck(rtb)
            i00SpellCheck.SpellCheckFormExtension.DisableSpellCheck(RichTextBoxFindings)
            i00SpellCheck.SpellCheckFormExtension.DisableSpellCheck(RichTextBoxComments)
            i00SpellCheck.SpellCheckFormExtension.DisableSpellCheck(RichTextBoxClinicalHistory)
        End If

    End Sub

    Private Sub CheckBoxDoubleImagePerRow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxDoubleImagePerRow.CheckedChanged

    End Sub

    Private Sub DataGridViewReports_CellValueNeeded(sender As System.Object, e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles DataGridViewReports.CellValueNeeded

    End Sub

    Private Sub ButtonEditTrackImage_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEditTrackImage.Click
        ' An empty patient ID is taken to mean that no track is loaded.
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Provide Proper Track Number")
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If

        If PictureBoxPathologyTest.Image Is Nothing Then
            MessageBox.Show("Select the image")
            ComboBoxTrackTestImages.Focus()
            Exit Sub
        End If

        ' Opens the image editor as a child of the same MDI parent, with a copy of the current
        ' test image. The name box is locked because the name and track number are what the
        ' description lookup uses.
        Dim ImagePaint As New ImagePaint
        ImagePaint.PassTrackValues(TextBoxTrackNumber.Text, ComboBoxTrackTestImages, "")
        ImagePaint.PictureBoxCanvas.Image = PictureBoxPathologyTest.Image
        ImagePaint.SetImage(CType(PictureBoxPathologyTest.Image, Bitmap))
        ImagePaint.Text = "Edit Track Test Image"
        ImagePaint.TextBoxImageName.Text = ComboBoxTrackTestImages.Text
        ' Single quotes are doubled so that names with apostrophes stay valid inside the SQL
        ' string literals.
        ImagePaint.TextBoxImageDescription.Text = GetSingleData("TrackImages", "ImageDescription", "select top 1 ImageDescription from TrackImages where TrackNumber='" & TextBoxTrackNumber.Text.Replace("'", "''") & "' and ImageName='" & ComboBoxTrackTestImages.Text.Replace("'", "''") & "'")
        ImagePaint.TextBoxImageName.Enabled = False
        ImagePaint.ButtonNew.Enabled = False
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.BringToFront()
        ImagePaint.Show()
        combostatus = False


    End Sub

    Private Sub ButtonReport_Click(sender As System.Object, e As System.EventArgs) Handles ButtonReport.Click
        ' A blank test code becomes "auto", the same format key that getData uses, so the report
        ' shown matches the one loaded in the editor.
        ShowPathologyReport(TextBoxTrackNumber.Text, ReportCode, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text), ComboBoxReportFormat.Text, True, ComboBoxTrackTestImages.Text, CheckBoxReportPrint.Checked, CheckBoxPad.Checked, False)
    End Sub

    Private Sub ComboBoxTestResults_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxTestResults.SelectedIndexChanged
    End Sub

    Private Sub ButtonShowLISData_Click(sender As System.Object, e As System.EventArgs) Handles ButtonShowLISData.Click
        ' The LIS grid takes its 200 pixels from DataGridView1 and gives them back, so repeated
        ' toggling keeps the total width the same.
        If DataGridView3.Visible = True Then
            DataGridView3.Visible = False
            DataGridView1.Width = DataGridView1.Width + 200
        Else
            DataGridView3.Visible = True
            DataGridView1.Width = DataGridView1.Width - 200
        End If
    End Sub

    Private Sub ButtonDiagnosticReportsPanel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDiagnosticReportsPanel.Click
        Dim FilterPathologyReport As New FilterPathologyReport
        FilterPathologyReport.ShowDialog()

    End Sub

    ''' <summary>
    ''' Saves the patient details shown on the form, the age as a birth date counted back from
    ''' today, and the track's age, ward, bed and cabin.
    ''' </summary>
    Private Sub UpdatePatientInfo()
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Builds the track age as seven digits, YYYMMDD, with each part zero-padded on the left.
        ' For example, 5 years, 3 months and a blank day box give "0050300". A year with more than
        ' three digits keeps only its last three.
        Dim TrackAge As String = Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2)
        ' Val turns a blank or non-numeric box into 0. Years, then months, then days are taken
        ' away from today's date, so 5 years and 3 months gives a birth date 5 years and 3 months
        ' before today.
        Dim BirthDate As Date = Now.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        Try
            Conn.Open()
            ' Each inner array holds one SQL statement followed by its values. OleDb matches "?"
            ' markers by position, so the values must stay in the same order as the markers.
            For Each Statement As Object() In New Object()() {
                    New Object() {"Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBirthDate=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, BirthDate, TextBoxPatientId.Text},
                    New Object() {"Update Registration set PatientTrackAge=?, Ward=?, Bed=?, Cabin=? where TrackNumber=?", TrackAge, TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, TextBoxTrackNumber.Text}}
                cmd = New OleDb.OleDbCommand(Statement(0), Conn)
                For p As Integer = 1 To Statement.Length - 1
                    cmd.Parameters.AddWithValue("?", Statement(p))
                Next
                cmdresults = cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            ' The connection is closed here as well, so a failed update does not leave Conn open
            ' for the next query on the form.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the saved report of the track in the chosen test format (TextBoxTestCode, or "auto"
    ''' for the whole report) into the editor, as ButtonGenerateReport stored it.
    ''' </summary>
    Private Sub getData(ByVal RecordType As String)
        ' RecordType only names the table in ds that holds the result; the row is chosen by
        ' ReportCode, the track number and the format key ("auto" when the test code is blank).
        Try
            SqlText = "select top 1 [PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Findings],CommentsHead,[PF_Comments],[PF_ReportDateTime],CultureReport,DoubleImagePerRow from GeneratedReports where ReportCode=? and TrackNumber=? and ReportFormat=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            For Each Value As Object In New Object() {ReportCode, TextBoxTrackNumber.Text, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text)}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            If ds.Tables(RecordType) IsNot Nothing Then ds.Tables(RecordType).Clear()
            da.Fill(ds, RecordType)
            ' When no report is stored yet, the editors keep whatever they already hold.
            If ds.Tables(RecordType).Rows.Count < 1 Then Exit Sub
            With ds.Tables(RecordType).Rows(0)
                ' Each RTF column must hold a value, because assigning a database null to Rtf
                ' raises an error that ends up in the message box below.
                RichTextBoxStudyName1.Rtf = .Item("PF_StudyName1")
                RichTextBoxStudyName2.Rtf = .Item("PF_StudyName2")
                RichTextBoxDose1.Rtf = .Item("PF_Dose1")
                RichTextBoxFindings.Rtf = .Item("PF_Findings")
                RichTextBoxClinicalHistory.Rtf = .Item("CommentsHead")
                RichTextBoxComments.Rtf = .Item("PF_Comments")
                ' One stored date-time sets both pickers, the date picker showing its date part
                ' and the time picker its time part.
                DateTimePickerReportDate.Value = .Item("PF_ReportDateTime")
                DateTimePickerReportTime.Value = .Item("PF_ReportDateTime")
                CheckBoxCulture.Checked = .Item("CultureReport")
                CheckBoxDoubleImagePerRow.Checked = .Item("DoubleImagePerRow")
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
