Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestReportStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kept between clicks so one report window is reused; ButtonShowReport_Click creates a new one
    ''' only when this is Nothing or the window has been disposed.
    ''' </summary>
    Dim ReportGenerator As PMS_TestReportGenerate3

    ''' <summary>Report footers to sign with, then the reports of the department.</summary>
    Private Sub PMS_TestReportStatus_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The union puts a blank title in the list, so a report can be signed with no footer, and
        ' drops duplicate titles.
        SqlText = "select '' as Title union select Title from GeneratedReportPredefinedValue where PredefinedField='Footer'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so without this clear a second Shown would list
        ' every footer title twice.
        If ds.Tables("StatusFooter") IsNot Nothing Then ds.Tables("StatusFooter").Clear()
        da.Fill(ds, "StatusFooter")
        PopulateComboV2(ComboBoxDoctor, ds.Tables("StatusFooter"), "Title", "Title")
        ' LoadData runs only after formStatus is 1; until then, department changes do not reload
        ' the report list.
        formStatus = 1
        LoadData()
    End Sub

    Private Sub ComboBoxDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDepartment.SelectedIndexChanged
        ' The transfer list follows the department every time, but the report list reloads only
        ' when formStatus is 1.
        LoadTransferTo(ComboBoxDepartment.Text)
        If formStatus = 1 Then LoadData()
    End Sub

    Private Sub ComboBoxDoctor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDoctor.SelectedIndexChanged
        ' While the combo is being bound, SelectedValue can be a row object rather than text, and
        ' the type test skips that case. Setting the label raises LabelFooterTitle_TextChanged,
        ' which colours it.
        If TypeOf ComboBoxDoctor.SelectedValue Is String Then LabelFooterTitle.Text = ComboBoxDoctor.SelectedValue
    End Sub

    ''' <summary>A title that is no saved footer is shown red: the report would go without one.</summary>
    Private Sub LabelFooterTitle_TextChanged(sender As Object, e As EventArgs) Handles LabelFooterTitle.TextChanged
        ' An empty result counts as no saved footer. Choosing the blank first title therefore
        ' turns the label red as well, unless a footer with an empty title is saved.
        Dim Footer As String = GetSingleData("GeneratedReportPredefinedValue", "Code", "Select top 1 Code From GeneratedReportPredefinedValue Where PredefinedField='Footer' and Title=?", LabelFooterTitle.Text)
        LabelFooterTitle.ForeColor = If(Footer = "", Color.Red, Color.Black)
    End Sub

    ''' <summary>A doctor's code typed picks the doctor to transfer to.</summary>
    Private Sub TextBoxTransferToCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTransferToCode.TextChanged
        ' Until the DoctorSetupRef table has been filled, typing a code does nothing.
        If ds.Tables("DoctorSetupRef") Is Nothing Then Exit Sub
        For Each Row As DataRow In ds.Tables("DoctorSetupRef").Rows
            ' The match ignores case and the typed spaces, so "d12 " finds code "D12". Blank codes
            ' are skipped so they never match. The loop does not stop at a match, so if codes
            ' repeat, the last matching row sets the doctor.
            If Row("DOCTOR_CODE") & "" <> "" AndAlso (Row("DOCTOR_CODE") & "").ToUpper = TextBoxTransferToCode.Text.Trim.ToUpper Then ComboBoxTransferTo.Text = Row("Doctor_Name") & ""
        Next
    End Sub

#Region "Status"
    ''' <summary>Sets the status of the ticked reports, with the status note and the comments.</summary>
    Private Sub SetStatus(ByVal Status As String, ByVal TransferTo As String)
        ' Every row is checked, but only rows that are both ticked and visible are updated. A
        ' ticked row hidden by ShowStatus or a search is left unchanged.
        For ctr As Integer = 0 To DataGridView2.Rows.Count - 1
            ' A tick cell still holding Nothing compares as False, so an untouched row is skipped.
            If DataGridView2("SelectRec", ctr).Value = True And DataGridView2.Rows(ctr).Visible = True Then
                ' A blank comment is stored as ".". ComboBoxComments_SelectedIndexChanged treats
                ' that text as empty when deciding whether to start a new line.
                If RichTextBoxComments.Text.Trim = "" Then RichTextBoxComments.Text = "."
                ' StatusOn takes the server's clock through getdate(), not the client's.
                SqlText = "update GeneratedReports set PF_Comments=?, TransferTo=?, ReportStatus=?, StatusBy=?, StatusNote=?, StatusOn=getdate() Where ReportCode=? and TrackNumber=? and ReportFormat=?"
                cmd = New OleDbCommand(SqlText, Conn)
                ' OleDb fills "?" placeholders by position, so this array must keep the order of
                ' the SQL columns. The comments are stored as RTF, not plain text.
                For Each Value As Object In New Object() {RichTextBoxComments.Rtf, TransferTo, Status, UserName & "", ComboBoxStatusNote.Text, DataGridView2("ReportCode", ctr).Value & "", DataGridView2("TrackNumber", ctr).Value & "", DataGridView2("ReportFormat", ctr).Value & ""}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                ' The connection opens and closes once per row, with no transaction. If one row
                ' fails, the rows before it keep their new status, and the caller's Catch closes
                ' the connection.
                Conn.Open()
                cmdresults = cmd.ExecuteNonQuery()
                Conn.Close()
            End If
        Next
        ' The reload shows the new statuses. ClearAll runs after it.
        LoadData()
        ClearAll()
    End Sub

    Private Sub ButtonRejected_Click(sender As Object, e As EventArgs) Handles ButtonRejected.Click
        Try
            If MessageBox.Show("Do you want to reject?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            ' A rejection stores an empty TransferTo.
            SetStatus("Rejected", "")
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonTransfered_Click(sender As Object, e As EventArgs) Handles ButtonTransfered.Click
        Try
            ' The doctor is found by the text "Name (Status)", so ComboBoxTransferTo must hold
            ' exactly that form, for example "A (Visiting)". Any other text gives an empty code.
            Dim TransferToDoctorCode As String = GetSingleData("DoctorSetup", "DOCTOR_CODE", "Select DOCTOR_CODE From DoctorSetup Where Doctor_Name + ' (' + Doctor_Status + ')'=?", ComboBoxTransferTo.Text)
            ' Or evaluates both sides, but both are plain string tests, and the lookup above has
            ' already run.
            If ComboBoxTransferTo.Text = "" Or TransferToDoctorCode = "" Then
                MessageBox.Show("Invalid Doctor.", belnelor) : Exit Sub
            End If
            If MessageBox.Show("Do you want to transfer?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            ' TransferTo stores the doctor's code, not the name shown in the combo.
            SetStatus("Transfered", TransferToDoctorCode)
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ShowStatus(ByVal Status As String)
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            ' The match is exact and case-sensitive, so "Transfered" must be spelled as SetStatus
            ' writes it. All other rows are hidden, ticked ones included, and SetStatus then skips
            ' them.
            DataGridView2.Rows(i).Visible = (DataGridView2("ReportStatus", i).Value & "") = Status
        Next
    End Sub

    Private Sub ButtonShowApproved_Click(sender As Object, e As EventArgs) Handles ButtonShowApproved.Click
        ShowStatus("Approved")
    End Sub

    Private Sub ButtonShowRejected_Click(sender As Object, e As EventArgs) Handles ButtonShowRejected.Click
        ShowStatus("Rejected")
    End Sub

    Private Sub ButtonShowTransfered_Click(sender As Object, e As EventArgs) Handles ButtonShowTransfered.Click
        ShowStatus("Transfered")
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Only visible rows are ticked, so Select All respects the current filter.
            If DataGridView2.Rows(i).Visible Then DataGridView2("SelectRec", i).Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Unlike Select All, this clears the tick on hidden rows as well.
            DataGridView2("SelectRec", i).Value = False
        Next
    End Sub

    Private Sub ButtonNonGeneratedReports_Click(sender As Object, e As EventArgs) Handles ButtonNonGeneratedReports.Click
        Dim fGeneralSearch As New FormGeneralSearch()
        ' Cleared first so a value left by an earlier search is never read as this search's
        ' result.
        gSearchValue = ""
        ' The three "?" are filled in the order PassQuery receives them: from date, to date, then
        ' department.
        SqlText = "exec [spPatientNonGeneratedReports] @DateFrom=?,@DateTo=?,@Department=?,@Report='NonGeneratedReportDepartmentWise'"
        fGeneralSearch.Text = "Non_Generated_List_" & ComboBoxDepartment.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        ' .Date drops the time of day from both pickers.
        fGeneralSearch.PassQuery(SqlText, DTPFrom.Value.Date, DTPTo.Value.Date, ComboBoxDepartment.Text)
        ' The first "#"-separated field is taken as the track number, so "T100#x" gives "T100".
        ' Setting TextBoxTrackNo then filters the grid to that number.
        If gSearchValue <> "" Then TextBoxTrackNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub
#End Region

#Region "Comments and status notes"
    Private Sub ButtonAddComments_Click(sender As Object, e As EventArgs) Handles ButtonAddComments.Click
        ' Saved comments and status notes share one table, told apart by ItemName.
        If ComboBoxComments.Text <> "" Then SaveRecord(ComboBoxComments, "DiagnosticReportComments")
    End Sub

    Private Sub ButtonRemoveComments_Click(sender As Object, e As EventArgs) Handles ButtonRemoveComments.Click
        If ComboBoxComments.Text <> "" Then DeleteRecord(ComboBoxComments, "DiagnosticReportComments")
    End Sub

    Private Sub ButtonAddStatusNote_Click(sender As Object, e As EventArgs) Handles ButtonAddStatusNote.Click
        If ComboBoxStatusNote.Text <> "" Then SaveRecord(ComboBoxStatusNote, "DiagnosticReportStatusNote")
    End Sub

    Private Sub ButtonRemoveStatusNote_Click(sender As Object, e As EventArgs) Handles ButtonRemoveStatusNote.Click
        If ComboBoxStatusNote.Text <> "" Then DeleteRecord(ComboBoxStatusNote, "DiagnosticReportStatusNote")
    End Sub

    Private Sub ButtonClearComments_Click(sender As Object, e As EventArgs) Handles ButtonClearComments.Click
        RichTextBoxComments.Clear()
    End Sub

    ''' <summary>A saved comment goes into the comments, # starting a new line.</summary>
    Private Sub ComboBoxComments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxComments.SelectedIndexChanged
        ' formStatus is 0 while SaveRecord or DeleteRecord reloads the list, so reloading never
        ' appends text. An empty selection is ignored.
        If formStatus = 0 OrElse Not TypeOf ComboBoxComments.SelectedValue Is String OrElse ComboBoxComments.SelectedValue = "" Then Exit Sub
        ' A line break is added only when real text is already there. With "Line1" in the box,
        ' choosing "A#B" gives Line1, A and B on three lines. With only "." in the box, no break
        ' is added, giving ".A" and "B".
        RichTextBoxComments.AppendText(If(RichTextBoxComments.TextLength > 0 AndAlso RichTextBoxComments.Text <> ".", vbLf, "") & CStr(ComboBoxComments.SelectedValue).Replace("#", vbLf))
    End Sub

    Private Sub SaveRecord(ByVal cbo As ComboBox, ByVal ItemName As String)
        Try
            ' A duplicate is found by both the list name and the exact value.
            If GetSingleData("AlnoLiaItemValues", "ItemValue", "SELECT [ItemValue] FROM [AlnoLiaItemValues] Where [ItemName]=? and ItemValue=?", ItemName, cbo.Text) <> "" Then
                MessageBox.Show("Already Exists.", belnelor)
                Exit Sub
            End If
            If MessageBox.Show("Do you want to Save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            ' New values are saved as active ('1').
            cmd = New OleDbCommand("INSERT INTO AlnoLiaItemValues ([ItemName],[ItemValue],[ItemActive]) VALUES (?,?,'1')", Conn)
            cmd.Parameters.AddWithValue("?", ItemName)
            cmd.Parameters.AddWithValue("?", cbo.Text)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            ' LoadItems refills the combo, which can change its text, so the typed value is kept
            ' and put back afterwards.
            Dim Value As String = cbo.Text
            ' This holds ComboBoxComments and ComboBoxDepartment handlers off during the reload;
            ' afterwards formStatus is set to 1, whatever it was before.
            formStatus = 0
            LoadItems(cbo, ItemName)
            cbo.Text = Value
            formStatus = 1
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DeleteRecord(ByVal cbo As ComboBox, ByVal ItemName As String)
        Try
            ' The reverse of the SaveRecord check: nothing is deleted unless that exact value is
            ' saved under this list name.
            If GetSingleData("AlnoLiaItemValues", "ItemValue", "SELECT [ItemValue] FROM [AlnoLiaItemValues] Where [ItemName]=? and ItemValue=?", ItemName, cbo.Text) = "" Then
                MessageBox.Show("Not Exists.", belnelor)
                Exit Sub
            End If
            If MessageBox.Show("Do you want to Delete?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            cmd = New OleDbCommand("DELETE FROM AlnoLiaItemValues Where [ItemName]=? and [ItemValue]=?", Conn)
            cmd.Parameters.AddWithValue("?", ItemName)
            cmd.Parameters.AddWithValue("?", cbo.Text)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            formStatus = 0
            ' After deletion the text is not put back, so the combo shows whatever LoadItems
            ' leaves.
            LoadItems(cbo, ItemName)
            formStatus = 1
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>Keeps the findings, comments and results edited for the report shown.</summary>
    Private Sub ButtonSaveComment_Click(sender As Object, e As EventArgs) Handles ButtonSaveComment.Click
        ' Both a current row and a filled LabelTrackAndReport are required before anything is
        ' written.
        If DataGridView2.CurrentRow Is Nothing OrElse LabelTrackAndReport.Text = "" Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If
        ' The keys come from the current row, so the editors must hold that row's report when this
        ' runs.
        Dim r As Integer = DataGridView2.CurrentRow.Index
        Try
            ' One connection serves every update, with no transaction. If a later result fails,
            ' the report text and earlier results stay saved.
            Conn.Open()
            cmd = New OleDbCommand("update GeneratedReports set PF_Findings=?, PF_Comments=? Where ReportCode=? and TrackNumber=? and ReportFormat=?", Conn)
            For Each Value As Object In New Object() {RichTextBoxFindings.Rtf, RichTextBoxComments.Rtf, DataGridView2("ReportCode", r).Value & "", DataGridView2("TrackNumber", r).Value & "", DataGridView2("ReportFormat", r).Value & ""}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            ' Each result row is matched by the report's TrackNumber together with the row's own
            ' TestCode.
            For Each Row As DataGridViewRow In DataGridView1.Rows
                cmd = New OleDbCommand("update TestResult set EstimatedValue=?, Remarks=? where TrackNumber=? and TestCode=?", Conn)
                ' Empty cells are saved as empty text, not as NULL.
                For Each Value As Object In New Object() {Row.Cells("EstimatedValue").Value & "", Row.Cells("Remarks").Value & "", DataGridView2("TrackNumber", r).Value & "", Row.Cells("TestCode").Value & ""}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                cmdresults = cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            MessageBox.Show("Saved", belnelor)
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Report list"
    Private Sub ShowReportDetails(ByVal RowIndex As Integer)
        ' The tick is saved and put back, so whatever CellContentClick does to it is undone and
        ' showing details leaves the selection unchanged.
        Dim Selected As Object = DataGridView2("SelectRec", RowIndex).Value
        DataGridView2_CellContentClick(DataGridView2, New DataGridViewCellEventArgs(0, RowIndex))
        DataGridView2("SelectRec", RowIndex).Value = Selected
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView2.Columns(e.ColumnIndex).HeaderText
            ' col picks the column that TextBoxSearchValue filters on. Clicks on the header row or
            ' row headers (-1) leave it unchanged.
            col = e.ColumnIndex
        End If
    End Sub

    Private Sub DataGridView2_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.RowHeaderMouseClick
        If e.RowIndex >= 0 Then ShowReportDetails(e.RowIndex)
    End Sub

    Private Sub DataGridView2_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Moving the current cell makes ButtonShowReport_Click read this row.
        DataGridView2.CurrentCell = DataGridView2("TrackNumber", e.RowIndex)
        ButtonShowReport.PerformClick()
    End Sub

    ''' <summary>The report of the current row, as the result entry form shows it.</summary>
    Private Sub ButtonShowReport_Click(sender As Object, e As EventArgs) Handles ButtonShowReport.Click
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        Dim r As Integer = DataGridView2.CurrentRow.Index
        ' coalesce turns a missing format into empty text.
        Dim DefaultReportFormat As String = GetSingleData("TestReports", "DefaultReportFormat", "select coalesce(DefaultReportFormat,'') as DefaultReportFormat from TestReports where Code=?", DataGridView2("ReportCode", r).Value & "")
        ' An open report window is reused; a new one is created only if it was never made or has
        ' been closed.
        If ReportGenerator Is Nothing OrElse ReportGenerator.IsDisposed Then ReportGenerator = New PMS_TestReportGenerate3
        ReportGenerator.LoadReport(DefaultReportFormat)
        ReportGenerator.MdiParent = MdiParent
        ReportGenerator.ShowPathologyReport(DataGridView2("TrackNumber", r).Value & "", DataGridView2("ReportCode", r).Value & "", DataGridView2("ReportFormat", r).Value & "", DefaultReportFormat, False, "", False, False)
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Like treats "?", "#" and "[...]" as wildcards, so "#" matches any digit. Typing "ab"
        ' gives "*AB*", which matches "XABY".
        Dim Searchstring As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i As Integer = 0 To DataGridView2.Rows.Count - 1
                DataGridView2.Rows(i).Visible = (DataGridView2(col, i).Value & "").ToUpper Like Searchstring
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub TextBoxTrackNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNo.TextChanged
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Empty text shows every row. Contains matches literally, unlike the Like filter, and
            ' either filter overrides a ShowStatus filter.
            DataGridView2.Rows(i).Visible = TextBoxTrackNo.Text = "" OrElse (DataGridView2("TrackNumber", i).Value & "").ToUpper.Contains(TextBoxTrackNo.Text.ToUpper)
        Next
    End Sub
#End Region

#Region "Result editing"
    ''' <summary>A result outside the test's limits is shown red.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Only the EstimatedValue column is checked; the header row (-1) is ignored.
        If e.RowIndex < 0 OrElse DataGridView1.Columns(e.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        Dim Row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        Dim Value As String = Row.Cells("EstimatedValue").Value & ""
        Dim Min As String = Row.Cells("TestMinValue").Value & "", Max As String = Row.Cells("TestMaxValue").Value & ""
        ' Only a numeric result is tested, and a missing or non-numeric limit is ignored. The
        ' limits themselves count as inside. With Min "10" and Max "20", "25" and "9" turn red,
        ' while "10", "15" and "high" do not.
        Dim Outside As Boolean = IsNumeric(Value) AndAlso ((IsNumeric(Min) AndAlso Val(Value) < Val(Min)) OrElse (IsNumeric(Max) AndAlso Val(Value) > Val(Max)))
        ' Color.Empty falls back to the grid's own style.
        Row.Cells("EstimatedValue").Style.ForeColor = If(Outside, Color.Red, Color.Empty)
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The pick list is offered only for the EstimatedValue column.
        If DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        ' The row is kept because focus moves to the combo; PutTestResult writes back to this row.
        DatagridTestResultRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxTestResults.Items.Clear()
        ' Quotes in the test name are doubled so the filter still parses: "Men's" becomes
        ' 'Men''s'.
        For Each Result As DataRow In ds.Tables("ListCommonTestResults").Select("TestTitle='" & (DataGridView1("TestName", DatagridTestResultRow).Value & "").Replace("'", "''") & "'")
            ComboBoxTestResults.Items.Add(Result("TestResult") & "")
        Next
        ' With no common results for this test, the cell is edited as usual.
        If ComboBoxTestResults.Items.Count = 0 Then Exit Sub
        ' The cell's rectangle is relative to the grid, so the grid's Left and Top are added. This
        ' places the combo over the cell when both share a parent.
        Dim Cell As Rectangle = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DatagridTestResultRow, False)
        ComboBoxTestResults.Text = DataGridView1.CurrentCell.Value & ""
        ComboBoxTestResults.Location = New Point(DataGridView1.Left + Cell.X, DataGridView1.Top + Cell.Y)
        ComboBoxTestResults.Visible = True
        ComboBoxTestResults.BringToFront()
        ComboBoxTestResults.Focus()
    End Sub

    Private Sub PutTestResult()
        ' The Visible test stops a hidden combo from writing again. The row bound guards against
        ' the grid having been reloaded with fewer rows.
        If ComboBoxTestResults.Visible AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            ' The cell's edit is ended before its value is set from the combo.
            DataGridView1.EndEdit()
            ' This raises CellValueChanged, which colours the result against the test's limits.
            DataGridView1("EstimatedValue", DatagridTestResultRow).Value = ComboBoxTestResults.Text
        End If
        ComboBoxTestResults.Visible = False
    End Sub

    Private Sub ComboBoxTestResults_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxTestResults.KeyDown
        If e.KeyCode = Keys.Enter Then
            PutTestResult()
            ' Enter moves to the next row's result, so results can be entered one after another.
            If DatagridTestResultRow + 1 < DataGridView1.Rows.Count Then DataGridView1.CurrentCell = DataGridView1("EstimatedValue", DatagridTestResultRow + 1)
            DataGridView1.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape hides the combo first, so the LostFocus that follows finds it hidden and
            ' writes nothing.
            ComboBoxTestResults.Visible = False
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub ComboBoxTestResults_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxTestResults.KeyPress
        ' The Enter and Escape characters are marked handled, so only KeyDown acts on these keys.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub ComboBoxTestResults_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxTestResults.LostFocus
        ' Clicking elsewhere keeps the value shown in the combo.
        PutTestResult()
    End Sub
#End Region
End Class
