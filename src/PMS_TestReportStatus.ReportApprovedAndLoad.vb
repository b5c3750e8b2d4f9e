' Lists diagnostic reports for a date range and department, shows the details of a clicked report,
' and marks the ticked reports as approved. Load fills the department, transfer-doctor and note
' lists. Show calls LoadData, which builds the query and rebuilds the report grid through
' LoadDataP. A click on a report row toggles its tick and loads its text, test results and
' analyser data into the other panes. Approve writes one update per ticked row, then reloads the
' grid and clears the panes. Every query goes through the shared SqlText, cmd, da and ds, so each
' step sets SqlText just before it runs.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestReportStatus
    Inherits System.Windows.Forms.Form

    Private Sub ButtonReportApproved_Click(sender As Object, e As EventArgs) Handles ButtonReportApproved.Click
        Try
            ' Answering No leaves every record unchanged.
            If MessageBox.Show("Do you want to approve?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            Dim ReportFooter, TransferToDoctorCode As String
            TransferToDoctorCode = ""
            ' The footer code is looked up by the title shown in LabelFooterTitle. Doubling each
            ' single quote keeps a title such as O'Neil inside the SQL literal. The same footer is
            ' written to every ticked report.
            ReportFooter = GetSingleData("GeneratedReportPredefinedValue", "Code", "Select top 1 Code From GeneratedReportPredefinedValue Where PredefinedField='Footer' and Title='" & LabelFooterTitle.Text.Replace("'", "''") & "'")
            ' The blank entry that Load adds to the transfer list means no transfer, so TransferTo
            ' is stored as an empty string.
            If ComboBoxTransferTo.Text = "" Then
                TransferToDoctorCode = ""
            Else
                ' The combo shows "Name (Status)", built as in the Load query, so the same
                ' concatenation maps the chosen text back to a doctor code. Typed text that
                ' matches no doctor stops the approval before any row is written.
                TransferToDoctorCode = GetSingleData("DoctorSetup", "DOCTOR_CODE", "Select DOCTOR_CODE From DoctorSetup Where Doctor_Name + ' (' + Doctor_Status + ')'='" & ComboBoxTransferTo.Text.Replace("'", "''") & "'")
                If TransferToDoctorCode = "" Then
                    MessageBox.Show("Invalid Doctor.", belnelor) : Exit Sub
                End If
            End If
            ' Each row that is ticked and visible gets its own update, keyed by the same three
            ' values the row click uses to read the report.
            For ctr = 0 To DataGridView2.Rows.Count - 1
                If DataGridView2("SelectRec", ctr).Value = True And DataGridView2("SelectRec", ctr).Visible = True Then
                    ' A blank comment box is set to "." before its Rtf is saved, so PF_Comments
                    ' never stores an empty comment.
                    If RichTextBoxComments.Text.Trim = "" Then RichTextBoxComments.Text = "."
                    ' OleDb binds "?" markers by position. The AddWithValue calls below must stay
                    ' in the order of the markers: footer, comments, transfer, user, note, then
                    ' the three keys.
                    SqlText = "update GeneratedReports set ReportFooter=?, PF_Comments=?, TransferTo=?, ReportStatus='Approved', StatusBy=?, StatusNote=?, StatusOn=getdate() Where ReportCode=? and TrackNumber=? and ReportFormat=?;"
                    cmd = New OleDbCommand(SqlText, Conn)
                    ' Appending "" turns a Nothing result into an empty string.
                    cmd.Parameters.AddWithValue("?", ReportFooter & "")
                    cmd.Parameters.AddWithValue("?", RichTextBoxComments.Rtf)
                    cmd.Parameters.AddWithValue("?", TransferToDoctorCode)
                    cmd.Parameters.AddWithValue("?", UserName & "")
                    cmd.Parameters.AddWithValue("?", ComboBoxStatusNote.Text)
                    cmd.Parameters.AddWithValue("?", DataGridView2("ReportCode", ctr).Value & "")
                    cmd.Parameters.AddWithValue("?", DataGridView2("TrackNumber", ctr).Value & "")
                    cmd.Parameters.AddWithValue("?", DataGridView2("ReportFormat", ctr).Value & "")
                    da.SelectCommand = cmd
                    ' The update is run through Fill into the "VoidInvoice" table. That table is
                    ' cleared first, so rows from an earlier fill are not kept.
                    If ds.Tables("VoidInvoice") IsNot Nothing Then ds.Tables("VoidInvoice").Clear()
                    da.Fill(ds, "VoidInvoice")
                End If
            Next
            ' Reloading shows the new statuses. ClearAll then empties the detail panes, which
            ' still hold the last report clicked.
            LoadData()
            ClearAll()
        Catch ex As Exception : MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub LoadData()
        ' The To date gets 23:59:59 added, so reports from any time on that day are included. Both
        ' dates are joined into the text in the machine's date format.
        SqlText = "Exec PMS_spRecords @RecordName='PMS_DiagnosticReportStatus', @DateFrom='" & DTPFrom.Value.Date & "', @DateTo='" & CDate(DTPTo.Value.Date & " 23:59:59") & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='2023000076', @ReceiptNumber='',@DepartmentName='" & ComboBoxDepartment.Text.Replace("'", "''") & "'"
        LoadDataP(SqlText)
    End Sub
    Private Sub PMS_TestReportStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Drops every table ds holds from earlier use before the lists are filled again.
        ds.Tables.Clear()
        Me.WindowState = FormWindowState.Maximized
        SqlText = "select top 1 MemberDepartment from Members Where LoginName='" & Replace(UserName, "'", "''") & "'"
        Dim memberDepartment As String = GetSingleData("Members", "MemberDepartment", SqlText)
        SqlText = "select [Name] as DepartmentName from Department Where Active=1"
        ' A member department holding a comma list becomes an IN list. For example, "Lab,X-Ray"
        ' becomes in ('Lab','X-Ray'). Quotes are doubled before the commas are split. Without a
        ' member department, all active departments are listed.
        If memberDepartment <> "" Then SqlText = "select [Name] as DepartmentName from Department Where [Name] in ('" & memberDepartment.Replace("'", "''").Replace(",", "','") & "')"
        cmd = New OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd
        If ds.Tables("DepartmentName") IsNot Nothing Then ds.Tables("DepartmentName").Clear()
        da.Fill(ds, "DepartmentName")
        ' With no rows, the department combo keeps whatever items it had.
        If ds.Tables("DepartmentName").Rows.Count > 0 Then PopulateCombo(ComboBoxDepartment, ds, "DepartmentName", "DepartmentName")
        ' The union adds a blank row, which the approve handler reads as no transfer. The doctors
        ' come from the department selected right after the combo was filled.
        SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays Union Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays From DoctorSetup Where Doctor_Department=? and DoctorActive = 'True' and Doctor_Name<>'VOID' and IsDiagnosticReportSupervisor=1"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxDepartment.Text)
        da.SelectCommand = cmd
        If ds.Tables("DoctorSetupRef") IsNot Nothing Then ds.Tables("DoctorSetupRef").Clear()
        da.Fill(ds, "DoctorSetupRef")
        If ds.Tables("DoctorSetupRef").Rows.Count > 0 Then PopulateComboV2(ComboBoxTransferTo, ds.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
        LoadItems(ComboBoxComments, "DiagnosticReportComments") : LoadItems(ComboBoxStatusNote, "DiagnosticReportStatusNote")
        GenerateComoboTestResults()
        ' This overrides the width of column plus 5 set in GenerateComoboTestResults, so the combo
        ' ends up exactly as wide as the column.
        ComboBoxTestResults.Width = DataGridView1.Columns("EstimatedValue").Width
        ComboBoxTestComments.Width = DataGridView1.Columns("TestDate").Width
    End Sub
    Private Sub GenerateComoboTestResults()
        ' Loads the common results into the "ListCommonTestResults" table of ds. No control is
        ' bound to that table here.
        ComboBoxTestResults.Width = DataGridView1.Columns("EstimatedValue").Width + 5
        SqlText = "SELECT [TestTitle],[TestResult] FROM [ListCommonTestResults]"
        cmd = New OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd
        If ds.Tables("ListCommonTestResults") IsNot Nothing Then ds.Tables("ListCommonTestResults").Clear()
        da.Fill(ds, "ListCommonTestResults")
    End Sub
    Private Sub LoadTransferTo(ByVal dept As String)
        ' With formStatus at 0, the transfer list is left as it is.
        If formStatus = 0 Then Exit Sub
        SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays Union Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays From DoctorSetup Where Doctor_Department=? and DoctorActive = 'True' and Doctor_Name<>'VOID' and IsDiagnosticReportSupervisor=1"
        cmd = New OleDbCommand(SqlText, Conn)
        ' Same query as in Load, filtered by the given department. Appending "" sends an empty
        ' string instead of Nothing.
        cmd.Parameters.AddWithValue("?", dept & "")
        da.SelectCommand = cmd
        If ds.Tables("DoctorSetupRef") IsNot Nothing Then ds.Tables("DoctorSetupRef").Clear()
        da.Fill(ds, "DoctorSetupRef")
        If ds.Tables("DoctorSetupRef").Rows.Count > 0 Then PopulateComboV2(ComboBoxTransferTo, ds.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
    End Sub
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        LoadData()
    End Sub
    Private Sub LoadDataP(SqlText As String)
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("SearchForm") IsNot Nothing Then ds.Tables("SearchForm").Clear()
            da.Fill(ds, "SearchForm")
            ' The grid is cleared before the loop, so grid row i lines up with table row i as rows
            ' are added.
            DataGridView2.Rows.Clear()
            With ds.Tables("SearchForm")
                ' Shows how many reports the query returned.
                LabelTotalTrack.Text = .Rows.Count
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView2.Rows.Add()
                    DataGridView2("ReportName", i).Value = .Rows(i).Item("ReportName")
                    DataGridView2("TrackNumber", i).Value = .Rows(i).Item("TrackNumber")
                    DataGridView2("ReportStatus", i).Value = .Rows(i).Item("ReportStatus")
                    DataGridView2("StatusBy", i).Value = .Rows(i).Item("StatusBy")
                    DataGridView2("StatusNote", i).Value = .Rows(i).Item("StatusNote")
                    DataGridView2("StatusOn", i).Value = .Rows(i).Item("StatusOn")
                    DataGridView2("TransferTo", i).Value = .Rows(i).Item("TransferTo")
                    DataGridView2("PatientID", i).Value = .Rows(i).Item("PatientID")
                    DataGridView2("PatientName", i).Value = .Rows(i).Item("PatientName")
                    DataGridView2("ReportFormat", i).Value = .Rows(i).Item("ReportFormat")
                    DataGridView2("ServiceList", i).Value = .Rows(i).Item("ServiceList")
                    DataGridView2("PatientSex", i).Value = .Rows(i).Item("PatientSex")
                    DataGridView2("PatientPhone2", i).Value = .Rows(i).Item("PatientPhone2")
                    DataGridView2("PatientAddressLine1", i).Value = .Rows(i).Item("PatientAddressLine1")
                    DataGridView2("PatientCity", i).Value = .Rows(i).Item("PatientCity")
                    DataGridView2("PatientAge", i).Value = .Rows(i).Item("PatientAge")
                    DataGridView2("ReportCode", i).Value = .Rows(i).Item("ReportCode")
                    ' The colour follows the stored status text. Any status other than these three
                    ' gets a white cell.
                    If .Rows(i).Item("ReportStatus") = "Approved" Then
                        DataGridView2.Rows(i).Cells("ReportStatus").Style.BackColor = Color.LightGreen
                    ElseIf .Rows(i).Item("ReportStatus") = "Transfered" Then
                        DataGridView2.Rows(i).Cells("ReportStatus").Style.BackColor = Color.LightSteelBlue
                    ElseIf .Rows(i).Item("ReportStatus") = "Rejected" Then
                        DataGridView2.Rows(i).Cells("ReportStatus").Style.BackColor = Color.MistyRose
                    Else : DataGridView2.Rows(i).Cells("ReportStatus").Style.BackColor = Color.White
                    End If
                Next
            End With
        Catch ex As Exception : MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Try
            ' A click on the header row gives RowIndex -1 and is ignored.
            If e.RowIndex < 0 Then Exit Sub
            DataGridView1.Rows.Clear()
            ' Any content click in the row flips its tick, whatever the column. A second click
            ' unticks the row, but its details still load.
            DataGridView2("SelectRec", e.RowIndex).Value = Not DataGridView2("SelectRec", e.RowIndex).Value
            ' Uses the same three keys as the approve update, so the text shown is the text that
            ' approval overwrites.
            SqlText = "select top 1 [TrackNumber],[PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Dose2],[PF_Findings],CommentsHead,[PF_Comments],[PF_ReportDateTime], ReportFooter, CultureReport,DoubleImagePerRow, coalesce(ReportByDoctor,'') as ReportByDoctor from GeneratedReports where ReportCode=? and TrackNumber=? and ReportFormat=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", DataGridView2("ReportCode", e.RowIndex).Value & "")
            cmd.Parameters.AddWithValue("?", DataGridView2("TrackNumber", e.RowIndex).Value & "")
            cmd.Parameters.AddWithValue("?", DataGridView2("ReportFormat", e.RowIndex).Value & "")
            da.SelectCommand = cmd
            If ds.Tables("ReportsSetupGetData") IsNot Nothing Then ds.Tables("ReportsSetupGetData").Clear()
            da.Fill(ds, "ReportsSetupGetData")
            If ds.Tables("ReportsSetupGetData").Rows.Count > 0 Then
                With ds.Tables("ReportsSetupGetData").Rows(0)
                    ' A null field empties the box, so text from the last report viewed is not
                    ' kept.
                    If IsDBNull(.Item("PF_Findings")) = False Then RichTextBoxFindings.Rtf = .Item("PF_Findings") Else RichTextBoxFindings.Clear()
                    ' Shown comments are reloaded from the record. Approving saves the box's Rtf,
                    ' so any edits made here are what gets stored.
                    If IsDBNull(.Item("PF_Comments")) = False Then RichTextBoxComments.Rtf = .Item("PF_Comments") Else RichTextBoxComments.Clear()
                End With
            End If
            ' The test results and the analyser data are each filled into their own grid, which is
            ' cleared first.
            ShowTestResultinGrid(DataGridView2("TrackNumber", e.RowIndex).Value, DataGridView2("ReportName", e.RowIndex).Value)
            ShowLISData(DataGridView2("TrackNumber", e.RowIndex).Value)
            LabelTrackAndReport.Text = "Track No.: " & DataGridView2("TrackNumber", e.RowIndex).Value & " Report: " & DataGridView2("ReportName", e.RowIndex).Value
        Catch ex As Exception : MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' The report grid and its ticks are not touched here. The approve handler rebuilds them
    ''' through LoadData.
    ''' </summary>
    Private Sub ClearAll()
        DataGridView1.Rows.Clear()
        DataGridView3.Rows.Clear()
        RichTextBoxFindings.Text = ""
        RichTextBoxComments.Text = ""
        ComboBoxStatusNote.Text = ""
        LabelTrackAndReport.Text = ""
    End Sub

    Private Sub LoadItems(ByRef cbo As ComboBox, ItemName As String)
        Try
            ' The union puts a blank value in every list, so the combo can be left empty.
            SqlText = "SELECT '' as ItemValue Union SELECT [ItemValue] FROM [AlnoLiaItemValues] where ItemName=?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' The parameter name plays no part in binding. OleDb matches it to the single "?" by
            ' position.
            cmd.Parameters.AddWithValue("@ItemName", ItemName)
            da.SelectCommand = cmd
            ' Each list gets its own table named after the item, so loading one list does not
            ' clear another.
            If ds.Tables(ItemName) IsNot Nothing Then ds.Tables(ItemName).Clear()
            da.Fill(ds, ItemName)
            PopulateComboV2(cbo, ds.Tables(ItemName), "ItemValue", "ItemValue")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the track's results of the tests that belong to the report (TestSetup.TEST_REPORTS
    ''' holds the report codes).
    ''' </summary>
    Private Sub ShowTestResultinGrid(ByVal TrackNumber As String, ByVal ReportName As String)
        ' The report's code is found by its name. A test is included when its TEST_REPORTS text
        ' contains that code, for example code R1 within "R1,R3". SqlText must be set here because
        ' ShowInGrid reads it.
        SqlText = "select TestCode, TEST_TYPE, TEST_TITLE as TestName, EstimatedValue, TEST_NORMAL_RANGE as NormalRange, TestDate, TestTime, TestBy, Charges, r.Remarks, TEST_MIN_VALUE as TestMinValue, TEST_MAX_VALUE as TestMaxValue from TestResult r inner join TestSetup t on r.TestCode=t.TEST_CODE Where r.TrackNumber=? and t.TEST_REPORTS like '%' + (select top 1 Code from TestReports where Name=?) + '%' order by t.TestDisplayOrder"
        ' The values bind in the order of the markers: track first, then report name.
        ShowInGrid(DataGridView1, "TrackTestResult", TrackNumber, ReportName)
    End Sub

    ''' <summary>
    ''' Lists what the analysers sent for the track (DataImportData rows whose Field3 is the track).
    ''' </summary>
    Private Sub ShowLISData(ByVal TrackNumber As String)
        ' Ordering by EntryOn lists the analyser rows in the order they were entered.
        SqlText = "select Field10 as field10, Field5 as field5, DataFrom from DataImportData Where Field3=? order by EntryOn"
        ShowInGrid(DataGridView3, "TrackLISData", TrackNumber)
    End Sub

    ''' <summary>
    ''' Runs SqlText with the given values and puts each field into the grid column of its name.
    ''' </summary>
    Private Sub ShowInGrid(ByVal dgv As DataGridView, ByVal TableName As String, ByVal ParamArray Values() As Object)
        ' Uses whatever SqlText holds at the time of the call, so the caller sets it immediately
        ' before.
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            ' Each value binds to the next "?" in order. Appending "" turns Nothing into an empty
            ' string.
            cmd.Parameters.AddWithValue("?", Value & "")
        Next
        da.SelectCommand = cmd
        If ds.Tables(TableName) IsNot Nothing Then ds.Tables(TableName).Clear()
        da.Fill(ds, TableName)
        dgv.Rows.Clear()
        For Each Row As DataRow In ds.Tables(TableName).Rows
            Dim r As Integer = dgv.Rows.Add()
            For Each Column As DataColumn In ds.Tables(TableName).Columns
                ' Each result column must have a grid column of the same name, which is why the
                ' queries alias fields such as TestName and field10. The rest of a row is left
                ' empty when a column has no match.
                dgv(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
    End Sub
End Class
