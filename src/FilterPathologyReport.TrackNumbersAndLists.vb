Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class FilterPathologyReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form serves the pathology reports ("Report Filter"), the appointment slip and the money
    ''' receipt (Text set by Main): each shows the controls its job needs.
    ''' </summary>
    Private Sub FilterPathologyReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load sets both date pickers to today, sets which controls show from the form's Text,
        ' reads the delivery settings and then fills the track lists. Any failure stops the
        ' remaining steps and shows its message.
        Try
            DTPFrom.Value = Now.Date
            DTPTo.Value = Now.Date
            ' Pathology is true for every Text other than the two slip names. Example: Text "Money
            ' Receipt" gives False, which hides the report combo, chart box, images combo, PDF
            ' button and report-code box.
            Dim Pathology As Boolean = Text <> "Appointment Slip" And Text <> "Money Receipt"
            For Each Item As Control In New Control() {ComboBoxReportName, LabelReportName, CheckBoxChart, ComboBoxTrackTestImages, ButtonExportPDF, Label4, TextBoxReportCode}
                Item.Visible = Pathology
            Next
            ' The edited-track combo and its receipt options show only when Text is exactly "Money
            ' Receipt", so the appointment slip hides both groups.
            For Each Item As Control In New Control() {ComboBoxTrackNumberEdited, LabelTrackNoEdit, CheckBoxEditedMoneyReceipt, CheckBoxHideReferby}
                Item.Visible = Text = "Money Receipt"
            Next
            ' coalesce turns nulls into empty strings, so the assignments below never get DBNull.
            ' With no settings row, both fields keep their previous values. ReportDeliveryRoom
            ' later fills the delivery-room column of the delivery list.
            SqlText = "select top 1 coalesce(ReportDeliveryRoom,'') as ReportDeliveryRoom, coalesce(ReportDeliveryTimeMessage,'') as ReportDeliveryTimeMessage from DefaultSettingPMS"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The named table is cleared before Fill because Fill adds rows to a table that
            ' already exists. Without the clear, each reload would stack new rows under the old
            ' ones and row 0 would stay stale. The same pattern guards every Fill below.
            If ds.Tables("FilterPathologySetting") IsNot Nothing Then ds.Tables("FilterPathologySetting").Clear()
            da.Fill(ds, "FilterPathologySetting")
            If ds.Tables("FilterPathologySetting").Rows.Count > 0 Then
                ReportDeliveryRoom = ds.Tables("FilterPathologySetting").Rows(0)("ReportDeliveryRoom")
                ReportDeliveryTimeMessage = ds.Tables("FilterPathologySetting").Rows(0)("ReportDeliveryTimeMessage")
            End If
            ' This runs last, so the first list shown uses the dates just set to today.
            LoadTrackNumbers()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub FilterPathologyReport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        formStatus = 1
        ' Focus goes to the track-number box so that a typed or scanned number picks its track at
        ' once.
        TextBoxTrackNumber.Focus()
    End Sub

#Region "Tracks and reports"
    ''' <summary>
    ''' The tracks of the days chosen, by registration date or by sample collection date, as
    ''' "TrackNumber PatientName"; edited tracks (with an earlier registration kept) for the receipt.
    ''' </summary>
    Private Sub LoadTrackNumbers()
        ' By collection date, a track qualifies when any of its items had a sample collected in
        ' the range. The inner join to RegistrationItems would repeat a track once per such item,
        ' hence distinct. Tracks with no items never appear in this list.
        If RadioButtonCollectionDate.Checked Then
            SqlText = "select distinct r.TrackNumber || ' ' || coalesce(p.PatientName,'') as Track, r.TrackNumber from Registration r left join Patient p on p.PatientId=r.PatientID inner join RegistrationItems i on i.TrackNumber=r.TrackNumber where i.SampleCollectionDateTime>=? and i.SampleCollectionDateTime<? order by r.TrackNumber"
        Else
            SqlText = "select r.TrackNumber || ' ' || coalesce(p.PatientName,'') as Track, r.TrackNumber from Registration r left join Patient p on p.PatientId=r.PatientID where r.TrackDate>=? and r.TrackDate<? order by r.TrackNumber"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        ' The OleDb markers are positional, so the values must be added in the order of the ?
        ' signs. The range is half-open: from midnight of the first day up to, but not including,
        ' midnight after the last day. Example: From day 3 and To day 5 gives >= day 3 00:00 and <
        ' day 6 00:00, so times on day 5 count.
        cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
        cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1))
        da.SelectCommand = cmd
        If ds.Tables("FilterTrackNumbers") IsNot Nothing Then ds.Tables("FilterTrackNumbers").Clear()
        da.Fill(ds, "FilterTrackNumbers")
        ' Both combos get the same "TrackNumber PatientName" items. The rest of the form gets the
        ' track number back by taking the text before the first space.
        ComboBoxTrackNumber.Items.Clear()
        ComboBoxTrackNumberEdited.Items.Clear()
        For Each Row As DataRow In ds.Tables("FilterTrackNumbers").Rows
            ComboBoxTrackNumber.Items.Add(Row("Track"))
            ComboBoxTrackNumberEdited.Items.Add(Row("Track"))
        Next
    End Sub

    Private Sub ButtonLoadTrackNumbers_Click(sender As Object, e As EventArgs) Handles ButtonLoadTrackNumbers.Click
        LoadTrackNumbers()
    End Sub

    Private Sub DTPFrom_ValueChanged(sender As Object, e As EventArgs) Handles DTPFrom.ValueChanged
        ' When From moves past To, To is pushed forward to the same day, so the range stays at
        ' least one whole day.
        If DTPTo.Value.Date < DTPFrom.Value.Date Then DTPTo.Value = DTPFrom.Value.Date
    End Sub

    ''' <summary>A track number typed picks its track in the list.</summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Blank input leaves the selection alone. The trimmed text is compared, ignoring case,
        ' with the part of each item before its first space. The first match is selected, which
        ' runs ComboBoxTrackNumber_SelectedIndexChanged to load that track's reports and images.
        ' With no match, the earlier selection stays.
        If TextBoxTrackNumber.Text.Trim = "" Then Exit Sub
        For Each Item As Object In ComboBoxTrackNumber.Items
            If Item.ToString.Split(" "c)(0).ToUpper = TextBoxTrackNumber.Text.Trim.ToUpper Then
                ComboBoxTrackNumber.SelectedItem = Item
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Lists the tracks of the days chosen; the one picked is selected.</summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim fGeneralSearch As New FormGeneralSearch()
        ' gSearchValue is cleared before and after the search so that a value from an earlier
        ' search is never taken as this pick. The query gets the same half-open day range as
        ' LoadTrackNumbers.
        gSearchValue = ""
        fGeneralSearch.Text = "Track Search"
        fGeneralSearch.PassQuery("select r.TrackNumber, r.PatientID, p.PatientName, p.PatientPhone2, r.TrackDate from Registration r left join Patient p on p.PatientId=r.PatientID where r.TrackDate >= ? and r.TrackDate < ? order by r.TrackNumber", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
        ' The part of the picked value before the first "#" is written to TextBoxTrackNumber. Its
        ' TextChanged handler then selects the track only if that track is in the current list.
        If gSearchValue <> "" Then TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    ''' <summary>The track's generated reports, as "Report # Format", and its images.</summary>
    Private Sub ComboBoxTrackNumber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTrackNumber.SelectedIndexChanged
        Dim TrackNumber As String = ComboBoxTrackNumber.Text.Split(" "c)(0)
        ' Each report shows as "Name # Format". ButtonExportPDF_Click splits on "#" to get both
        ' parts back. Rows are kept in the same order as the combo items, which
        ' TextBoxReportCode_TextChanged relies on to turn a row index into a SelectedIndex.
        cmd = New OleDbCommand("select t.Name || ' # ' || g.ReportFormat as ReportName, g.ReportCode from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode where g.TrackNumber=? order by t.Name", Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
        da.SelectCommand = cmd
        If ds.Tables("FilterTrackReports") IsNot Nothing Then ds.Tables("FilterTrackReports").Clear()
        da.Fill(ds, "FilterTrackReports")
        ComboBoxReportName.Items.Clear()
        For Each Row As DataRow In ds.Tables("FilterTrackReports").Rows
            ComboBoxReportName.Items.Add(Row("ReportName"))
        Next
        ' The first report is preselected whenever the track has any.
        If ComboBoxReportName.Items.Count > 0 Then ComboBoxReportName.SelectedIndex = 0
        ' The list holds an empty entry, the track's image names, and "#PeakArea" when any chart
        ' value of the track contains a colon. union drops duplicates. The track number is added
        ' twice because each ? takes its own value in order.
        cmd = New OleDbCommand("select '' as ImageName union select ImageName from TrackImages where TrackNumber=? union select '#PeakArea' from DataImportDataChart where TrackNumber=? and instr(ChartValue, ':') > 0", Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
        da.SelectCommand = cmd
        If ds.Tables("FilterTrackImages") IsNot Nothing Then ds.Tables("FilterTrackImages").Clear()
        da.Fill(ds, "FilterTrackImages")
        ' While combostatus is False, ComboBoxTrackTestImages_SelectedIndexChanged returns at
        ' once, so refilling the list never fetches an image. Only focus on the images combo sets
        ' it back to True.
        combostatus = False
        PopulateComboV2(ComboBoxTrackTestImages, ds.Tables("FilterTrackImages"), "ImageName", "ImageName")
    End Sub

    ''' <summary>The money receipt of an edited track is shown before and after the edit.</summary>
    Private Sub ComboBoxTrackNumberEdited_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTrackNumberEdited.SelectedIndexChanged
        ' Any text in the edited-track combo ticks CheckBoxEditedMoneyReceipt, and an empty text
        ' unticks it.
        CheckBoxEditedMoneyReceipt.Checked = ComboBoxTrackNumberEdited.Text <> ""
    End Sub

    ''' <summary>A report code (the track number followed by the report's code, as its barcode holds it) picks the track and report.</summary>
    Private Sub TextBoxReportCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxReportCode.TextChanged
        ' A code matches a track when it starts with the track number (ignoring case) and is
        ' longer than it; the rest is the report code. Example: item "T105 ..." and code "T105R7"
        ' give track T105 and report code "R7". The first item in list order whose number is a
        ' prefix is used.
        Dim Code As String = TextBoxReportCode.Text.Trim
        For Each Item As Object In ComboBoxTrackNumber.Items
            Dim TrackNumber As String = Item.ToString.Split(" "c)(0)
            If Code.Length > TrackNumber.Length AndAlso Code.StartsWith(TrackNumber, StringComparison.OrdinalIgnoreCase) Then
                ' Selecting a different track reloads FilterTrackReports first, so the row search
                ' below sees this track's reports. Row index r equals the combo index because both
                ' were filled in the same order.
                ComboBoxTrackNumber.SelectedItem = Item
                Dim ReportCode As String = Code.Substring(TrackNumber.Length)
                For r As Integer = 0 To ds.Tables("FilterTrackReports").Rows.Count - 1
                    ' & "" turns DBNull into an empty string before the comparison. If several
                    ' rows share the code, the last one wins. With no match, the preselected first
                    ' report stays.
                    If (ds.Tables("FilterTrackReports").Rows(r)("ReportCode") & "").ToUpper = ReportCode.ToUpper Then ComboBoxReportName.SelectedIndex = r
                Next
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Enter on a scanned report code shows the report.</summary>
    Private Sub TextBoxReportCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxReportCode.KeyUp
        ' Enter opens the report through ButtonShow only when a report is selected.
        If e.KeyCode = Keys.Enter AndAlso ComboBoxReportName.Text <> "" Then ButtonShow.PerformClick()
    End Sub

    Private Sub ComboBoxTrackTestImages_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.GotFocus
        ' Focus marks the next selection as the user's own, which re-enables the image handler.
        combostatus = True
    End Sub

    ''' <summary>The picked image (or the analyser's chart) is shown; images come from the file server.</summary>
    Private Sub ComboBoxTrackTestImages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.SelectedIndexChanged
        ' Nothing happens for the empty entry or while the list is being refilled.
        If ComboBoxTrackTestImages.Text = "" OrElse combostatus = False Then Exit Sub
        Dim TrackNumber As String = ComboBoxTrackNumber.Text.Split(" "c)(0)
        If CheckBoxChart.Checked Then
            ' With CheckBoxChart ticked, the name picks a chart: "#PeakArea" goes to ShowAreaChart
            ' and any other name to ShowChart. No file is downloaded.
            If ComboBoxTrackTestImages.Text = "#PeakArea" Then ShowAreaChart(TrackNumber, ComboBoxTrackTestImages.Text) Else ShowChart(TrackNumber, ComboBoxTrackTestImages.Text)
            Exit Sub
        End If
        ' Server details are read again on each pick. The file is named TrackNumber-ImageName.png
        ' under the server's Images folder; for example, track T105 and image X give T105-X.png.
        ' Port, user and password pass through & "" so that nulls become empty strings.
        SqlText = "select top 1 ServerName, UploadPortNo, UploadUserName, UploadUserPassword from DefaultSettingPMS"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("FilterUploadCredential") IsNot Nothing Then ds.Tables("FilterUploadCredential").Clear()
        da.Fill(ds, "FilterUploadCredential")
        With ds.Tables("FilterUploadCredential").Rows(0)
            Dim msg As String = DownloadStream(TrackNumber & "-" & ComboBoxTrackTestImages.Text & ".png", "http://" & .Item("ServerName") & "/Images/", .Item("UploadPortNo") & "", .Item("UploadUserName") & "", .Item("UploadUserPassword") & "")
            ' The picture box shows only when DownloadStream returns exactly "Success". Any other
            ' return is treated as error text and shown.
            PictureBoxPathologyTest.Visible = msg = "Success"
            If msg <> "Success" Then MessageBox.Show(msg, belnelor)
        End With
    End Sub

    ''' <summary>The chosen report written as a PDF beside the others (D:\Belnelor\ERPReports\PatientReports).</summary>
    Private Sub ButtonExportPDF_Click(sender As Object, e As EventArgs) Handles ButtonExportPDF.Click
        If ComboBoxTrackNumber.Text = "" Or ComboBoxReportName.Text = "" Then
            MessageBox.Show("Please select the track number.")
            Exit Sub
        End If
        ' The name part before "#" finds the report code, and that code finds its
        ' DefaultReportFormat, which loads the layout. The part after "#" (the track's generated
        ' format), the selected image name and CheckBoxPad are passed on as well.
        Dim Report As String = ComboBoxReportName.Text.Split("#"c)(0).Trim
        Dim ReportCode As String = GetSingleData("TestReports", "Code", "select Code from TestReports Where Name=?", Report)
        Dim DefaultReportFormat As String = GetSingleData("TestReports", "DefaultReportFormat", "select coalesce(DefaultReportFormat,'') as DefaultReportFormat from TestReports Where Code=?", ReportCode)
        Dim RptTestReportGenerate As New PMS_TestReportGenerate3
        RptTestReportGenerate.LoadReport(DefaultReportFormat)
        RptTestReportGenerate.ShowPathologyReport(ComboBoxTrackNumber.Text.Split(" "c)(0), ReportCode, ComboBoxReportName.Text.Split("#"c)(1).Trim, DefaultReportFormat, True, ComboBoxTrackTestImages.Text, False, CheckBoxPad.Checked, True)
        ' The message names the folder the report class writes to; this method does not check that
        ' the file exists.
        MessageBox.Show("Exported to D:\Belnelor\ERPReports\PatientReports\", belnelor)
    End Sub
#End Region

#Region "Print of a report kept as rich text"
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' checkPrint holds the character offset reached so far. It restarts at zero for each job,
        ' so a reprint begins from the top.
        checkPrint = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Print renders from checkPrint into this page and returns the offset after the last
        ' character placed. Example: for 5000 characters, page one returns 2100, page two returns
        ' 4300 and page three returns 5000, which ends the job.
        Dim Printed As Integer = eRtbReport.Print(checkPrint, eRtbReport.TextLength, e)
        ' Another page only while the box prints on; one that prints nothing more ends the job.
        e.HasMorePages = Printed > checkPrint AndAlso Printed < eRtbReport.TextLength
        ' The next page resumes where this one stopped.
        checkPrint = Printed
    End Sub
#End Region

#Region "Lists"
    ''' <summary>
    ''' Every list opens the shared search form with a caption of Title_From - To and seven columns.
    ''' The query's values are passed in the order of its ? markers. A picked row sends its track
    ''' number (the text before the first "#") to TextBoxTrackNumber, as in ButtonSearch_Click.
    ''' </summary>
    Private Sub ShowList(ByVal Title As String, ByVal Query As String, ByVal ParamArray Values() As Object)
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        fGeneralSearch.Text = Title & "_" & DTPFrom.Text & " - " & DTPTo.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(Query, Values)
        If gSearchValue <> "" Then TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    ''' <summary>The days chosen as two ? markers (the first day, the day after the last), the end day whole.</summary>
    Private Function Days(ByVal Column As String) As String
        ' The result is used with From.Date and To.Date plus one day, in that order. Example:
        ' Days("EntryOn") gives "EntryOn >= ? and EntryOn < ?".
        Return Column & " >= ? and " & Column & " < ?"
    End Function

    ''' <summary>Analyser results by sample: rack position, machine and the tests run.</summary>
    Private Sub ButtonLISSampleTest_Click(sender As Object, e As EventArgs) Handles ButtonLISSampleTest.Click
        ' Rows are grouped by sample, rack position and machine. group_concat joins the test names
        ' with ", ", TestCount counts result rows, and EntryOn is the earliest entry in the group.
        ShowList("LIS_Sample_Rack_Position", "select Field3 as TrackNumber, Field1 as RackPosition, DataFrom as Machine, group_concat(Field10, ', ') as Tests, count(*) as TestCount, min(EntryOn) as EntryOn from DataImportData where " & Days("EntryOn") & " group by Field3, Field1, DataFrom order by Field3", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonLISTestResults_Click(sender As Object, e As EventArgs) Handles ButtonLISTestResults.Click
        ShowList("LIS_Test_Results", "select Field3 as TrackNumber, Field10 as TestName, Field5 as Result, Field11 as TestType, DataFrom as Machine, EntryOn from DataImportData where " & Days("EntryOn") & " order by Field3, Field10", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonMachineWiseID_Click(sender As Object, e As EventArgs) Handles ButtonMachineWiseID.Click
        ' Samples counts each sample ID once per machine, and SampleIDs lists those IDs without
        ' repeats.
        ShowList("Machine_Wise_ID", "select DataFrom as Machine, count(distinct Field3) as Samples, group_concat(distinct Field3) as SampleIDs from DataImportData where " & Days("EntryOn") & " group by DataFrom order by DataFrom", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonMachineWiseTestResult_Click(sender As Object, e As EventArgs) Handles ButtonMachineWiseTestResult.Click
        ShowList("Machine_Wise_Test_Result", "select DataFrom as Machine, Field10 as TestName, count(*) as Results from DataImportData where " & Days("EntryOn") & " group by DataFrom, Field10 order by DataFrom, Field10", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Test samples collected on the days chosen.</summary>
    Private Sub ButtonSampleCollection_Click(sender As Object, e As EventArgs) Handles ButtonSampleCollection.Click
        ' Only test items (JobType 'T') with a non-empty SampleCollection count, filtered by
        ' collection time. The test title falls back to the item's Description when no TestSetup
        ' row matches its code.
        ShowList("Sample_Collection", "select i.TrackNumber, p.PatientName, coalesce(t.TEST_TITLE, i.Description) as Test, i.SampleCollection, i.SampleCollectionDateTime from RegistrationItems i inner join Registration r on r.TrackNumber=i.TrackNumber left join Patient p on p.PatientId=r.PatientID left join TestSetup t on t.TEST_CODE=i.Description where i.JobType='T' and coalesce(i.SampleCollection,'')<>'' and " & Days("i.SampleCollectionDateTime") & " order by i.SampleCollectionDateTime", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>The lab's work list: tests of the tracks of the days chosen whose samples are still to be collected.</summary>
    Private Sub ButtonLabSampleCollection_Click(sender As Object, e As EventArgs) Handles ButtonLabSampleCollection.Click
        ' This is the opposite filter to Sample_Collection: an empty or null SampleCollection,
        ' filtered by registration date instead of collection time.
        ShowList("Lab_Sample_Collection", "select i.TrackNumber, p.PatientName, coalesce(t.TEST_TITLE, i.Description) as Test, r.TrackDate, i.AppointmentDate from RegistrationItems i inner join Registration r on r.TrackNumber=i.TrackNumber left join Patient p on p.PatientId=r.PatientID left join TestSetup t on t.TEST_CODE=i.Description where i.JobType='T' and coalesce(i.SampleCollection,'')='' and " & Days("r.TrackDate") & " order by i.TrackNumber", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Tests run on the days chosen, by test: each run uses the test's reagent.</summary>
    Private Sub ButtonReAgentUse_Click(sender As Object, e As EventArgs) Handles ButtonReAgentUse.Click
        ' There is one row per test title, or per raw code when the code is unknown, counting
        ' TestResult rows whose TestDate is in the range.
        ShowList("Reagent_Use", "select coalesce(t.TEST_TITLE, r.TestCode) as Test, count(*) as TestsRun from TestResult r left join TestSetup t on t.TEST_CODE=r.TestCode where " & Days("r.TestDate") & " group by coalesce(t.TEST_TITLE, r.TestCode) order by 1", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonReportCollectionDelivery_Click(sender As Object, e As EventArgs) Handles ButtonReportCollectionDelivery.Click
        ' The first ? is the delivery room read in Load, returned as a constant column on every
        ' row, so it comes before the two dates in the values. The report date is
        ' PF_ReportDateTime, or entryon when that is null.
        ShowList("Report_Collection_Delivery", "select g.TrackNumber, p.PatientName, t.Name as ReportName, coalesce(g.ReportStatus,'') as ReportStatus, coalesce(g.ReportCollectionNote,'') as CollectionNote, coalesce(g.ReportDeliveryNote,'') as DeliveryNote, g.ReportDeliveryOn as DeliveryOn, ? as DeliveryRoom from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode left join Patient p on p.PatientId=g.PatientID where " & Days("coalesce(g.PF_ReportDateTime, g.entryon)") & " order by g.TrackNumber", ReportDeliveryRoom, DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonNonGeneratedReports_Click(sender As Object, e As EventArgs) Handles ButtonNonGeneratedReports.Click
        ' The stored procedure gets the To date itself rather than the day after, unlike the other
        ' lists. How it treats the last day is decided inside the procedure.
        ShowList("Non_Generated_List", "exec [spPatientNonGeneratedReports] @DateFrom=?,@DateTo=?", DTPFrom.Value.Date, DTPTo.Value.Date)
    End Sub

    ''' <summary>Every test item of the days chosen, generated or not.</summary>
    Private Sub ButtonTestReportGenerated_Click(sender As Object, e As EventArgs) Handles ButtonTestReportGenerated.Click
        ' Each test item of tracks registered in the range appears once. ReportGeneration equal to
        ' 1 reads Generated; any other value, null included, reads Not Generated.
        ShowList("Test_Report_Generated", "select i.TrackNumber, p.PatientName, coalesce(t.TEST_TITLE, i.Description) as Test, case when coalesce(i.ReportGeneration,0)=1 then 'Generated' else 'Not Generated' end as Report, r.TrackDate from RegistrationItems i inner join Registration r on r.TrackNumber=i.TrackNumber left join Patient p on p.PatientId=r.PatientID left join TestSetup t on t.TEST_CODE=i.Description where i.JobType='T' and " & Days("r.TrackDate") & " order by i.TrackNumber", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Reports generated on the days chosen, with the services they cover.</summary>
    Private Sub ButtonServiceReportGenerated_Click(sender As Object, e As EventArgs) Handles ButtonServiceReportGenerated.Click
        ' This uses the same date rule as the delivery list. Null ServiceList and ReportStatus
        ' show as empty text.
        ShowList("Generated_Service_Reports", "select g.TrackNumber, p.PatientName, t.Name as ReportName, coalesce(g.ServiceList,'') as ServiceList, coalesce(g.ReportStatus,'') as ReportStatus, coalesce(g.PF_ReportDateTime, g.entryon) as ReportDateTime, g.EntryBy from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode left join Patient p on p.PatientId=g.PatientID where " & Days("coalesce(g.PF_ReportDateTime, g.entryon)") & " order by g.TrackNumber", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub
#End Region
End Class
