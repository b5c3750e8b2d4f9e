' Builds SQL text from the form's date pickers, sample ID range boxes and search boxes, runs it
' against Conn, and either lists the rows in DataGridView1 or binds them to a Crystal report shown
' in a maximized Report child window. Every report routine follows the same order: choose the
' query, empty its named table, fill it, load an .rpt from ResourcePath\Reports, set parameters,
' then show the viewer. SqlText, cmd and the named tables are shared between routines, so each
' routine rebuilds them before use. The form also keeps a single TSH test row whose Result sets
' ComboBoxResult, fills the district and thana combos, and derives the age fields from the birth
' date.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports DicomImageViewer
Imports System
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Collections.ObjectModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Interop
Imports i00BindingList
Imports System.Data.OleDb
Imports System.Windows.Forms

Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.RegAlnoLia
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.Msg
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar


Partial Public Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints collection records in one of three filters, and the later filter replaces the earlier
    ''' one. The default is the collection-date range; if both sample ID boxes are filled, a text
    ''' SampleID range is used; if CheckBoxID is also ticked, a numeric ID range is used.
    ''' </summary>
    Sub PrintCollectionrecords()

        ' The upper bound is the To date at 23:59:59, so the whole last day is included. For
        ' example, From 1 March and To 3 March covers every collection from the start of the 1st
        ' to the end of the 3rd.
        SqlText = "select * from [SCHNB_Sample_Collection] where [SampleCollectionDate] >= '" & DateTimePickerDateFrom.Value.Date & "' and [SampleCollectionDate] <=  '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "'"

        ' Both boxes must be non-empty, and the dates are then ignored. The bounds are compared as
        ' text and single quotes are doubled, so an ID such as O'Neil stays inside the literal.
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            SqlText = "select * from [SCHNB_Sample_Collection] where SampleID >= '" & Replace(TextBoxSampleIDFrom.Text, "'", "''") & "' and SampleID <= '" & Replace(TextBoxSampleIDTo.Text, "'", "''") & "'"
        End If


        ' Val reads only the leading number, so "150" gives 150 and "A150" gives 0. IDs that
        ' TRY_PARSE cannot turn into an int count as 0, so with a lower bound of 0 they match.
        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked = True Then
            SqlText = "select * from [SCHNB_Sample_Collection] where coalesce(TRY_PARSE(ID as int),0) >= '" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0) <= '" & Val(TextBoxSampleIDTo.Text) & "'"
        End If

        Cursor = Cursors.WaitCursor

        Try


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If
            ' CollectionRecords is also the table name used by the entry report and both count
            ' reports, which is why it is emptied before every fill.
            da.Fill(ds, "CollectionRecords")


            Dim myRep As ReportDocument = New ReportDocument
            myRep.Load(ResourcePath & "\Reports\SCHNB_SampleCollectionRecords.rpt")
            myRep.SetDataSource(ds.Tables("CollectionRecords"))
            ' The parameters always pass the picker dates and the ID box texts, even when the
            ' query actually filtered by ID instead of date.
            myRep.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            myRep.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            myRep.SetParameterValue("SampleIDFrom", TextBoxSampleIDFrom.Text)
            myRep.SetParameterValue("SampleIDTo", TextBoxSampleIDTo.Text)

            Dim objfrmPickItem As New Report
            ' The viewer keeps its own reference to the report through ReportSource, so the local
            ' variable can be dropped afterwards.
            objfrmPickItem.CrystalReportViewer1.ReportSource = myRep
            objfrmPickItem.WindowState = FormWindowState.Maximized
            objfrmPickItem.MdiParent = Me.MdiParent
            objfrmPickItem.Show()

            ' On success the shared table is emptied again, so the next routine starts from an
            ' empty CollectionRecords.
            ds.Tables("CollectionRecords").Clear()
            If Not IsNothing(myRep) Then
                myRep = Nothing
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            ' Any failure in the fill, load or show resets the cursor and shows only the message,
            ' and no viewer opens if the failure comes before Show.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Shows the sample card for the one SampleID typed in TextBoxSampletId. The card report gets
    ''' no parameters, only the rows from the SampleRecordForCard table.
    ''' </summary>
    Private Sub ButtonCollectionCard_Click(sender As Object, e As EventArgs) Handles ButtonCollectionCard.Click

        ' This is an exact match, not LIKE, so a partial ID gives an empty table and the card has
        ' no data.
        SqlText = "select * from SCHNB_Sample_Collection Where SampleID='" & Replace(TextBoxSampletId.Text, "'", "''") & "'"

        Cursor = Cursors.WaitCursor

        Try


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("SampleRecordForCard") IsNot Nothing Then
                ds.Tables("SampleRecordForCard").Clear()
            End If
            da.Fill(ds, "SampleRecordForCard")


            Dim myRep As ReportDocument = New ReportDocument
            myRep.Load(ResourcePath & "\Reports\SCHNB_Sample_Card.rpt")
            myRep.SetDataSource(ds.Tables("SampleRecordForCard"))

            Dim objfrmPickItem As New Report
            objfrmPickItem.CrystalReportViewer1.ReportSource = myRep
            objfrmPickItem.WindowState = FormWindowState.Maximized
            objfrmPickItem.MdiParent = Me.MdiParent
            objfrmPickItem.Show()

            ds.Tables("SampleRecordForCard").Clear()
            If Not IsNothing(myRep) Then
                myRep = Nothing
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Patient_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' When Checker is 2, the sample ID is copied from localTextBox once the form is shown.
        If Checker = 2 Then
            TextBoxSampletId.Text = localTextBox.Text
        End If
        ' Until this runs, the Result handler of DataGridView2 ignores cell changes.
        formShown = 1
    End Sub

    Private Sub ComboBoxDistrict_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict.SelectedIndexChanged
        ' Reloads the thana list for the chosen district and rebuilds ComboBoxPoliceStation from
        ' it.
        SqlText = "select Thana from BangladeshLocationsThana Where District='" & Replace(ComboBoxDistrict.Text, "'", "''") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The table is emptied first so the combo is built from this district's thanas only.
        If ds.Tables("Thana") IsNot Nothing Then
            ds.Tables("Thana").Clear()
        End If
        da.Fill(ds, "Thana")

        PopulateCombo(ComboBoxPoliceStation, ds, "Thana", "Thana")
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ClearAllFields()

        ' Only the first non-empty search box is used, checked in this order. If every box is
        ' empty, no search is run.
        If TextBoxSearchBySampleID.Text <> "" Then
            ' The LIKE pattern wraps the text in %, so this is a substring match. For example,
            ' "12" finds both S120 and A512.
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where SampleID like '%" & Replace(TextBoxSearchBySampleID.Text, "'", "''") & "%'"

        ElseIf TextBoxSearchByID.Text <> "" Then
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where ID like '%" & Replace(TextBoxSearchByID.Text, "'", "''") & "%'"

        ElseIf TextBoxSearchByName.Text <> "" Then
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where Name like '%" & Replace(TextBoxSearchByName.Text, "'", "''") & "%'"

        ElseIf TextBoxSearchByPhone.Text <> "" Then
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where Phone like '%" & Replace(TextBoxSearchByPhone.Text, "'", "''") & "%'"

        ElseIf TextBoxSearchByDisctrict.Text <> "" Then
            ' The district search box filters on the City column.
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where City like '%" & Replace(TextBoxSearchByDisctrict.Text, "'", "''") & "%'"

        ElseIf TextBoxSearchByCollectionFrom.Text <> "" Then
            SqlText = "SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where SampleCollectionFrom like '%" & Replace(TextBoxSearchByCollectionFrom.Text, "'", "''") & "%'"

        Else
            ' The fields have already been cleared by ClearAllFields, so pressing Search with
            ' every box empty still blanks the form.
            Exit Sub
        End If

        ' The search value is already inside SqlText, so no values are passed and the query has no
        ' ? markers.
        LoadDataP(SqlText)
    End Sub

    Private Sub DateTimePickerBirthDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerBirthDate.ValueChanged
        Dim YMD As String = "0300000"
        ' The returned string is read by position: characters 1 to 3 are years, 4 to 5 are months
        ' and 6 to 7 are days.
        YMD = GetSingleData("YMD", "YMD", "select dbo.getYearMonthDayV3('" & DateTimePickerBirthDate.Value.Date & "', CURRENT_TIMESTAMP) as YMD")

        ' A leading zero in the year is dropped. For example, "0250311" gives year "25", month
        ' "03" and day "11", while a year part of "101" stays "101".
        ComboBoxAgeYear.Text = IIf(Strings.Left(Mid(YMD, 1, 3), 1) = "0", Strings.Right(Mid(YMD, 1, 3), 2), Mid(YMD, 1, 3))
        ComboBoxPatienMonth.Text = Mid(YMD, 4, 2)
        ComboBoxAgeDay.Text = Mid(YMD, 6, 2)

        ' The sample collection date is never left earlier than the birth date; if it is, it is
        ' moved up to the birth date.
        If DateTimePickerSampleCollectionDate.Value < DateTimePickerBirthDate.Value Then DateTimePickerSampleCollectionDate.Value = DateTimePickerBirthDate.Value
    End Sub

    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Changes made while the form is still loading are ignored, because formShown only becomes
        ' 1 in Patient_Shown.
        If formShown = 0 Then Exit Sub

        ' Only row 0 of the Result column is read, which is the single TSH row. "25.4" gives
        ' Positive, while "20", an empty cell or text gives Negative, because Val returns 0 for
        ' those.
        If Val(DataGridView2.Item("Result", 0).Value) > 20 Then
            ComboBoxResult.Text = "Positive"
        Else
            ComboBoxResult.Text = "Negative"
        End If

    End Sub

    Private Sub ButtonEntryRecords_Click(sender As Object, e As EventArgs) Handles ButtonEntryReport.Click
        PrintCollectionEntryReport()
    End Sub

    ''' <summary>
    ''' Uses the same filter order as PrintCollectionrecords, but the date range is on EntryOn
    ''' rather than SampleCollectionDate, and it loads a different .rpt file.
    ''' </summary>
    Sub PrintCollectionEntryReport()

        SqlText = "select * from [SCHNB_Sample_Collection] where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "'"

        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            SqlText = "select * from [SCHNB_Sample_Collection] where SampleID >= '" & Replace(TextBoxSampleIDFrom.Text, "'", "''") & "' and SampleID <= '" & Replace(TextBoxSampleIDTo.Text, "'", "''") & "'"
        End If


        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked = True Then
            SqlText = "select * from [SCHNB_Sample_Collection] where coalesce(TRY_PARSE(ID as int),0) >= '" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0) <= '" & Val(TextBoxSampleIDTo.Text) & "'"
        End If

        Cursor = Cursors.WaitCursor

        Try


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If
            da.Fill(ds, "CollectionRecords")


            Dim myRep As ReportDocument = New ReportDocument
            myRep.Load(ResourcePath & "\Reports\SCHNB_SampleCollectionEntryRecords.rpt")
            myRep.SetDataSource(ds.Tables("CollectionRecords"))
            myRep.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            myRep.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            myRep.SetParameterValue("SampleIDFrom", TextBoxSampleIDFrom.Text)
            myRep.SetParameterValue("SampleIDTo", TextBoxSampleIDTo.Text)

            Dim objfrmPickItem As New Report
            objfrmPickItem.CrystalReportViewer1.ReportSource = myRep
            objfrmPickItem.WindowState = FormWindowState.Maximized
            objfrmPickItem.MdiParent = Me.MdiParent
            objfrmPickItem.Show()

            ds.Tables("CollectionRecords").Clear()
            If Not IsNothing(myRep) Then
                myRep = Nothing
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub ButtonDisctrictWiseNoOfPatient_Click(sender As Object, e As EventArgs) Handles ButtonDisctrictWiseNoOfPatient.Click
        ' Counts samples per City. The constant Area text labels the group in the shared report,
        ' and the same date and ID override order as the record reports decides the filter.
        SqlText = "select 'A. Disctrict' as Area, City as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' group by City"

        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            SqlText = "select 'A. Disctrict' as Area, City as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where SampleID >= '" & Replace(TextBoxSampleIDFrom.Text, "'", "''") & "' and SampleID <= '" & Replace(TextBoxSampleIDTo.Text, "'", "''") & "' group by City"
        End If


        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked = True Then
            SqlText = "select 'A. Disctrict' as Area, City as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where coalesce(TRY_PARSE(ID as int),0) >= '" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0) <= '" & Val(TextBoxSampleIDTo.Text) & "' group by City"
        End If

        Cursor = Cursors.WaitCursor

        Try


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If
            da.Fill(ds, "CollectionRecords")


            Dim myRep As ReportDocument = New ReportDocument
            ' The district and hospital counts share this .rpt file, so both queries must return
            ' Area, Item and [No of Patient] columns.
            myRep.Load(ResourcePath & "\Reports\CrystalReportPMSAnalysisNumberofPatient.rpt")
            myRep.SetDataSource(ds.Tables("CollectionRecords"))
            myRep.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            myRep.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            ' This report receives UserName instead of the sample ID range parameters.
            myRep.SetParameterValue("UserName", UserName)

            Dim objfrmPickItem As New Report
            objfrmPickItem.CrystalReportViewer1.ReportSource = myRep
            objfrmPickItem.WindowState = FormWindowState.Maximized
            objfrmPickItem.MdiParent = Me.MdiParent
            objfrmPickItem.Show()

            ds.Tables("CollectionRecords").Clear()
            If Not IsNothing(myRep) Then
                myRep = Nothing
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ButtonHospitalWiseNoOfPatient_Click(sender As Object, e As EventArgs) Handles ButtonHospitalWiseNoOfPatient.Click
        ' Same as the district count, but it groups by SampleCollectionFrom and uses a different
        ' Area label.
        SqlText = "select 'B. Sample Collection From' as Area, SampleCollectionFrom as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where [EntryOn] >= '" & DateTimePickerDateFrom.Value.Date & "' and [EntryOn] <= '" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.000") & "' group by SampleCollectionFrom"

        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" Then
            SqlText = "select 'B. Sample Collection From' as Area, SampleCollectionFrom as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where SampleID >= '" & Replace(TextBoxSampleIDFrom.Text, "'", "''") & "' and [SampleID] <= '" & Replace(TextBoxSampleIDTo.Text, "'", "''") & "' group by SampleCollectionFrom"
        End If


        If TextBoxSampleIDFrom.Text <> "" And TextBoxSampleIDTo.Text <> "" And CheckBoxID.Checked = True Then
            SqlText = "select 'B. Sample Collection From' as Area, SampleCollectionFrom as Item, count(SampleID) as [No of Patient]  from SCHNB_Sample_Collection where coalesce(TRY_PARSE(ID as int),0) >= '" & Val(TextBoxSampleIDFrom.Text) & "' and coalesce(TRY_PARSE(ID as int),0) <= '" & Val(TextBoxSampleIDTo.Text) & "' group by SampleCollectionFrom"
        End If

        Cursor = Cursors.WaitCursor

        Try


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("CollectionRecords") IsNot Nothing Then
                ds.Tables("CollectionRecords").Clear()
            End If
            da.Fill(ds, "CollectionRecords")


            Dim myRep As ReportDocument = New ReportDocument
            myRep.Load(ResourcePath & "\Reports\CrystalReportPMSAnalysisNumberofPatient.rpt")
            myRep.SetDataSource(ds.Tables("CollectionRecords"))
            myRep.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            myRep.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            myRep.SetParameterValue("UserName", UserName)

            Dim objfrmPickItem As New Report
            objfrmPickItem.CrystalReportViewer1.ReportSource = myRep
            objfrmPickItem.WindowState = FormWindowState.Maximized
            objfrmPickItem.MdiParent = Me.MdiParent
            objfrmPickItem.Show()

            ds.Tables("CollectionRecords").Clear()
            If Not IsNothing(myRep) Then
                myRep = Nothing
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub PopulateLocalCombos()
        ' Loading the combos also maximizes the form.
        Me.WindowState = FormWindowState.Maximized
        ' The UNION with '' adds a blank district choice, and UNION also removes any duplicate
        ' districts.
        SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("District") IsNot Nothing Then ds.Tables("District").Clear()
        da.Fill(ds, "District")
        PopulateCombo(ComboBoxDistrict, ds, "District", "District")
    End Sub

    ''' <summary>
    ''' The screening has one test, TSH; a result above 20 is positive.
    ''' </summary>
    Private Sub LoadTests()
        ' Clearing first keeps exactly one row, which is what the Result check in
        ' DataGridView2_CellValueChanged reads at index 0.
        DataGridView2.Rows.Clear()
        Dim r As Integer = DataGridView2.Rows.Add()
        DataGridView2("TestName", r).Value = "TSH"
        DataGridView2("Unit", r).Value = "mIU/L"
        DataGridView2("ReferenceValue", r).Value = "0-20"
    End Sub

    Private Sub ClearAllFields()
        ' Resets every entry text box of the sample record; the search boxes are not in this list,
        ' so a search keeps its criteria.
        For Each tb As System.Windows.Forms.TextBox In {TextBoxSampletId, TextBoxID, TextBoxName, TextBoxMother, TextBoxAddress, TextBoxPhone, TextBoxPatientZipCode, TextBoxWeight, TextBoxSampleCollectionBy, TextBoxSampleCollectionFrom, TextBoxNote, TextBoxTrackNumber}
            tb.Text = ""
        Next
        ComboBoxDistrict.Text = ""
        ComboBoxPoliceStation.Text = ""
        ComboBoxBloodGroup.Text = ""
        ComboBoxResult.Text = ""
        DataGridView1.Rows.Clear()
        ' Rebuilding the test grid puts back the empty TSH row after the Rows.Clear calls above.
        LoadTests()
    End Sub

    ''' <summary>The samples of the query (its ? markers take Values in order) in the list.</summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        ' A new local DataSet is used on each call, so search results never mix with the named
        ' tables that the report routines share.
        Dim SampleDataset As New DataSet
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            ' OleDb binds ? markers by position, so Values must be in the same order as the
            ' markers in SqlText.
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        da.Fill(SampleDataset, "Sample")
        ' The grid is only cleared after the fill succeeds. There is no Try here, so a failing
        ' query raises the error to the caller and the old rows stay.
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In SampleDataset.Tables("Sample").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            ' Grid column names differ from the source column names; for example, SampleName takes
            ' Name, and SamplePhone takes Phone.
            DataGridView1("SampleID", r).Value = Row("SampleId")
            DataGridView1("ID", r).Value = Row("ID")
            DataGridView1("SampleName", r).Value = Row("Name")
            DataGridView1("SamplePhone", r).Value = Row("Phone")
            DataGridView1("SampleCity", r).Value = Row("City")
            DataGridView1("SampleCollectionFrom", r).Value = Row("SampleCollectionFrom")
        Next
    End Sub
End Class
