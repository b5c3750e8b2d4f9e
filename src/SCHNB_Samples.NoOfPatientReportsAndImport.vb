' Builds SQL Server queries against SCHNB_Sample_Collection from the form's date pickers,
' sample-ID boxes and CheckBoxID. Each result then goes one of three ways: into a Crystal Reports
' file shown in a maximised MDI child Report window, into FormGeneralSearch as query text, or into
' an update that copies results from DataImportData. Every database handler shares the form-level
' SqlText, cmd, da and ds on Conn, so each one replaces the previous command and clears its named
' DataTable before filling it. The filter mode is picked by overwriting SqlText in order: dates by
' default, then the SampleID range when both ID boxes have text, then a numeric ID range when
' CheckBoxID is also ticked.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts patients in five TSHResult bands for the chosen range and shows them in
    ''' CrystalReportPMSAnalysisNumberofPatient.rpt. The bands are half-open on the left: 5.5 is
    ''' counted under '6-10' because it is &gt;5 and &lt;=10, 20 lands in '16-20', and 20.1 in '20
    ''' Above'. TRY_PARSE yields NULL for non-numeric or empty results, so those samples fall in no
    ''' band.
    ''' </summary>
    Private Sub ButtonResultRangeWiseNoofPatient_Click(sender As Object, e As EventArgs) Handles ButtonResultRangeWiseNoofPatient.Click
        ' Default date mode. The upper bound appends 23:59:59.000 to the To date so that entries
        ' made at any time on the last day are included. Each Item label differs, so UNION keeps
        ' all five count rows even when several counts are equal.
        SqlText = "select 'C. TSH Result' as Area, '0-5' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' and TRY_PARSE(TSHResult as float)<=" & 5 & " UNION " & _
        "select 'C. TSH Result' as Area, '6-10' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' and TRY_PARSE(TSHResult as float)>" & 5 & " and TRY_PARSE(TSHResult as float)<=" & 10 & " UNION " & _
        "select 'C. TSH Result' as Area, '11-15' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' and TRY_PARSE(TSHResult as float)>" & 10 & " and TRY_PARSE(TSHResult as float)<=" & 15 & " UNION " & _
        "select 'C. TSH Result' as Area, '16-20' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' and TRY_PARSE(TSHResult as float)>" & 15 & " and TRY_PARSE(TSHResult as float)<=" & 20 & " UNION " & _
        "select 'C. TSH Result' as Area, '20 Above' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' and TRY_PARSE(TSHResult as float)>" & 20

        ' Replaces the date query when both SampleID boxes are filled. Each of the five SELECTs
        ' carries its own pair of ? placeholders, ten in all.
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            SqlText = "select 'C. TSH Result' as Area, '0-5' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where SampleID>=? and SampleID<=? and TRY_PARSE(TSHResult as float)<=" & 5 & " UNION " & _
            "select 'C. TSH Result' as Area, '6-10' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where SampleID>=? and SampleID<=? and TRY_PARSE(TSHResult as float)>" & 5 & " and TRY_PARSE(TSHResult as float)<=" & 10 & " UNION " & _
            "select 'C. TSH Result' as Area, '11-15' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where SampleID>=? and SampleID<=? and TRY_PARSE(TSHResult as float)>" & 10 & " and TRY_PARSE(TSHResult as float)<=" & 15 & " UNION " & _
            "select 'C. TSH Result' as Area, '16-20' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where SampleID>=? and SampleID<=? and TRY_PARSE(TSHResult as float)>" & 15 & " and TRY_PARSE(TSHResult as float)<=" & 20 & " UNION " & _
            "select 'C. TSH Result' as Area, '20 Above' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where SampleID>=? and SampleID<=? and TRY_PARSE(TSHResult as float)>" & 20
        End If

        ' Checked last, so it overrides the SampleID query. Non-numeric IDs become 0 through
        ' coalesce, and Val turns the box text into a number (0 for text that does not start with
        ' a digit). A From value of 0 therefore also takes in every row whose ID cannot be parsed.
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked Then
            SqlText = "select 'C. TSH Result' as Area, '0-5' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where coalesce(TRY_PARSE(ID as int),0)>='" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0)<='" & Val(TextBoxSampleIDTo.Text) & "' and TRY_PARSE(TSHResult as float)<=" & 5 & " UNION " & _
            "select 'C. TSH Result' as Area, '6-10' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where coalesce(TRY_PARSE(ID as int),0)>='" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0)<='" & Val(TextBoxSampleIDTo.Text) & "' and TRY_PARSE(TSHResult as float)>" & 5 & " and TRY_PARSE(TSHResult as float)<=" & 10 & " UNION " & _
            "select 'C. TSH Result' as Area, '11-15' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where coalesce(TRY_PARSE(ID as int),0)>='" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0)<='" & Val(TextBoxSampleIDTo.Text) & "' and TRY_PARSE(TSHResult as float)>" & 10 & " and TRY_PARSE(TSHResult as float)<=" & 15 & " UNION " & _
            "select 'C. TSH Result' as Area, '16-20' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where coalesce(TRY_PARSE(ID as int),0)>='" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0)<='" & Val(TextBoxSampleIDTo.Text) & "' and TRY_PARSE(TSHResult as float)>" & 15 & " and TRY_PARSE(TSHResult as float)<=" & 20 & " UNION " & _
            "select 'C. TSH Result' as Area, '20 Above' as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection Where coalesce(TRY_PARSE(ID as int),0)>='" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0)<='" & Val(TextBoxSampleIDTo.Text) & "' and TRY_PARSE(TSHResult as float)>" & 20
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds ? markers by position and ignores the names, so the From/To pair must be
            ' added once per UNION branch, in order: ten parameters for ten markers.
            If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And Not CheckBoxID.Checked Then
                For i As Integer = 1 To 5
                    cmd.Parameters.AddWithValue("?", TextBoxSampleIDFrom.Text)
                    cmd.Parameters.AddWithValue("?", TextBoxSampleIDTo.Text)
                Next
            End If
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Empties the shared table before filling so rows from an earlier report are not
            ' appended to this one.
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If

            da.Fill(ds, "CollectionRecords")

            Dim rptdoc As ReportDocument = New ReportDocument
            rptdoc.Load(ResourcePath & "\Reports\" & "CrystalReportPMSAnalysisNumberofPatient.rpt")

            rptdoc.SetDataSource(ds.Tables("CollectionRecords"))
            ' The date parameters are passed even in the ID modes, where they did not filter the
            ' data.
            rptdoc.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            rptdoc.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            rptdoc.SetParameterValue("UserName", UserName)
            Dim ReportFrm As Report = New Report()
            ReportFrm.CrystalReportViewer1.ReportSource = rptdoc
            ReportFrm.WindowState = FormWindowState.Maximized
            ReportFrm.MdiParent = Me.MdiParent
            ReportFrm.Show()
            ' Empties the shared table again once the viewer is open, so the next handler that
            ' uses this DataSet starts empty.
            ds.Tables("CollectionRecords").Clear()
            If IsNothing(rptdoc) = False Then
                ' Clears only this local reference; the viewer's ReportSource still holds the
                ' document.
                rptdoc = Nothing
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the current track number, the barcode height and the LISBarcode8Bit setting to a new
    ''' FormPrintBarCode and prints straight away without showing that form.
    ''' </summary>
    Private Sub ButtonPrintBarcode_Click(sender As Object, e As EventArgs) Handles ButtonPrintBarcode.Click
        Dim BarcodeForm As FormPrintBarCode = New FormPrintBarCode
        BarcodeForm.TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
        BarcodeForm.ComboBoxBarcodeHeight.Text = BarCodeHeight
        BarcodeForm.LISBarcode8Bit = LISBarcode8Bit
        BarcodeForm.PrintBarCode(TextBoxTrackNumber.Text)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged

    End Sub

    Private Sub ButtonImportData_Click(sender As Object, e As EventArgs) Handles ButtonImportData.Click
        ' The To date is joined with 23:59:59.000 and converted to Date for the parameter, so the
        ' import window covers the whole last day.
        ImportData(DateTimePickerDateFrom.Value.Date, DateTimePickerDateTo.Value.Date & " 23:59:59.000")
    End Sub
    ''' <summary>
    ''' Writes imported results back into SCHNB_Sample_Collection. Only DataImportData rows whose
    ''' Field15 equals the trimmed test name and whose EntryOn lies in the window are used.
    ''' ROW_NUMBER partitioned by Field3 and ordered by EntryOn DESC keeps only the newest row per
    ''' sample, so a sample imported three times gets the value from its latest import.
    ''' </summary>
    Private Sub ImportData(DateFrom As Date, DateTo As Date)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Field5 becomes TSHResult, and Result is 'Positive' only above 20.00. A value of
            ' exactly 20 is 'Negative', which matches the '16-20' band of the count report. If any
            ' matched Field5 cannot be cast to float, the whole statement fails and the catch
            ' shows the error.
            SqlText = "update [SCHNB_Sample_Collection] set TSHResult=Field5, Result=iif(cast(Field5 as float)>20.00,'Positive','Negative') From [SCHNB_Sample_Collection] sc inner join (Select Field3, Field5 From (SELECT Field3, Field5, ROW_NUMBER() OVER (PARTITION BY Field3 ORDER BY EntryOn DESC) as ORD FROM DataImportData Where Field15=? and EntryOn>='" & DateFrom & "' and EntryOn<='" & DateTo & "') t Where ORD=1) d on sc.SampleID=d.Field3"

            ' With CheckBoxID ticked, Field3 is matched against the ID column instead of SampleID.
            If CheckBoxID.Checked Then
                SqlText = "update [SCHNB_Sample_Collection] set TSHResult=Field5, Result=iif(cast(Field5 as float)>20.00,'Positive','Negative') From [SCHNB_Sample_Collection] sc inner join (Select Field3, Field5 From (SELECT Field3, Field5, ROW_NUMBER() OVER (PARTITION BY Field3 ORDER BY EntryOn DESC) as ORD FROM DataImportData Where Field15=? and EntryOn>='" & DateFrom & "' and EntryOn<='" & DateTo & "') t Where ORD=1) d on sc.ID=d.Field3"
            End If

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxTestName.Text.Trim)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("ImportTSHRecords") IsNot Nothing Then
                ds.Tables("ImportTSHRecords").Clear()
            End If

            ' Fill is what runs the UPDATE here. The statement returns no result set, so nothing
            ' meaningful is loaded into ImportTSHRecords.
            da.Fill(ds, "ImportTSHRecords")

            Me.Cursor = Cursors.Default
            MessageBox.Show("Data Import Complete.")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxResult_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxResult.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Loads every column of the matching collection rows into SCHNB_WeightDistribution.rpt, using
    ''' the same three-mode filter selection as the TSH count report.
    ''' </summary>
    Private Sub ButtonWeightDistributionReport_Click(sender As Object, e As EventArgs) Handles ButtonWeightDistributionReport.Click
        SqlText = "select * from [SCHNB_Sample_Collection] where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "'"
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            ' Only one SELECT here, so just two positional parameters are added below.
            SqlText = "select * from [SCHNB_Sample_Collection] where SampleID >= ? and SampleID <= ?"
        End If
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked Then
            SqlText = "select * from [SCHNB_Sample_Collection] where coalesce(TRY_PARSE(ID as int),0) >= '" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0) <= '" & Val(TextBoxSampleIDTo.Text) & "'"
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And Not CheckBoxID.Checked Then
                cmd.Parameters.AddWithValue("?", TextBoxSampleIDFrom.Text)
                cmd.Parameters.AddWithValue("?", TextBoxSampleIDTo.Text)
            End If
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If

            da.Fill(ds, "CollectionRecords")

            Dim rptdoc As ReportDocument = New ReportDocument
            rptdoc.Load(ResourcePath & "\Reports\" & "SCHNB_WeightDistribution.rpt")
            rptdoc.SetDataSource(ds.Tables("CollectionRecords"))
            rptdoc.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            rptdoc.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            ' The raw ID box text is passed even in date mode, where it may be empty.
            rptdoc.SetParameterValue("SampleIDFrom", TextBoxSampleIDFrom.Text)
            rptdoc.SetParameterValue("SampleIDTo", TextBoxSampleIDTo.Text)
            Dim ReportFrm As Report = New Report()
            ReportFrm.CrystalReportViewer1.ReportSource = rptdoc
            ReportFrm.WindowState = FormWindowState.Maximized
            ReportFrm.MdiParent = Me.MdiParent
            ReportFrm.Show()
            ds.Tables("CollectionRecords").Clear()
            If IsNothing(rptdoc) = False Then
                rptdoc = Nothing
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FormGeneralSearch with a fixed column list for rows entered in the date range. The
    ''' window title combines the pickers' displayed text. The ID boxes and CheckBoxID are not used
    ''' here.
    ''' </summary>
    Private Sub ButtonEntryRecords_Click_1(sender As Object, e As EventArgs) Handles ButtonEntryRecords.Click
        Try
            Dim FormGeneralSearch As FormGeneralSearch = New FormGeneralSearch
            SqlText = "select [SampleID],[Name],[Address],[City],[Phone],[Pregnancy],[SampleStatus],[Sex],[BirthDate],[PoliceStation],[Mother],[Weight_Born],[SampleCollectionDate],[SampleCollectionFrom],[SampleCollectionFromType],[SampleCollectionSource],[SampleCollectionBy],[Result],[TSHResult],[ID] from [SCHNB_Sample_Collection] where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "'"
            FormGeneralSearch.Text = "EntryOn_" & DateTimePickerDateFrom.Text & " - " & DateTimePickerDateTo.Text
            ' The value 7 goes into the general search form's ComboBoxNoofColumns before PassQuery
            ' runs.
            FormGeneralSearch.ComboBoxNoofColumns.Text = 7
            FormGeneralSearch.PassQuery(SqlText)
        Catch ex As Exception
            ' belnelor supplies the message box caption.
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    ''' <summary>
    ''' Filters by EntryOn dates only, even if the ID boxes are filled, and feeds
    ''' SCHNB_SampleCollectionPregnancyReport.rpt.
    ''' </summary>
    Private Sub ButtonRecordOnPregnancyType_Click(sender As Object, e As EventArgs) Handles ButtonRecordOnPregnancyType.Click
        SqlText = "select * from [SCHNB_Sample_Collection] where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If

            da.Fill(ds, "CollectionRecords")

            Dim rptdoc As ReportDocument = New ReportDocument
            rptdoc.Load(ResourcePath & "\Reports\" & "SCHNB_SampleCollectionPregnancyReport.rpt")
            rptdoc.SetDataSource(ds.Tables("CollectionRecords"))
            rptdoc.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            rptdoc.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            Dim ReportFrm As Report = New Report()
            ReportFrm.CrystalReportViewer1.ReportSource = rptdoc
            ReportFrm.WindowState = FormWindowState.Maximized
            ReportFrm.MdiParent = Me.MdiParent
            ReportFrm.Show()
            ds.Tables("CollectionRecords").Clear()
            If IsNothing(rptdoc) = False Then
                rptdoc = Nothing
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists yearly totals by SampleCollectionDate and adds a grand-total row, then passes the
    ''' query to FormGeneralSearch along with the date range copied to its own pickers.
    ''' </summary>
    Private Sub ButtonYearlyNoOfPatient_Click(sender As Object, e As EventArgs) Handles ButtonYearlyNoOfPatient.Click
        Dim FormGeneralSearch As FormGeneralSearch = New FormGeneralSearch
        FormGeneralSearch.Text = "No of Patient (Yearly)"
        FormGeneralSearch.DTPFrom.Value = DateTimePickerDateFrom.Value
        FormGeneralSearch.DTPTo.Value = DateTimePickerDateTo.Value
        FormGeneralSearch.ComboBoxNoofColumns.Text = 9
        ' Each count(case when … then 1 end) counts only rows where the condition holds, because
        ' non-matching rows yield NULL. A NULL Sex is not counted under Other, since NOT IN on
        ' NULL is not true. Year is cast to varchar so the 'Total' label fits the same column, and
        ' ID_Range shows the lowest and highest SampleID as text joined by ' - '.
        SqlText = "select cast(year(SampleCollectionDate) as varchar(10)) as [Year],Min(SampleID) + ' - ' + Max(SampleID) as [ID_Range],Count(*) Total, count(case when Sex='M' then 1 end) as Male, count(case when Sex='F' then 1 end) as Female, count(case when Sex not in ('M','F') then 1 end) as Other, count(case when [Pregnancy]='Full Term' then 1 end) as FullTerm, count(case when [Pregnancy]='Pre Mature' then 1 end) as PreMature, count(case when Result='Positive' then 1 end) as Positive from [SCHNB_Sample_Collection] " & _
        "Where SampleCollectionDate>='" & DateTimePickerDateFrom.Value.Date & "' and SampleCollectionDate<='" & DateTimePickerDateTo.Value.Date & "' group by year(SampleCollectionDate) " & _
        "union select 'Total','', count(*) as Total, count(case when Sex='M' then 1 end) as Male, count(case when Sex='F' then 1 end) as Female, count(case when Sex not in ('M','F') then 1 end) as Other, count(case when [Pregnancy]='Full Term' then 1 end) as FullTerm, count(case when [Pregnancy]='Pre Mature' then 1 end) as PreMature, count(case when Result='Positive' then 1 end) as Positive from [SCHNB_Sample_Collection] " & _
        "Where SampleCollectionDate>='" & DateTimePickerDateFrom.Value.Date & "' and SampleCollectionDate<='" & DateTimePickerDateTo.Value.Date & "'"
        FormGeneralSearch.PassQuery(SqlText)
    End Sub

End Class
