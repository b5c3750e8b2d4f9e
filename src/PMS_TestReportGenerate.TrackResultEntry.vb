Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Result entry and report for a registered track (the first of the three result entry forms):
''' the track's tests of the chosen report take their results, the report is saved in
''' GeneratedReports and shown through PMS_TestReportGenerate3's report.
''' </summary>
Partial Public Class PMS_TestReportGenerate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Context menu of special characters for the rich text boxes. ButtonSymbol_Click fills it
    ''' once, SymbolMenu_ItemClicked inserts the chosen character into rtb, and the Disposed handler
    ''' releases it, since it is not in the form's Controls.
    ''' </summary>
    Dim WithEvents SymbolMenu As New ContextMenuStrip

#Region "Form"
    ''' <summary>
    ''' Loads the lookup lists, the antibiotics grid, the common test results used by the result
    ''' drop-down and the default settings, then loads the report format. If one query fails,
    ''' everything after it is skipped and its message is shown.
    ''' </summary>
    Private Sub PMS_TestReportGenerate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each combo query unions a blank choice with the real rows, so every list can be left
            ' empty.
            FillCombo(ComboBoxReportFormat, "select '' as ReportFormatName union select ReportFormatName from PatientReportFormat where Active=1", "GenerateReportFormat", "ReportFormatName", "ReportFormatName")
            ' union all keeps the blank entry ahead of the active reports. ShowPredefinedValues
            ' treats SelectedIndex 0 as no report chosen.
            FillCombo(ComboBoxReportName, "select '' as Code, '' as Name union all select Code, Name from TestReports where ReportActive=1", "GenerateReportName", "Name", "Code")
            FillCombo(ComboBoxGeneratedReportFooter, "SELECT '' as Title union SELECT [Title] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'", "GenerateReportFooter", "Title", "Title")
            ' The blank referrer carries the code '-', and the others show as the name plus the
            ' status in parentheses. The code is what Generate saves as DOCTOR_CODE.
            FillCombo(ComboBoxRefferedBy, "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup", "GenerateReferredBy", "Reference", "DOCTOR_CODE")
            ' The text is cleared so that no referrer shows until the track lookup sets one.
            ComboBoxRefferedBy.Text = ""
            FillCombo(ComboBoxReportByDoctor, "select '' as DOCTOR_NAME union select DOCTOR_NAME from DoctorSetup", "GenerateReportByDoctor", "DOCTOR_NAME", "DOCTOR_NAME")
            ' Each bacteria combo gets its own table name, for example GenerateComboBoxBacteriaA.
            ' Clearing and filling one table therefore leaves the other two tables' rows in place.
            For Each Bacteria As ComboBox In {ComboBoxBacteriaA, ComboBoxBacteriaB, ComboBoxBacteriaC}
                FillCombo(Bacteria, "select '' as BacteriaName union select distinct BacteriaName from Bacteria", "Generate" & Bacteria.Name, "BacteriaName", "BacteriaName")
            Next
            ' One grid row is added per antibiotic. Generate reads the culture results from
            ' columns A, B and C of these rows.
            cmd = New OleDbCommand("select distinct AntibioticName from Antibiotics", Conn)
            da.SelectCommand = cmd
            If ds.Tables("GenerateAntibiotics") IsNot Nothing Then ds.Tables("GenerateAntibiotics").Clear()
            da.Fill(ds, "GenerateAntibiotics")
            DataGridView2.Rows.Clear()
            For Each Row As DataRow In ds.Tables("GenerateAntibiotics").Rows
                DataGridView2.Rows.Add(Row("AntibioticName"))
            Next
            ' Kept in ds while the form is open. EditingControlShowing filters it by test title to
            ' fill the result drop-down.
            cmd = New OleDbCommand("SELECT [TestTitle],[TestResult] FROM [ListCommonTestResults]", Conn)
            da.SelectCommand = cmd
            If ds.Tables("ListCommonTestResults") IsNot Nothing Then ds.Tables("ListCommonTestResults").Clear()
            da.Fill(ds, "ListCommonTestResults")
            ' coalesce turns a missing setting into 0, which reads as unchecked. With no settings
            ' row at all, the boxes keep their designer states.
            cmd = New OleDbCommand("select top 1 coalesce(SpellCheck,0) as SpellCheck, coalesce(TestResultWBCProfileAutoCal,0) as TestResultWBCProfileAutoCal, coalesce(TestResultAutoFormat,0) as TestResultAutoFormat from DefaultSettingPMS", Conn)
            da.SelectCommand = cmd
            If ds.Tables("GenerateSetting") IsNot Nothing Then ds.Tables("GenerateSetting").Clear()
            da.Fill(ds, "GenerateSetting")
            If ds.Tables("GenerateSetting").Rows.Count > 0 Then
                CheckBoxSpellCheck.Checked = CBool(ds.Tables("GenerateSetting").Rows(0)("SpellCheck"))
                CheckBoxWBCProfileAutoCal.Checked = CBool(ds.Tables("GenerateSetting").Rows(0)("TestResultWBCProfileAutoCal"))
                CheckBoxTestResultAutoFormat.Checked = CBool(ds.Tables("GenerateSetting").Rows(0)("TestResultAutoFormat"))
            End If
            ' The culture grid stays hidden until CheckBoxCulture is ticked.
            GroupBoxCulture.Visible = False
            ' Creates ReportGenerator on first use, so it exists before any report is shown or the
            ' form closes.
            LoadReport(ComboBoxReportFormat.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a combo from a query through the shared cmd, da and ds. The named table is cleared
    ''' first because Fill adds to it, and Fill opens and closes Conn itself when it is closed. The
    ''' query takes no parameters.
    ''' </summary>
    Private Sub FillCombo(ByVal cbo As ComboBox, ByVal Query As String, ByVal TableName As String, ByVal Display As String, ByVal Value As String)
        cmd = New OleDbCommand(Query, Conn)
        da.SelectCommand = cmd
        If ds.Tables(TableName) IsNot Nothing Then ds.Tables(TableName).Clear()
        da.Fill(ds, TableName)
        PopulateComboV2(cbo, ds.Tables(TableName), Display, Value)
    End Sub

    Private Sub PMS_TestReportGenerate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBoxTrackNumber.Focus()
    End Sub

    ''' <summary>
    ''' ReportGenerator exists only after LoadReport has run, hence the Nothing check.
    ''' </summary>
    Private Sub PMS_TestReportGenerate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If ReportGenerator IsNot Nothing Then ReportGenerator.Dispose()
    End Sub

    Private Sub PMS_TestReportGenerate_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        rtb.Dispose()
        SymbolMenu.Dispose()
    End Sub
#End Region

#Region "Track and tests"
    ''' <summary>A track number typed: its patient, its images and the tests of the chosen report.</summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Looks up the track's registration and patient. ReferredBy is coalesced, so a track
        ' without a referrer gives ''.
        cmd = New OleDbCommand("select r.PatientID, PatientName, PatientSex, PatientPhone2, PatientAddressLine1, PatientCity, PatientTrackAge, Ward, Bed, Cabin, coalesce(ReferredBy,'') as ReferredBy from Registration r inner join Patient p on r.PatientID=p.PatientId where r.TrackNumber=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd
        If ds.Tables("GenerateTrackPatient") IsNot Nothing Then ds.Tables("GenerateTrackPatient").Clear()
        da.Fill(ds, "GenerateTrackPatient")
        ' With no matching track, NewRow supplies a detached row of DBNull values. Every field
        ' below is then blanked instead of keeping the previous track's details.
        Dim Row As DataRow = If(ds.Tables("GenerateTrackPatient").Rows.Count > 0, ds.Tables("GenerateTrackPatient").Rows(0), ds.Tables("GenerateTrackPatient").NewRow())
        ' Setting the ID runs TextBoxPatientId_TextChanged before the name is set, and the lines
        ' that follow overwrite any details it loads.
        TextBoxPatientId.Text = Row("PatientID") & ""
        TextBoxPatientName.Text = Row("PatientName") & ""
        ComboBoxSex.Text = Row("PatientSex") & ""
        TextBoxMobile.Text = Row("PatientPhone2") & ""
        TextBoxPatientAddress.Text = Row("PatientAddressLine1") & ""
        TextBoxPatientCity.Text = Row("PatientCity") & ""
        ' PatientTrackAge holds three digits of years, two of months and two of days, padded as
        ' UpdatePatientInfo pads it. For example, "0250310" gives 25, 3 and 10, with Val dropping
        ' the leading zeros, and an empty age gives 0, 0 and 0.
        Dim TrackAge As String = Row("PatientTrackAge") & ""
        ComboBoxPatientAgeYear.Text = Val(Microsoft.VisualBasic.Left(TrackAge, 3))
        ComboBoxPatientAgeMonth.Text = Val(Mid(TrackAge, 4, 2))
        ComboBoxPatientAgeDay.Text = Val(Mid(TrackAge, 6, 2))
        TextBoxWard.Text = Row("Ward") & "" : TextBoxBed.Text = Row("Bed") & "" : TextBoxCabin.Text = Row("Cabin") & ""
        ' A blank referrer leaves the combo's current choice unchanged.
        If Row("ReferredBy") & "" <> "" Then ComboBoxRefferedBy.SelectedValue = Row("ReferredBy") & ""
        ' Images and tests depend on both the track and the chosen report, so they are reloaded
        ' here and again when the report changes.
        LoadTrackImages()
        ShowTrackTests()
    End Sub

    Private Sub TextBoxTrackNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxTrackNumber.KeyDown
        If e.KeyCode = Keys.Enter Then ComboBoxReportName.Focus()
    End Sub

    ''' <summary>A patient ID typed for a track not found brings the patient's own details.</summary>
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Runs only while the name is blank and an ID is present. It fills in details for an ID
        ' typed after a track lookup found nothing, and it never overwrites a name already shown.
        If TextBoxPatientName.Text <> "" Or TextBoxPatientId.Text = "" Then Exit Sub
        cmd = New OleDbCommand("select PatientName, PatientSex, PatientPhone2, PatientAddressLine1, PatientCity from Patient where PatientId=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxPatientId.Text)
        da.SelectCommand = cmd
        If ds.Tables("GeneratePatient") IsNot Nothing Then ds.Tables("GeneratePatient").Clear()
        da.Fill(ds, "GeneratePatient")
        ' An unknown ID leaves the fields as they are.
        If ds.Tables("GeneratePatient").Rows.Count = 0 Then Exit Sub
        With ds.Tables("GeneratePatient").Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            TextBoxPatientCity.Text = .Item("PatientCity") & ""
        End With
    End Sub

    Private Sub ComboBoxReportName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReportName.SelectedIndexChanged
        ' Only a String SelectedValue is taken as the report code. Any other value, such as
        ' Nothing, gives an empty ReportCode, as does the blank entry, and ShowTrackTests then
        ' leaves the grid empty.
        ReportCode = If(TypeOf ComboBoxReportName.SelectedValue Is String, ComboBoxReportName.SelectedValue, "")
        ShowTrackTests()
        LoadTrackImages()
        ' getData reloads the saved report text for this track, report and format.
        getData("Existing Record")
    End Sub

    ''' <summary>The track's tests of the chosen report (its test items keep the test code in Description), with the results saved so far.</summary>
    Private Sub ShowTrackTests()
        ' Cleared first, so a missing track number or report leaves the grid empty.
        DataGridView1.Rows.Clear()
        If TextBoxTrackNumber.Text = "" Or ReportCode = "" Then Exit Sub
        ' Test items are registration items of JobType 'T' whose Description holds the test code,
        ' and a test belongs to the report when its TEST_REPORTS text contains the report code.
        ' The left join shows tests with no saved result with a blank EstimatedValue. The aliases
        ' must match the grid's column names.
        cmd = New OleDbCommand("select t.TEST_CODE as TestCode, t.TEST_TYPE, t.TEST_TITLE as TestName, r.EstimatedValue, t.TEST_NORMAL_RANGE as NormalRange, r.TestBy, r.Remarks, i.Amount as Charges from RegistrationItems i inner join TestSetup t on t.TEST_CODE=i.Description left join TestResult r on r.TrackNumber=i.TrackNumber and r.TestCode=t.TEST_CODE where i.TrackNumber=? and i.JobType='T' and t.TEST_REPORTS like '%' + ? + '%' order by t.TestDisplayOrder", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
        cmd.Parameters.AddWithValue("?", ReportCode)
        da.SelectCommand = cmd
        If ds.Tables("GenerateTrackTests") IsNot Nothing Then ds.Tables("GenerateTrackTests").Clear()
        da.Fill(ds, "GenerateTrackTests")
        For Each Row As DataRow In ds.Tables("GenerateTrackTests").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In ds.Tables("GenerateTrackTests").Columns
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists tracks that still have a test item not marked ReportGeneration=1, newest first.
    ''' gSearchValue is emptied before and after, so an earlier search's value is never taken. The
    ''' part before the first '#' becomes the track number, and setting it runs the track lookup.
    ''' </summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        fGeneralSearch.Text = "Track Search"
        fGeneralSearch.PassQuery("select r.TrackNumber, r.PatientID, p.PatientName, r.TrackDate from Registration r left join Patient p on p.PatientId = r.PatientID where r.TrackNumber in (select TrackNumber from RegistrationItems where JobType='T' and coalesce(ReportGeneration,0)<>1) order by r.TrackNumber desc")
        If gSearchValue <> "" Then TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    ''' <summary>
    ''' Only the grid is emptied, and the saved results change only when Generate runs. Each
    ''' assignment also fires CellValueChanged, which resets the cell colour.
    ''' </summary>
    Private Sub ButtonClearAllResults_Click(sender As Object, e As EventArgs) Handles ButtonClearAllResults.Click
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("EstimatedValue", i).Value = ""
        Next
    End Sub
#End Region

#Region "Generate"
    ''' <summary>
    ''' Saves the results, the report (replacing the one of the same format), the culture grid, marks
    ''' the track's tests generated and shows the report. An approved report is not changed.
    ''' </summary>
    Private Sub ButtonGenerateReport_Click(sender As Object, e As EventArgs) Handles ButtonGenerateReport.Click
        ' Needs a chosen report and a patient, and otherwise does nothing.
        If ReportCode = "" Or TextBoxPatientId.Text = "" Then Exit Sub
        ' The format key is the test code, or "auto" when none is typed. getData and
        ' ShowPathologyReport use the same rule, so the saved, reloaded and shown reports are the
        ' same row.
        Dim Format As String = IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text)
        ' Status is the saved report's current status, compared exactly with "Approved". Any other
        ' status is carried into StatusNote: for example, a saved status "Draft" gives "Update -
        ' Draft".
        Dim Status As String = GetSingleData("GeneratedReports", "ReportStatus", "select coalesce(ReportStatus,'') as ReportStatus from GeneratedReports where TrackNumber=? and ReportCode=? and ReportFormat=?", TextBoxTrackNumber.Text, ReportCode, Format)
        If Status = "Approved" Then
            MessageBox.Show("Report already approved, you can not modify", belnelor)
            Exit Sub
        End If
        Try
            Conn.Open()
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' Grid rows without a test code are skipped.
                If Row.Cells("TestCode").Value & "" = "" Then Continue For
                cmd = New OleDbCommand("update TestResult set EstimatedValue=?, Remarks=?, TestBy=?, TestDate=getdate() where TestCode=? and TrackNumber=?", Conn)
                For Each Value As Object In New Object() {Row.Cells("EstimatedValue").Value & "", Row.Cells("Remarks").Value & "", UserName, Row.Cells("TestCode").Value & "", TextBoxTrackNumber.Text}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                ' No row updated means the test has no result yet, so the same command is reused
                ' as an insert. The insert's column list is ordered so that the five parameters
                ' already added bind in the same order, and getdate() fills TestDate.
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "insert into TestResult (EstimatedValue, Remarks, TestBy, TestDate, TestCode, TrackNumber) values (?,?,?,getdate(),?,?)"
                    cmdresults = cmd.ExecuteNonQuery()
                End If
            Next
            For Each Box As RichTextBox In {RichTextBoxStudyName1, RichTextBoxDose1, RichTextBoxClinicalHistory, RichTextBoxComments, RichTextBoxFindings}
                ' A box holding only whitespace is given "." before its RTF is saved.
                If Box.Text.Trim = "" Then Box.Text = "."
            Next
            ' Read before the transaction: the delete and the insert below stand or fail together.
            Dim ReportBy As String = GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME=?", ComboBoxReportByDoctor.Text)
            ' The delete and the insert share one transaction, passed on through cmd.Transaction.
            ' An existing report of this format is removed only when its replacement is written.
            cmd = New OleDbCommand("delete from GeneratedReports where TrackNumber=? and ReportCode=? and ReportFormat=?", Conn, Conn.BeginTransaction())
            For Each Value As Object In New Object() {TextBoxTrackNumber.Text, ReportCode, Format}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            ' PF_Dose2 is always stored as '1' and ReportStatus as '', so regenerating resets the
            ' status. The twenty placeholders take the values below in order: the referrer's code
            ' goes to DOCTOR_CODE, the clinical history to CommentsHead, the looked-up doctor code
            ' to ReportByDoctor, and the appointment pickers to SampleCollectionDate.
            cmd = New OleDbCommand("insert into GeneratedReports (ReportCode, TrackNumber, PatientID, DOCTOR_CODE, PF_StudyName1, PF_StudyName2, PF_Dose1, PF_Dose2, PF_Findings, CommentsHead, PF_Comments, PF_ReportDateTime, ReportFooter, EntryBy, CultureReport, DoubleImagePerRow, ReportFormat, ReportByDoctor, SampleCollectionDate, ReportStatus, StatusBy, StatusNote) values (?,?,?,?,?,?,?,'1',?,?,?,?,?,?,?,?,?,?,?,'',?,?)", Conn, cmd.Transaction)
            ' The date comes from the date picker and the time of day from the time picker. For
            ' example, a date of the 5th and a time of 10:30 save the 5th at 10:30.
            For Each Value As Object In New Object() {ReportCode, TextBoxTrackNumber.Text, TextBoxPatientId.Text, If(TypeOf ComboBoxRefferedBy.SelectedValue Is String, ComboBoxRefferedBy.SelectedValue, ""),
                    RichTextBoxStudyName1.Rtf, RichTextBoxStudyName2.Rtf, RichTextBoxDose1.Rtf, RichTextBoxFindings.Rtf, RichTextBoxClinicalHistory.Rtf, RichTextBoxComments.Rtf,
                    DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay, ReportFooterCode, UserName, CheckBoxCulture.Checked, CheckBoxDoubleImagePerRow.Checked, Format,
                    ReportBy,
                    DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay, If(Status = "", "", UserName), If(Status = "", "", "Update - " & Status)}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            cmd.Transaction.Commit()
            ' Culture results are replaced only when the culture box is ticked. When it is
            ' unticked, earlier rows in CultureTestResult are left as they were.
            If CheckBoxCulture.Checked Then
                cmd = New OleDbCommand("delete from CultureTestResult where TrackNumber=? and ReportCode=?", Conn)
                cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
                cmd.Parameters.AddWithValue("?", ReportCode)
                cmdresults = cmd.ExecuteNonQuery()
                For Each Row As DataGridViewRow In DataGridView2.Rows
                    ' A row is skipped when its A, B and C cells are all blank. The three bacteria
                    ' names from the combos are repeated on every saved row.
                    If Row.Cells("A").Value & Row.Cells("B").Value & Row.Cells("C").Value & "" = "" Then Continue For
                    cmd = New OleDbCommand("insert into CultureTestResult (TrackNumber, ReportCode, AntibioticName, BacteriaA, ResultA, BacteriaB, ResultB, BacteriaC, ResultC) values (?,?,?,?,?,?,?,?,?)", Conn)
                    For Each Value As Object In New Object() {TextBoxTrackNumber.Text, ReportCode, Row.Cells("Antibiotics").Value & "", ComboBoxBacteriaA.Text, Row.Cells("A").Value & "", ComboBoxBacteriaB.Text, Row.Cells("B").Value & "", ComboBoxBacteriaC.Text, Row.Cells("C").Value & ""}
                        cmd.Parameters.AddWithValue("?", Value)
                    Next
                    cmdresults = cmd.ExecuteNonQuery()
                Next
            End If
            ' Every listed test item is marked as generated. The track drops out of the search
            ' list once none of its test items remain unmarked.
            For Each Row As DataGridViewRow In DataGridView1.Rows
                cmd = New OleDbCommand("update RegistrationItems set ReportGeneration=1 where TrackNumber=? and JobType='T' and Description=?", Conn)
                cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
                cmd.Parameters.AddWithValue("?", Row.Cells("TestCode").Value & "")
                cmdresults = cmd.ExecuteNonQuery()
            Next
            ' The connection is closed before the report is shown.
            Conn.Close()
            ShowPathologyReport(TextBoxTrackNumber.Text, ReportCode)
            TextBoxTrackNumber.Focus()
        Catch ex As Exception
            ' Closing also rolls back a transaction still open when the insert fails, so the old
            ' report row is kept.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Rich text editing"
    ''' <summary>
    ''' rtb follows the last of these boxes to take focus, and the formatting, symbol and font
    ''' buttons act on it.
    ''' </summary>
    Private Sub RichTextBox_GotFocus(sender As Object, e As EventArgs) Handles RichTextBoxClinicalHistory.GotFocus, RichTextBoxComments.GotFocus, RichTextBoxDose1.GotFocus, RichTextBoxFindings.GotFocus, RichTextBoxStudyName1.GotFocus, RichTextBoxReportFooter.GotFocus
        rtb = CType(sender, RichTextBox)
    End Sub

    ''' <summary>
    ''' Regular replaces the whole style, and any other style is toggled with Xor: for example, Bold
    ''' Italic Xor Bold leaves Italic. A selection that mixes fonts has a SelectionFont of Nothing,
    ''' so the control's font is used and the whole selection takes it.
    ''' </summary>
    Private Sub SetSelectionStyle(ByVal Style As FontStyle)
        Dim Current As Font = If(rtb.SelectionFont, rtb.Font)
        rtb.SelectionFont = New Font(Current, If(Style = FontStyle.Regular, Style, Current.Style Xor Style))
    End Sub

    Private Sub ButtonBold_Click(sender As Object, e As EventArgs) Handles ButtonBold.Click
        SetSelectionStyle(FontStyle.Bold)
    End Sub

    Private Sub ButtonItalic_Click(sender As Object, e As EventArgs) Handles ButtonItalic.Click
        SetSelectionStyle(FontStyle.Italic)
    End Sub

    Private Sub ButtonUnderLine_Click(sender As Object, e As EventArgs) Handles ButtonUnderLine.Click
        SetSelectionStyle(FontStyle.Underline)
    End Sub

    Private Sub ButtonRegular_Click(sender As Object, e As EventArgs) Handles ButtonRegular.Click
        SetSelectionStyle(FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Changes the size by Change points, and a result below 1, such as 1 minus 1, is refused. A
    ''' mixed selection takes the control font's family, size and style.
    ''' </summary>
    Private Sub SetSelectionSize(ByVal Change As Single)
        Dim Current As Font = If(rtb.SelectionFont, rtb.Font)
        If Current.Size + Change < 1 Then Exit Sub
        rtb.SelectionFont = New Font(Current.FontFamily, Current.Size + Change, Current.Style)
    End Sub

    Private Sub ButtonFontSizePlus_Click(sender As Object, e As EventArgs) Handles ButtonFontSizePlus.Click
        SetSelectionSize(1)
    End Sub

    Private Sub ButtonFontSizeMinus_Click(sender As Object, e As EventArgs) Handles ButtonFontSizeMinus.Click
        SetSelectionSize(-1)
    End Sub

    Private Sub ButtonSymbol_Click(sender As Object, e As EventArgs) Handles ButtonSymbol.Click
        ' The symbols are added on the first click only, and the menu opens just below the button.
        If SymbolMenu.Items.Count = 0 Then
            For Each Symbol As String In {"±", "µ", "°", "×", "÷", "≤", "≥", "↑", "↓", "α", "β", "γ", "½", "²", "³"}
                SymbolMenu.Items.Add(Symbol)
            Next
        End If
        SymbolMenu.Show(ButtonSymbol, 0, ButtonSymbol.Height)
    End Sub

    Private Sub SymbolMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles SymbolMenu.ItemClicked
        ' The symbol replaces the current selection in the last focused box, or is inserted at the
        ' caret when nothing is selected.
        rtb.SelectedText = e.ClickedItem.Text
    End Sub

    ''' <summary>
    ''' Opens the predefined values dialog for one box and waits for it to close. A real report must
    ''' be chosen, since SelectedIndex 0 is the blank entry. The field number and report name are
    ''' passed to the dialog along with the box.
    ''' </summary>
    Private Sub ShowPredefinedValues(ByVal Box As RichTextBox, ByVal Field As String, ByVal FieldNo As Integer)
        If Not ComboBoxReportName.SelectedIndex > 0 Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If
        Dim fPredefinedFields As New PMS_TestReportPredefinedValues()
        fPredefinedFields.passRichTextBox(Box, FieldNo, ComboBoxReportName.Text, False)
        fPredefinedFields.LabelPredefinedField.Text = Field
        fPredefinedFields.LabelTitle.Text = Field
        fPredefinedFields.ShowDialog()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ShowPredefinedValues(RichTextBoxClinicalHistory, "Clinical History", 3)
    End Sub

    Private Sub LabelComments_Click(sender As Object, e As EventArgs) Handles LabelComments.Click
        ShowPredefinedValues(RichTextBoxComments, "Comments", 4)
    End Sub

    Private Sub LabelDose1_Click(sender As Object, e As EventArgs) Handles LabelDose1.Click
        ShowPredefinedValues(RichTextBoxDose1, "Dose", 5)
    End Sub

    Private Sub LabelFindings_Click(sender As Object, e As EventArgs) Handles LabelFindings.Click
        ShowPredefinedValues(RichTextBoxFindings, "Findings", 1)
    End Sub

    Private Sub LabelStudyName1_Click(sender As Object, e As EventArgs) Handles LabelStudyName1.Click
        ShowPredefinedValues(RichTextBoxStudyName1, "Study Name", 6)
    End Sub

    Private Sub ButtonReportFooters_Click(sender As Object, e As EventArgs) Handles ButtonReportFooters.Click
        ' After the dialog, the footer titles are reloaded so that new ones appear.
        ShowPredefinedValues(RichTextBoxReportFooter, "Footer", 7)
        FillCombo(ComboBoxGeneratedReportFooter, "SELECT '' as Title union SELECT [Title] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'", "GenerateReportFooter", "Title", "Title")
    End Sub

    Private Sub ComboBoxGeneratedReportFooter_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxGeneratedReportFooter.TextChanged
        ' Emptying the footer choice clears the footer text and code, so Generate saves no footer.
        If ComboBoxGeneratedReportFooter.Text = "" Then
            RichTextBoxReportFooter.Clear()
            ReportFooterCode = ""
        End If
    End Sub

    Private Sub CheckBoxFormat_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFormat.CheckedChanged
        GroupBoxFortmat.Visible = CheckBoxFormat.Checked
    End Sub

    Private Sub CheckBoxCulture_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCulture.CheckedChanged
        GroupBoxCulture.Visible = CheckBoxCulture.Checked
        If CheckBoxCulture.Checked Then GroupBoxCulture.BringToFront()
    End Sub

    Private Sub ComboBoxRefferedBy_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxRefferedBy.LostFocus
        ' Text that matches no entry exactly, ignoring case, is cleared, so a typed referrer never
        ' stands without a code.
        If ComboBoxRefferedBy.Text <> "" AndAlso ComboBoxRefferedBy.FindStringExact(ComboBoxRefferedBy.Text) < 0 Then ComboBoxRefferedBy.Text = ""
    End Sub

    Private Sub ButtonDoctors_Click(sender As Object, e As EventArgs) Handles ButtonDoctors.Click
        Dim fDoctors As New PMS_Doctors
        fDoctors.ShowDialog()
        ' The current text is kept across the refill, which replaces the list, and is then set
        ' back so the same referrer stays chosen if it is still listed.
        Dim Referrer As String = ComboBoxRefferedBy.Text
        FillCombo(ComboBoxRefferedBy, "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup", "GenerateReferredBy", "Reference", "DOCTOR_CODE")
        ComboBoxRefferedBy.Text = Referrer
    End Sub
#End Region

#Region "Track images"
    Private Sub LoadTrackImages()
        ' Lists the track's image names for the chosen report, matched by report name rather than
        ' by code, plus a blank entry.
        cmd = New OleDbCommand("select '' as ImageName union select ImageName from TrackImages where TrackNumber=? and ReportName=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxReportName.Text)
        da.SelectCommand = cmd
        If ds.Tables("GenerateTrackImages") IsNot Nothing Then ds.Tables("GenerateTrackImages").Clear()
        da.Fill(ds, "GenerateTrackImages")
        ' combostatus is off while the list fills, so the SelectedIndexChanged this raises loads
        ' no image. Focusing the combo turns it back on.
        combostatus = False
        PopulateComboV2(ComboBoxTrackTestImages, ds.Tables("GenerateTrackImages"), "ImageName", "ImageName")
    End Sub

    Private Sub ComboBoxTrackTestImages_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.GotFocus
        combostatus = True
    End Sub

    Private Sub ComboBoxTrackTestImages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.SelectedIndexChanged
        ' When the chart box is ticked, the entry "#PeakArea" draws the peak chart for this track
        ' instead of loading an image. The track number is passed as the chart's SampleID.
        If CheckBoxChart.Checked AndAlso ComboBoxTrackTestImages.Text = "#PeakArea" Then
            ShowAreaChart(TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text)
            Exit Sub
        End If
        ' Cleared first, so a blank entry, a change made without focus or a missing image shows
        ' nothing.
        PictureBoxPathologyTest.Image = Nothing
        If combostatus = False Or ComboBoxTrackTestImages.Text = "" Then Exit Sub
        cmd = New OleDbCommand("select top 1 TrackImage from TrackImages where TrackNumber=? and ImageName=? and ReportName=?", Conn)
        For Each Value As Object In New Object() {TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text, ComboBoxReportName.Text}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("GenerateTrackImage") IsNot Nothing Then ds.Tables("GenerateTrackImage").Clear()
        da.Fill(ds, "GenerateTrackImage")
        ' A row with a null TrackImage leaves the picture empty.
        If ds.Tables("GenerateTrackImage").Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables("GenerateTrackImage").Rows(0)("TrackImage")) Then PictureBoxPathologyTest.Image = ConvertBytesToImage(ds.Tables("GenerateTrackImage").Rows(0)("TrackImage"))
    End Sub

    Private Sub PictureBoxPathologyTest_Click(sender As Object, e As EventArgs) Handles PictureBoxPathologyTest.Click
        If PictureBoxPathologyTest.Image Is Nothing Then Exit Sub
        Dim obj As New ImagePreview
        obj.LoadImage(PictureBoxPathologyTest.Image)
        obj.ShowDialog()
    End Sub

    Private Sub ButtonAddPathologyImage_Click(sender As Object, e As EventArgs) Handles ButtonAddPathologyImage.Click
        ' Needs a found track, which a filled patient ID shows.
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Provide Proper Track Number")
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If
        Dim ImagePaint As New ImagePaint
        ImagePaint.PassTrackValues(TextBoxTrackNumber.Text, ComboBoxTrackTestImages, ComboBoxReportName.Text)
        ImagePaint.SetImage(Nothing)
        ImagePaint.Text = "Add Track Test Image"
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.Show()
        ' Reset so that the next change to the images list loads no image until the combo is
        ' focused again.
        combostatus = False
    End Sub

    Private Sub ButtonEditTrackImage_Click(sender As Object, e As EventArgs) Handles ButtonEditTrackImage.Click
        If TextBoxPatientId.Text = "" Or PictureBoxPathologyTest.Image Is Nothing Then
            MessageBox.Show("Select the image")
            ComboBoxTrackTestImages.Focus()
            Exit Sub
        End If
        Dim ImagePaint As New ImagePaint
        ImagePaint.PassTrackValues(TextBoxTrackNumber.Text, ComboBoxTrackTestImages, ComboBoxReportName.Text)
        ImagePaint.PictureBoxCanvas.Image = PictureBoxPathologyTest.Image
        ImagePaint.SetImage(CType(PictureBoxPathologyTest.Image, Bitmap))
        ImagePaint.Text = "Edit Track Test Image"
        ImagePaint.TextBoxImageName.Text = ComboBoxTrackTestImages.Text
        ImagePaint.TextBoxImageName.Enabled = False
        ImagePaint.ButtonNew.Enabled = False
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.Show()
        ' As after adding, the next change to the images list loads nothing until the combo is
        ' focused again.
        combostatus = False
    End Sub

    Private Sub ButtonDeleteTrackImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteTrackImage.Click
        If TextBoxPatientId.Text = "" Or ComboBoxTrackTestImages.Text = "" Then
            MessageBox.Show("Select the image", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to delete the image?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' Deletes by track, image name and report name, then reloads the list.
            cmd = New OleDbCommand("delete from TrackImages where TrackNumber=? and ImageName=? and ReportName=?", Conn)
            For Each Value As Object In New Object() {TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text, ComboBoxReportName.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            PictureBoxPathologyTest.Image = Nothing
            LoadTrackImages()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Result entry"
    ''' <summary>A result outside the test's normal range ("low - high") is shown red.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Only EstimatedValue edits are checked, and the range is split on '-'. For example, with
        ' "3.5 - 5.0", a result of 6 or 3 turns red and 4 keeps the default colour. Non-numeric
        ' results, and ranges without exactly one '-' or with non-numeric ends, also keep the
        ' default colour.
        If e.RowIndex < 0 OrElse DataGridView1.Columns(e.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        Dim Row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        Dim Value As String = Row.Cells("EstimatedValue").Value & ""
        Dim Range As String() = (Row.Cells("NormalRange").Value & "").Split("-"c)
        Dim Outside As Boolean = IsNumeric(Value) AndAlso Range.Length = 2 AndAlso IsNumeric(Range(0).Trim) AndAlso IsNumeric(Range(1).Trim) AndAlso (Val(Value) < Val(Range(0)) OrElse Val(Value) > Val(Range(1)))
        Row.Cells("EstimatedValue").Style.ForeColor = If(Outside, Color.Red, Color.Empty)
    End Sub

    ''' <summary>
    ''' When a result cell starts editing, the common results for that test title fill
    ''' ComboBoxTestResults, which is laid over the cell. If there are none, the cell is typed into
    ''' directly.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        If DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        ' The row is stored for PutTestResult, because the current cell may move before the value
        ' is written.
        DatagridTestResultRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxTestResults.Items.Clear()
        ' Quotes in the title are doubled for the DataTable filter, so Widal's becomes 'Widal''s'.
        For Each Result As DataRow In ds.Tables("ListCommonTestResults").Select("TestTitle='" & (DataGridView1("TestName", DatagridTestResultRow).Value & "").Replace("'", "''") & "'")
            ComboBoxTestResults.Items.Add(Result("TestResult") & "")
        Next
        If ComboBoxTestResults.Items.Count = 0 Then Exit Sub
        Dim Cell As Rectangle = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DatagridTestResultRow, False)
        ComboBoxTestResults.Text = DataGridView1.CurrentCell.Value & ""
        ComboBoxTestResults.Location = New Point(DataGridView1.Left + Cell.X, DataGridView1.Top + Cell.Y)
        ComboBoxTestResults.Visible = True
        ComboBoxTestResults.BringToFront()
        ComboBoxTestResults.Focus()
    End Sub

    ''' <summary>
    ''' Writes the combo's text into the stored row's result cell if the combo is showing and the
    ''' row still exists, then hides the combo. EndEdit runs first so that the open cell editor does
    ''' not overwrite the value.
    ''' </summary>
    Private Sub PutTestResult()
        If ComboBoxTestResults.Visible AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            DataGridView1.EndEdit()
            DataGridView1("EstimatedValue", DatagridTestResultRow).Value = ComboBoxTestResults.Text
        End If
        ComboBoxTestResults.Visible = False
    End Sub

    Private Sub ComboBoxTestResults_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxTestResults.KeyDown
        ' Enter writes the result and moves to the next row's result cell, if there is one.
        If e.KeyCode = Keys.Enter Then
            PutTestResult()
            If DatagridTestResultRow + 1 < DataGridView1.Rows.Count Then DataGridView1.CurrentCell = DataGridView1("EstimatedValue", DatagridTestResultRow + 1)
            DataGridView1.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            ComboBoxTestResults.Visible = False
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub ComboBoxTestResults_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxTestResults.KeyPress
        ' Marking Enter and Escape as handled stops them from being processed again as characters
        ' after KeyDown has acted on them.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Leaving the combo in any other way also writes its text.
    ''' </summary>
    Private Sub ComboBoxTestResults_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxTestResults.LostFocus
        PutTestResult()
    End Sub

    ''' <summary>
    ''' After a scroll the combo would sit over the wrong cell, so it is hidden without writing.
    ''' </summary>
    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBoxTestResults.Visible = False
    End Sub

    ''' <summary>
    ''' Sorting changes which row DatagridTestResultRow points at, so the combo is hidden without
    ''' writing.
    ''' </summary>
    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxTestResults.Visible = False
    End Sub
#End Region

#Region "Dates"
    ''' <summary>
    ''' Each date picker is paired with a time picker, and both hold the same full value. Each
    ''' handler writes only when the two differ, so the change it causes stops in the other handler.
    ''' For example, picking the 5th sets the time picker to the 5th at its own time of 10:30; that
    ''' handler gives the date picker the same time if it differs, and the next check finds both
    ''' equal.
    ''' </summary>
    Private Sub DateTimePickerReportDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportDate.ValueChanged
        If DateTimePickerReportTime.Value.Date <> DateTimePickerReportDate.Value.Date Then DateTimePickerReportTime.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerReportTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportTime.ValueChanged
        If DateTimePickerReportDate.Value.TimeOfDay <> DateTimePickerReportTime.Value.TimeOfDay Then DateTimePickerReportDate.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    ''' <summary>
    ''' The appointment pickers are paired in the same way, and Generate saves their combined value
    ''' as SampleCollectionDate.
    ''' </summary>
    Private Sub DateTimePickerAppointmentDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentDate.ValueChanged
        If DateTimePickerAppointmentTime.Value.Date <> DateTimePickerAppointmentDate.Value.Date Then DateTimePickerAppointmentTime.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerAppointmentTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentTime.ValueChanged
        If DateTimePickerAppointmentDate.Value.TimeOfDay <> DateTimePickerAppointmentTime.Value.TimeOfDay Then DateTimePickerAppointmentDate.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub
#End Region
End Class
