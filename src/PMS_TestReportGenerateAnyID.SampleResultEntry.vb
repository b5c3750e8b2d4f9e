Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Result entry and report for any sample ID (an analyser's sample, a track number, or a sample not
''' registered): the tests of the chosen report take the analyser's results (DataImportData) of the
''' sample's day, are saved under the sample ID and day, and the report is shown
''' (spPathologyReportAnyID).
''' </summary>
Partial Public Class PMS_TestReportGenerateAnyID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Context menu of special characters for the rich text boxes. It is filled on the first
    ''' ButtonSymbol click, and each item clicked is typed into whichever box rtb points at.
    ''' </summary>
    Dim WithEvents SymbolMenu As New ContextMenuStrip
    ''' <summary>
    ''' Code of the report chosen in ComboBoxReportName. It is "" when nothing or the blank entry is
    ''' chosen, and both ShowSampleTests and ButtonGenerateReport stop early in that case.
    ''' </summary>
    Dim ReportCode As String = ""

#Region "Form"
    ''' <summary>
    ''' Fills every lookup list, the antibiotic grid, the common-result table and the default
    ''' settings, then loads the report template. One exception anywhere skips every step after it,
    ''' including the template load, and only shows the message.
    ''' </summary>
    Private Sub PMS_TestReportGenerateAnyID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each list query starts with a blank row so the combo can show no choice. Union,
            ' unlike union all, also drops duplicate rows, so a format name appears once.
            FillCombo(ComboBoxReportFormat, "select '' as ReportFormatName union select ReportFormatName from PatientReportFormat where Active=1", "AnyIDReportFormat", "ReportFormatName", "ReportFormatName")
            ' The blank row carries Code ''. Choosing it gives ReportCode "", so ShowSampleTests
            ' just empties the test grid.
            FillCombo(ComboBoxReportName, "select '' as Code, '' as Name union all select Code, Name from TestReports where ReportActive=1", "AnyIDReportName", "Name", "Code")
            FillCombo(ComboBoxGeneratedReportFooter, "SELECT '' as Title union SELECT [Title] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'", "AnyIDReportFooter", "Title", "Title")
            ' The blank entry's value is '-', not ''. With it selected, ButtonGenerateReport saves
            ' "-" as the referring DOCTOR_CODE. A doctor row shows as name followed by the status
            ' in brackets.
            FillCombo(ComboBoxRefferedBy, "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup", "AnyIDReferredBy", "Reference", "DOCTOR_CODE")
            ' The text is blanked after filling so that no referring doctor shows as chosen until
            ' the user picks one.
            ComboBoxRefferedBy.Text = ""
            FillCombo(ComboBoxReportByDoctor, "select '' as DOCTOR_NAME union select DOCTOR_NAME from DoctorSetup", "AnyIDReportByDoctor", "DOCTOR_NAME", "DOCTOR_NAME")
            ' Each bacteria combo gets its own table, "AnyID" plus the control name. The three
            ' lists therefore never share one DataTable, which a later Fill would clear under the
            ' others.
            For Each Bacteria As ComboBox In {ComboBoxBacteriaA, ComboBoxBacteriaB, ComboBoxBacteriaC}
                FillCombo(Bacteria, "select '' as BacteriaName union select distinct BacteriaName from Bacteria", "AnyID" & Bacteria.Name, "BacteriaName", "BacteriaName")
            Next
            ' Makes one culture grid row per distinct antibiotic. The user fills its A, B and C
            ' cells, which ButtonGenerateReport saves against the three bacteria.
            cmd = New OleDbCommand("select distinct AntibioticName from Antibiotics", Conn)
            da.SelectCommand = cmd
            ' Fill adds rows to a table that already exists, so clearing it first leaves only this
            ' query's rows. The same clear-then-fill step is used for every shared table in this
            ' class.
            If ds.Tables("AnyIDAntibiotics") IsNot Nothing Then ds.Tables("AnyIDAntibiotics").Clear()
            da.Fill(ds, "AnyIDAntibiotics")
            DataGridView2.Rows.Clear()
            For Each Row As DataRow In ds.Tables("AnyIDAntibiotics").Rows
                DataGridView2.Rows.Add(Row("AntibioticName"))
            Next
            ' Kept for the whole session: DataGridView1_EditingControlShowing filters it by test
            ' title to offer the usual results for a test.
            cmd = New OleDbCommand("SELECT [TestTitle],[TestResult] FROM [ListCommonTestResults]", Conn)
            da.SelectCommand = cmd
            If ds.Tables("ListCommonTestResults") IsNot Nothing Then ds.Tables("ListCommonTestResults").Clear()
            da.Fill(ds, "ListCommonTestResults")
            ' Coalesce turns a null setting into 0, so the CBool calls below read False rather
            ' than failing on DBNull. Top 1 reads only the first settings row.
            cmd = New OleDbCommand("select top 1 coalesce(SpellCheck,0) as SpellCheck, coalesce(TestResultWBCProfile3Parts,0) as TestResultWBCProfile3Parts from DefaultSettingPMS", Conn)
            da.SelectCommand = cmd
            If ds.Tables("AnyIDSetting") IsNot Nothing Then ds.Tables("AnyIDSetting").Clear()
            da.Fill(ds, "AnyIDSetting")
            ' With no settings row, the spell-check box and TestResultWBCProfile3Parts keep the
            ' values they already had.
            If ds.Tables("AnyIDSetting").Rows.Count > 0 Then
                CheckBoxSpellCheck.Checked = CBool(ds.Tables("AnyIDSetting").Rows(0)("SpellCheck"))
                TestResultWBCProfile3Parts = CBool(ds.Tables("AnyIDSetting").Rows(0)("TestResultWBCProfile3Parts"))
            End If
            ' Culture entry stays hidden until CheckBoxCulture is ticked.
            GroupBoxCulture.Visible = False
            LabelMonocyte.Text = ""
            ' The pathology report template is read from the Reports folder under ResourcePath.
            oRpt.Load(ClassLibraryMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportPMSPathologyReport.rpt")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Runs Query into the named table of the shared DataSet, clearing that table's old rows first.
    ''' It then binds the table to cbo, showing the Display column with Value as the value. It is
    ''' called again after the doctor and footer dialogs close, so their lists pick up new rows.
    ''' </summary>
    Private Sub FillCombo(ByVal cbo As ComboBox, ByVal Query As String, ByVal TableName As String, ByVal Display As String, ByVal Value As String)
        cmd = New OleDbCommand(Query, Conn)
        da.SelectCommand = cmd
        If ds.Tables(TableName) IsNot Nothing Then ds.Tables(TableName).Clear()
        da.Fill(ds, TableName)
        PopulateComboV2(cbo, ds.Tables(TableName), Display, Value)
    End Sub

    Private Sub PMS_TestReportGenerateAnyID_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Typing can start at the sample ID straight away, because that box drives the LIS grid,
        ' the patient and the tests.
        TextBoxSampleID.Focus()
    End Sub

    Private Sub PMS_TestReportGenerateAnyID_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The analyser rows for the last sample stay in the shared DataSet until this clear.
        If ds.Tables("AnyIDLISData") IsNot Nothing Then ds.Tables("AnyIDLISData").Clear()
    End Sub

    Private Sub PMS_TestReportGenerateAnyID_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' rtb is the shared box reference set by RichTextBox_GotFocus. It and the symbol menu are
        ' disposed together with the form.
        rtb.Dispose()
        SymbolMenu.Dispose()
    End Sub
#End Region

#Region "Sample and tests"
    ''' <summary>
    ''' A sample ID typed: the analyser's results of that day in the LIS view, the patient when the ID
    ''' is a track number (or the analyser sent the patient's ID), and the tests of the chosen report.
    ''' </summary>
    Private Sub TextBoxSampleID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSampleID.TextChanged
        ' Reads the analyser rows whose Field3 is the sample ID within the chosen day. A picker at
        ' 14:30 gives the range from that day's midnight up to, but not including, the next
        ' midnight. OleDb parameters are positional, so the three values must be added in the
        ' order of the ? marks.
        cmd = New OleDbCommand("select Field10 as field10, Field5 as field5, DataFrom, Field2 as PatientID from DataImportData where Field3=? and EntryOn>=? and EntryOn<? order by EntryOn", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxSampleID.Text.Trim)
        cmd.Parameters.AddWithValue("?", DateTimePickerSampleDate.Value.Date)
        cmd.Parameters.AddWithValue("?", DateTimePickerSampleDate.Value.Date.AddDays(1))
        da.SelectCommand = cmd
        If ds.Tables("AnyIDLISData") IsNot Nothing Then ds.Tables("AnyIDLISData").Clear()
        da.Fill(ds, "AnyIDLISData")
        ' The LIS grid is rebuilt from scratch on every change of the sample ID, so it only ever
        ' shows rows for the current text.
        DataGridView3.Rows.Clear()
        For Each Row As DataRow In ds.Tables("AnyIDLISData").Rows
            Dim r As Integer = DataGridView3.Rows.Add()
            DataGridView3("field10", r).Value = Row("field10")
            DataGridView3("field5", r).Value = Row("field5")
            DataGridView3("DataFrom", r).Value = Row("DataFrom")
        Next
        ' The ID is looked up first as a registered track number. Failing that, the first analyser
        ' row of the day that carries a non-empty patient field is used. FirstOrDefault gives
        ' Nothing when there is none, and If(PatientID, "") turns that into "".
        Dim PatientID As String = GetSingleData("Registration", "PatientID", "select PatientID from Registration where TrackNumber=?", TextBoxSampleID.Text.Trim)
        If PatientID = "" Then PatientID = ds.Tables("AnyIDLISData").AsEnumerable.Select(Function(r) r("PatientID") & "").FirstOrDefault(Function(p) p <> "")
        ' Setting this text raises TextBoxPatientId_TextChanged, which loads the patient's
        ' details.
        TextBoxPatientId.Text = If(PatientID, "")
        ' The saved and analyser results both depend on the sample ID and day, so the test grid is
        ' rebuilt as well.
        ShowSampleTests()
    End Sub

    ''' <summary>The patient's details, age and blood group.</summary>
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Runs on every change of the patient ID, whether typed or set by
        ' TextBoxSampleID_TextChanged.
        cmd = New OleDbCommand("select PatientName, PatientSex, PatientPhone2, PatientAddressLine1, PatientCity, PatientBloodGroup, PatientBirthDate from Patient where PatientId=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxPatientId.Text)
        da.SelectCommand = cmd
        If ds.Tables("AnyIDPatient") IsNot Nothing Then ds.Tables("AnyIDPatient").Clear()
        da.Fill(ds, "AnyIDPatient")
        ' An unknown ID gets an empty NewRow whose fields are all DBNull. Since DBNull & "" is "",
        ' the boxes are blanked rather than left holding the previous patient.
        Dim Row As DataRow = If(ds.Tables("AnyIDPatient").Rows.Count > 0, ds.Tables("AnyIDPatient").Rows(0), ds.Tables("AnyIDPatient").NewRow())
        TextBoxPatientName.Text = Row("PatientName") & ""
        ComboBoxSex.Text = Row("PatientSex") & ""
        TextBoxMobile.Text = Row("PatientPhone2") & ""
        TextBoxPatientAddress.Text = Row("PatientAddressLine1") & ""
        TextBoxPatientCity.Text = Row("PatientCity") & ""
        ComboBoxPatientBloodGroup.Text = Row("PatientBloodGroup") & ""
        ' DateDiff by year counts calendar-year boundaries crossed, not full years. A birth date
        ' in December with today in the following January gives 1.
        If Not IsDBNull(Row("PatientBirthDate")) Then ComboBoxPatientAgeYear.Text = DateDiff(DateInterval.Year, CDate(Row("PatientBirthDate")), Now.Date)
    End Sub

    Private Sub ComboBoxReportName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReportName.SelectedIndexChanged
        ' Only a String SelectedValue is taken as the code; anything else, such as Nothing, gives
        ' "".
        ReportCode = If(TypeOf ComboBoxReportName.SelectedValue Is String, ComboBoxReportName.SelectedValue, "")
        ShowSampleTests()
        ' The track image list depends on the report name, so it is reloaded together with the
        ' tests.
        LoadTrackImages()
    End Sub

    ''' <summary>
    ''' The tests of the chosen report (limits first, so a result out of them shows red) with the result saved for the sample that day, or else the
    ''' analyser's latest result for the test (matched on the test's name or title).
    ''' </summary>
    Private Sub ShowSampleTests()
        ' The grid is always emptied first, so with no report chosen it stays empty.
        DataGridView1.Rows.Clear()
        If ReportCode = "" Then Exit Sub
        ' Selects each test whose TEST_REPORTS text contains the report code anywhere, in display
        ' order. The left join keeps tests with no saved result. Coalesce then falls back to the
        ' newest analyser value of that sample and day whose Field10 equals the test's name or
        ' title. Remarks are null when nothing is saved.
        cmd = New OleDbCommand("select t.TEST_CODE as TestCode, t.TEST_TYPE, t.TEST_TITLE as TestName, coalesce(t.TEST_TITLE_DISPLAY, t.TEST_TITLE) as TestNameDisplay, t.TEST_MIN_VALUE as TestMinValue, t.TEST_MAX_VALUE as TestMaxValue, coalesce(r.EstimatedValue, (select top 1 d.Field5 from DataImportData d where d.Field3=? and d.EntryOn>=? and d.EntryOn<? and (d.Field10=t.TEST_NAME or d.Field10=t.TEST_TITLE) order by d.EntryOn desc)) as EstimatedValue, t.TEST_NORMAL_RANGE as NormalRange, r.Remarks from TestSetup t left join TestResult r on r.TrackNumber=? and r.TestCode=t.TEST_CODE and r.TestDate>=? and r.TestDate<? where t.TEST_REPORTS like '%' + ? + '%' order by t.TestDisplayOrder", Conn)
        ' Seven values in the order of the ? marks: sample, day start and day end for the analyser
        ' subquery; the same three for the TestResult join; then the report code.
        For Each Value As Object In New Object() {TextBoxSampleID.Text.Trim, DateTimePickerSampleDate.Value.Date, DateTimePickerSampleDate.Value.Date.AddDays(1), TextBoxSampleID.Text.Trim, DateTimePickerSampleDate.Value.Date, DateTimePickerSampleDate.Value.Date.AddDays(1), ReportCode}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("AnyIDTests") IsNot Nothing Then ds.Tables("AnyIDTests").Clear()
        da.Fill(ds, "AnyIDTests")
        ' Every query column is copied to the grid column of the same name, so the grid must have
        ' a column for each. Each assignment raises DataGridView1_CellValueChanged, which colours
        ' the value against the limits already set in the row.
        For Each Row As DataRow In ds.Tables("AnyIDTests").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In ds.Tables("AnyIDTests").Columns
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
    End Sub

    Private Sub ButtonClearAllResults_Click(sender As Object, e As EventArgs) Handles ButtonClearAllResults.Click
        ' Only the grid is blanked. Saved results change when Generate is pressed, and each
        ' blanked cell loses its red colour through CellValueChanged because "" is not numeric.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("EstimatedValue", i).Value = ""
        Next
    End Sub

    ''' <summary>The patient's details as the form shows them are saved (administrators only).</summary>
    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' Non-administrators and an empty patient ID leave without any message.
        If UserType <> "Administrator" Or TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' Birth date and patient ID are not written. The row is found by the ID shown in the
            ' form.
            cmd = New OleDbCommand("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBloodGroup=? where PatientID=?", Conn)
            For Each Value As Object In New Object() {TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, ComboBoxPatientBloodGroup.Text, TextBoxPatientId.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            ' ExecuteNonQuery needs an open connection, whereas the adapter's Fill opens and
            ' closes one itself. That is why only the write paths open and close Conn.
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Generate"
    ''' <summary>
    ''' Saves the results under the sample ID and day, the report (replacing that of the same day and
    ''' format) and the culture grid, then shows the report.
    ''' </summary>
    Private Sub ButtonGenerateReport_Click(sender As Object, e As EventArgs) Handles ButtonGenerateReport.Click
        ' A report and a sample ID are both required.
        If ReportCode = "" Or TextBoxSampleID.Text.Trim = "" Then Exit Sub
        ' The format text, or "auto" when it is blank, is saved with the report. It is also part
        ' of the key for replacing an earlier report.
        Dim SampleID As String = TextBoxSampleID.Text.Trim, Format As String = IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text)
        ' The whole sample day, from midnight up to, but not including, the next midnight, used
        ' for matching saved results and reports.
        Dim DayFrom As Date = DateTimePickerSampleDate.Value.Date, DayTo As Date = DateTimePickerSampleDate.Value.Date.AddDays(1)
        Try
            ' One open connection serves every write below until Conn.Close or the Catch.
            Conn.Open()
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' Rows with no test code, such as a blank grid row, are not saved.
                If Row.Cells("TestCode").Value & "" = "" Then Continue For
                ' Updates the result saved for this test, sample and day. When no row matches, the
                ' insert below adds one, so each test ends up with a row for the day.
                cmd = New OleDbCommand("update TestResult set EstimatedValue=?, Remarks=?, TestBy=? where TestCode=? and TrackNumber=? and TestDate>=? and TestDate<?", Conn)
                For Each Value As Object In New Object() {Row.Cells("EstimatedValue").Value & "", Row.Cells("Remarks").Value & "", UserName, Row.Cells("TestCode").Value & "", SampleID, DayFrom, DayTo}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd = New OleDbCommand("insert into TestResult (EstimatedValue, Remarks, TestBy, TestCode, TrackNumber, TestDate) values (?,?,?,?,?,?)", Conn)
                    ' The insert stores the full picker value, time included. The update and
                    ' ShowSampleTests match by day range, so any time within that day is found
                    ' again.
                    For Each Value As Object In New Object() {Row.Cells("EstimatedValue").Value & "", Row.Cells("Remarks").Value & "", UserName, Row.Cells("TestCode").Value & "", SampleID, DateTimePickerSampleDate.Value}
                        cmd.Parameters.AddWithValue("?", Value)
                    Next
                    cmdresults = cmd.ExecuteNonQuery()
                End If
            Next
            ' None of these five boxes is saved empty; a blank one gets ".".
            For Each Box As RichTextBox In {RichTextBoxStudyName1, RichTextBoxDose1, RichTextBoxClinicalHistory, RichTextBoxComments, RichTextBoxFindings}
                If Box.Text.Trim = "" Then Box.Text = "."
            Next
            ' Read before the transaction: the delete and the insert below stand or fail together.
            Dim ReportBy As String = GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME=?", ComboBoxReportByDoctor.Text)
            ' Removes the earlier report of the same sample, report, format and day, inside a
            ' transaction begun on the open connection. The insert shares cmd.Transaction so both
            ' run under it. Commands that don't carry the transaction can't run on Conn while it
            ' is pending, which is why the culture writes come after the commit.
            cmd = New OleDbCommand("delete from GeneratedReports where TrackNumber=? and ReportCode=? and ReportFormat=? and SampleCollectionDate>=? and SampleCollectionDate<?", Conn, Conn.BeginTransaction())
            For Each Value As Object In New Object() {SampleID, ReportCode, Format, DayFrom, DayTo}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            ' Nineteen columns but eighteen ? marks: PF_Dose2 always gets the literal '1'. The
            ' value array must hold eighteen items in the column order.
            cmd = New OleDbCommand("insert into GeneratedReports (ReportCode, TrackNumber, PatientID, DOCTOR_CODE, PF_StudyName1, PF_StudyName2, PF_Dose1, PF_Dose2, PF_Findings, CommentsHead, PF_Comments, PF_ReportDateTime, ReportFooter, EntryBy, CultureReport, DoubleImagePerRow, ReportFormat, ReportByDoctor, SampleCollectionDate) values (?,?,?,?,?,?,?,'1',?,?,?,?,?,?,?,?,?,?,?)", Conn, cmd.Transaction)
            ' The report time joins the report date picker's day with the time picker's time of
            ' day, for example that day at 14:30.
            For Each Value As Object In New Object() {ReportCode, SampleID, TextBoxPatientId.Text, If(TypeOf ComboBoxRefferedBy.SelectedValue Is String, ComboBoxRefferedBy.SelectedValue, ""),
                    RichTextBoxStudyName1.Rtf, RichTextBoxStudyName2.Rtf, RichTextBoxDose1.Rtf, RichTextBoxFindings.Rtf, RichTextBoxClinicalHistory.Rtf, RichTextBoxComments.Rtf,
                    DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay, ReportFooterCode, UserName, CheckBoxCulture.Checked, CheckBoxDoubleImagePerRow.Checked, Format,
                    ReportBy, DateTimePickerSampleDate.Value}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            ' The delete and the insert take effect together only here, after both have run.
            cmd.Transaction.Commit()
            ' Culture rows are replaced by sample and report, with no day in the key. One row is
            ' written per antibiotic whose A, B or C cell holds anything.
            If CheckBoxCulture.Checked Then
                cmd = New OleDbCommand("delete from CultureTestResult where TrackNumber=? and ReportCode=?", Conn)
                cmd.Parameters.AddWithValue("?", SampleID)
                cmd.Parameters.AddWithValue("?", ReportCode)
                cmdresults = cmd.ExecuteNonQuery()
                For Each Row As DataGridViewRow In DataGridView2.Rows
                    ' The concatenation is empty only when all three cells are empty or Nothing.
                    If Row.Cells("A").Value & Row.Cells("B").Value & Row.Cells("C").Value & "" = "" Then Continue For
                    cmd = New OleDbCommand("insert into CultureTestResult (TrackNumber, ReportCode, AntibioticName, BacteriaA, ResultA, BacteriaB, ResultB, BacteriaC, ResultC) values (?,?,?,?,?,?,?,?,?)", Conn)
                    ' The three bacteria names come from the combos and are the same for every
                    ' antibiotic row.
                    For Each Value As Object In New Object() {SampleID, ReportCode, Row.Cells("Antibiotics").Value & "", ComboBoxBacteriaA.Text, Row.Cells("A").Value & "", ComboBoxBacteriaB.Text, Row.Cells("B").Value & "", ComboBoxBacteriaC.Text, Row.Cells("C").Value & ""}
                        cmd.Parameters.AddWithValue("?", Value)
                    Next
                    cmdresults = cmd.ExecuteNonQuery()
                Next
            End If
            Conn.Close()
            ' The connection is closed before the report is shown.
            ShowPathologyReport(SampleID, ReportCode)
            ' Focus returns to the sample ID, ready for the next sample.
            TextBoxSampleID.Focus()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Footer and options"
    Private Sub ComboBoxGeneratedReportFooter_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxGeneratedReportFooter.GotFocus
        ' ComboBoxGeneratedReportFooter_SelectedIndexChanged acts only when formStatus is not 0.
        ' It becomes 1 once the user enters the combo, so the index changes raised while the list
        ' is being filled are ignored.
        formStatus = 1
    End Sub

    Private Sub ComboBoxGeneratedReportFooter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGeneratedReportFooter.SelectedIndexChanged
        If formStatus = 0 Then Exit Sub
        ' Loads the chosen footer's rich text and code. ReportFooterCode is what
        ' ButtonGenerateReport saves. The parameter name is not used by OleDb, which binds by
        ' position.
        cmd = New OleDbCommand("SELECT [Code],[Title],[PredefinedValue] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer' and Title=?", Conn)
        cmd.Parameters.AddWithValue("@Title", ComboBoxGeneratedReportFooter.Text)
        da.SelectCommand = cmd
        If ds.Tables("AnyIDFooter") IsNot Nothing Then ds.Tables("AnyIDFooter").Clear()
        da.Fill(ds, "AnyIDFooter")
        ' A title with no matching row leaves the footer box and code as they were.
        If ds.Tables("AnyIDFooter").Rows.Count > 0 Then
            RichTextBoxReportFooter.Rtf = ds.Tables("AnyIDFooter").Rows(0)("PredefinedValue")
            ReportFooterCode = ds.Tables("AnyIDFooter").Rows(0)("Code")
        End If
    End Sub

    Private Sub CheckBoxChart_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxChart.CheckedChanged
        Chart1.Visible = CheckBoxChart.Checked
        ' Brought to the front so the chart is not hidden behind the other controls.
        If Chart1.Visible Then Chart1.BringToFront()
    End Sub

    Private Sub RichTextBoxClinicalHistory_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxClinicalHistory.KeyDown
        getAutoRTF(RichTextBoxClinicalHistory, e)
    End Sub

    Private Sub RichTextBoxFindings_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxFindings.KeyDown
        getAutoRTF(RichTextBoxFindings, e)
    End Sub

    Private Sub RichTextBoxComments_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBoxComments.KeyDown
        getAutoRTF(RichTextBoxComments, e)
    End Sub

    Private Sub ButtonFontTimeNewRoman_Click(sender As Object, e As EventArgs) Handles ButtonFontTimeNewRoman.Click
        ' SelectionFont is Nothing when the selection spans several fonts. The box's own font then
        ' supplies the size that is kept.
        rtb.SelectionFont = New Font("Times New Roman", If(rtb.SelectionFont, rtb.Font).Size)
    End Sub

    Private Sub ButtonFont_Click(sender As Object, e As EventArgs) Handles ButtonFont.Click
        Dim dialog As New FontDialog
        If dialog.ShowDialog = DialogResult.OK Then
            ' With nothing selected, the whole box's font changes; otherwise only the selection's.
            If rtb.SelectionLength = 0 Then rtb.Font = dialog.Font Else rtb.SelectionFont = dialog.Font
        End If
    End Sub
#End Region

    #Region "Rich text editing"
    Private Sub RichTextBox_GotFocus(sender As Object, e As EventArgs) Handles RichTextBoxClinicalHistory.GotFocus, RichTextBoxComments.GotFocus, RichTextBoxDose1.GotFocus, RichTextBoxFindings.GotFocus, RichTextBoxStudyName1.GotFocus, RichTextBoxReportFooter.GotFocus
        ' rtb follows the rich text box last focused. The formatting buttons and the symbol menu
        ' act on it, and clicking them does not change it because only these boxes are handled
        ' here.
        rtb = CType(sender, RichTextBox)
    End Sub

    ''' <summary>
    ''' Toggles one style on the selection. Xor flips just that bit: Bold with Italic, xor Bold,
    ''' gives Italic. Regular replaces all styles at once.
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

    Private Sub SetSelectionSize(ByVal Change As Single)
        Dim Current As Font = If(rtb.SelectionFont, rtb.Font)
        ' Sizes below 1 point are refused. A 1-point font with -1 would give 0, so nothing
        ' changes.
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
        ' The menu is filled once, on the first click; later clicks reuse its items.
        If SymbolMenu.Items.Count = 0 Then
            For Each Symbol As String In {"±", "µ", "°", "×", "÷", "≤", "≥", "↑", "↓", "α", "β", "γ", "½", "²", "³"}
                SymbolMenu.Items.Add(Symbol)
            Next
        End If
        ' Opens just below the button.
        SymbolMenu.Show(ButtonSymbol, 0, ButtonSymbol.Height)
    End Sub

    Private Sub SymbolMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles SymbolMenu.ItemClicked
        ' Replaces the selection in rtb, or inserts at the caret when nothing is selected.
        rtb.SelectedText = e.ClickedItem.Text
    End Sub

    Private Sub ShowPredefinedValues(ByVal Box As RichTextBox, ByVal Field As String, ByVal FieldNo As Integer)
        ' Index 0 is the blank row and -1 is no choice, so a real report must be picked.
        If Not ComboBoxReportName.SelectedIndex > 0 Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If
        Dim fPredefinedFields As New PMS_TestReportPredefinedValues()
        ' The predefined-values dialog gets the box, the field number and the report name, and is
        ' shown modally, so it finishes before the caller goes on.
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
        ' Once the modal dialog closes, the footer list is refilled so it reflects the current
        ' footer titles.
        ShowPredefinedValues(RichTextBoxReportFooter, "Footer", 7)
        FillCombo(ComboBoxGeneratedReportFooter, "SELECT '' as Title union SELECT [Title] FROM [GeneratedReportPredefinedValue] where [PredefinedField]='Footer'", "AnyIDReportFooter", "Title", "Title")
    End Sub

    Private Sub ComboBoxGeneratedReportFooter_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxGeneratedReportFooter.TextChanged
        ' Emptying the footer text clears both the rich text and ReportFooterCode, so a report
        ' generated next has no footer code.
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
        ' Typed text that matches no item exactly, ignoring case, is cleared, so only listed
        ' doctors stay in the box.
        If ComboBoxRefferedBy.Text <> "" AndAlso ComboBoxRefferedBy.FindStringExact(ComboBoxRefferedBy.Text) < 0 Then ComboBoxRefferedBy.Text = ""
    End Sub

    Private Sub ButtonDoctors_Click(sender As Object, e As EventArgs) Handles ButtonDoctors.Click
        Dim fDoctors As New PMS_Doctors
        fDoctors.ShowDialog()
        ' The typed text is kept across the refill, so the same doctor stays chosen if the entry
        ' still exists.
        Dim Referrer As String = ComboBoxRefferedBy.Text
        FillCombo(ComboBoxRefferedBy, "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup", "AnyIDReferredBy", "Reference", "DOCTOR_CODE")
        ComboBoxRefferedBy.Text = Referrer
    End Sub
#End Region

    #Region "Track images"
    Private Sub LoadTrackImages()
        ' The images stored for this sample ID and report name, with a blank first entry.
        cmd = New OleDbCommand("select '' as ImageName union select ImageName from TrackImages where TrackNumber=? and ReportName=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBoxSampleID.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxReportName.Text)
        da.SelectCommand = cmd
        If ds.Tables("AnyIDTrackImages") IsNot Nothing Then ds.Tables("AnyIDTrackImages").Clear()
        da.Fill(ds, "AnyIDTrackImages")
        ' combostatus is False while the list is refilled and becomes True only when the user
        ' enters the combo. The image dialogs set it back to False when they open.
        combostatus = False
        PopulateComboV2(ComboBoxTrackTestImages, ds.Tables("AnyIDTrackImages"), "ImageName", "ImageName")
    End Sub

    Private Sub ComboBoxTrackTestImages_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.GotFocus
        combostatus = True
    End Sub

    Private Sub PictureBoxPathologyTest_Click(sender As Object, e As EventArgs) Handles PictureBoxPathologyTest.Click
        ' A click with no picture does nothing.
        If PictureBoxPathologyTest.Image Is Nothing Then Exit Sub
        Dim obj As New ImagePreview
        obj.LoadImage(PictureBoxPathologyTest.Image)
        obj.ShowDialog()
    End Sub

    Private Sub ButtonAddPathologyImage_Click(sender As Object, e As EventArgs) Handles ButtonAddPathologyImage.Click
        ' An image needs a patient ID in the form before it can be added.
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Provide Sample ID")
            TextBoxSampleID.Focus()
            Exit Sub
        End If
        Dim ImagePaint As New ImagePaint
        ' The paint form gets the sample ID, this image combo and the report name. It opens as a
        ' non-modal child of the same MDI parent, so this method returns at once.
        ImagePaint.PassTrackValues(TextBoxSampleID.Text, ComboBoxTrackTestImages, ComboBoxReportName.Text)
        ImagePaint.SetImage(Nothing)
        ImagePaint.Text = "Add Track Test Image"
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.Show()
        combostatus = False
    End Sub

    Private Sub ButtonEditTrackImage_Click(sender As Object, e As EventArgs) Handles ButtonEditTrackImage.Click
        ' The image picked in the list is the one edited.
        If ComboBoxTrackTestImages.Text <> "" Then
            ' Top 1 takes one image when several rows share a name.
            cmd = New OleDbCommand("select top 1 TrackImage from TrackImages where TrackNumber=? and ImageName=? and ReportName=?", Conn)
            For Each Value As Object In New Object() {TextBoxSampleID.Text, ComboBoxTrackTestImages.Text, ComboBoxReportName.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            If ds.Tables("AnyIDTrackImage") IsNot Nothing Then ds.Tables("AnyIDTrackImage").Clear()
            da.Fill(ds, "AnyIDTrackImage")
            If ds.Tables("AnyIDTrackImage").Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables("AnyIDTrackImage").Rows(0)("TrackImage")) Then PictureBoxPathologyTest.Image = ConvertBytesToImage(ds.Tables("AnyIDTrackImage").Rows(0)("TrackImage"))
        End If
        ' The picture box may still hold an earlier image when no name is picked, in which case
        ' that image is the one edited.
        If TextBoxPatientId.Text = "" Or PictureBoxPathologyTest.Image Is Nothing Then
            MessageBox.Show("Select the image")
            ComboBoxTrackTestImages.Focus()
            Exit Sub
        End If
        Dim ImagePaint As New ImagePaint
        ImagePaint.PassTrackValues(TextBoxSampleID.Text, ComboBoxTrackTestImages, ComboBoxReportName.Text)
        ImagePaint.PictureBoxCanvas.Image = PictureBoxPathologyTest.Image
        ImagePaint.SetImage(CType(PictureBoxPathologyTest.Image, Bitmap))
        ImagePaint.Text = "Edit Track Test Image"
        ImagePaint.TextBoxImageName.Text = ComboBoxTrackTestImages.Text
        ' The name and New are locked so the edit keeps the same image name.
        ImagePaint.TextBoxImageName.Enabled = False
        ImagePaint.ButtonNew.Enabled = False
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.Show()
        combostatus = False
    End Sub

    Private Sub ButtonDeleteTrackImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteTrackImage.Click
        If TextBoxPatientId.Text = "" Or ComboBoxTrackTestImages.Text = "" Then
            MessageBox.Show("Select the image", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to delete the image?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' Deletes by sample ID, image name and report name. The picture is then cleared and
            ' the list reloaded.
            cmd = New OleDbCommand("delete from TrackImages where TrackNumber=? and ImageName=? and ReportName=?", Conn)
            For Each Value As Object In New Object() {TextBoxSampleID.Text, ComboBoxTrackTestImages.Text, ComboBoxReportName.Text}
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
    ''' <summary>A result outside the test's limits is shown red.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Header rows and every column but EstimatedValue are ignored.
        If e.RowIndex < 0 OrElse DataGridView1.Columns(e.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        Dim Row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        Dim Value As String = Row.Cells("EstimatedValue").Value & ""
        Dim Min As String = Row.Cells("TestMinValue").Value & "", Max As String = Row.Cells("TestMaxValue").Value & ""
        ' A result is red only when it and a limit are both numeric. With min 4 and max 10, "12"
        ' is red and "7" is not. "pos" is never red, and a blank min means only the max is
        ' checked.
        Dim Outside As Boolean = IsNumeric(Value) AndAlso ((IsNumeric(Min) AndAlso Val(Value) < Val(Min)) OrElse (IsNumeric(Max) AndAlso Val(Value) > Val(Max)))
        ' Color.Empty falls back to the grid's default colour.
        Row.Cells("EstimatedValue").Style.ForeColor = If(Outside, Color.Red, Color.Empty)
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The overlay is offered only for the result column.
        If DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        ' The row is remembered so PutTestResult can write back after focus has moved to the
        ' overlay combo.
        DatagridTestResultRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxTestResults.Items.Clear()
        ' Common results are found by test title. Quotes are doubled for the filter, so a title
        ' A'B becomes 'A''B'.
        For Each Result As DataRow In ds.Tables("ListCommonTestResults").Select("TestTitle='" & (DataGridView1("TestName", DatagridTestResultRow).Value & "").Replace("'", "''") & "'")
            ComboBoxTestResults.Items.Add(Result("TestResult") & "")
        Next
        ' A test with no common results keeps plain text editing in the cell.
        If ComboBoxTestResults.Items.Count = 0 Then Exit Sub
        Dim Cell As Rectangle = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DatagridTestResultRow, False)
        ComboBoxTestResults.Text = DataGridView1.CurrentCell.Value & ""
        ' The cell rectangle is relative to the grid, so adding the grid's Left and Top places the
        ' combo over the cell in the grid's parent.
        ComboBoxTestResults.Location = New Point(DataGridView1.Left + Cell.X, DataGridView1.Top + Cell.Y)
        ComboBoxTestResults.Visible = True
        ComboBoxTestResults.BringToFront()
        ComboBoxTestResults.Focus()
    End Sub

    Private Sub PutTestResult()
        ' The row check covers a grid that has been rebuilt with fewer rows since the combo
        ' opened.
        If ComboBoxTestResults.Visible AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            ' The cell's own edit is ended first, then the combo text is stored as the result.
            DataGridView1.EndEdit()
            DataGridView1("EstimatedValue", DatagridTestResultRow).Value = ComboBoxTestResults.Text
        End If
        ComboBoxTestResults.Visible = False
    End Sub

    Private Sub ComboBoxTestResults_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxTestResults.KeyDown
        If e.KeyCode = Keys.Enter Then
            PutTestResult()
            ' Enter stores the value and moves to the next row's result cell, unless this was the
            ' last row.
            If DatagridTestResultRow + 1 < DataGridView1.Rows.Count Then DataGridView1.CurrentCell = DataGridView1("EstimatedValue", DatagridTestResultRow + 1)
            DataGridView1.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape closes the overlay without storing anything.
            ComboBoxTestResults.Visible = False
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub ComboBoxTestResults_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxTestResults.KeyPress
        ' The combo does not handle the Enter and Escape characters itself; KeyDown has already
        ' acted on them.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub ComboBoxTestResults_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxTestResults.LostFocus
        ' Leaving the combo any other way also stores its text.
        PutTestResult()
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' The overlay is hidden because, after a scroll or sort, it would sit over the wrong cell.
        ComboBoxTestResults.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxTestResults.Visible = False
    End Sub
#End Region

    #Region "Dates"
    Private Sub DateTimePickerReportDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportDate.ValueChanged
        ' The report date and time pickers are kept on one moment. Changing the date moves the
        ' time picker onto that day. Each handler sets its partner only when they differ, so the
        ' pair settles after one round instead of looping.
        If DateTimePickerReportTime.Value.Date <> DateTimePickerReportDate.Value.Date Then DateTimePickerReportTime.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerReportTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportTime.ValueChanged
        ' Changing the time copies its time of day onto the date picker, for example 09:00 on the
        ' chosen day.
        If DateTimePickerReportDate.Value.TimeOfDay <> DateTimePickerReportTime.Value.TimeOfDay Then DateTimePickerReportDate.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerAppointmentDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentDate.ValueChanged
        ' The same pairing as the report date and time, for the appointment pickers.
        If DateTimePickerAppointmentTime.Value.Date <> DateTimePickerAppointmentDate.Value.Date Then DateTimePickerAppointmentTime.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerAppointmentTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentTime.ValueChanged
        If DateTimePickerAppointmentDate.Value.TimeOfDay <> DateTimePickerAppointmentTime.Value.TimeOfDay Then DateTimePickerAppointmentDate.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub
#End Region
End Class
