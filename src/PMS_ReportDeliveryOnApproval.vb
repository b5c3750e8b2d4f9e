Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Approved pathology reports waiting for the patient: listed, shown, printed as a list, mailed,
''' remarked and marked delivered (GeneratedReports.ReportDeliveryStatus 1).
''' </summary>
Partial Public Class PMS_ReportDeliveryOnApproval
    ''' <summary>
    ''' Row counter passed to FormGeneralSearch.PrintGridPage on every page. BeginPrint sets it back
    ''' to 0, so each preview or print starts from the first grid row.
    ''' </summary>
    Dim PrintRow As Integer = 0
    ''' <summary>
    ''' One report viewer is reused across ShowReport calls. It is created again only when it is
    ''' Nothing or has been disposed, which happens when the user closes it.
    ''' </summary>
    Dim ReportGenerator As PMS_TestReportGenerate3

    ''' <summary>Approved reports of the days chosen that are not delivered yet.</summary>
    Private Sub ButtonShowRecords_Click(sender As Object, e As EventArgs) Handles ButtonShowRecords.Click
        Try
            ' DueAmount is charge minus discount minus payment, with missing values read as 0; for
            ' example 1000 - 100 - 600 gives 300. Undelivered means ReportDeliveryStatus is null,
            ' '0' or ''. The left joins keep a report even when it has no Patient or Registration
            ' row.
            SqlText = "select g.TrackNumber, p.PatientName, g.PatientID, p.PatientAddressLine1, p.PatientSex, p.PatientPhone2, p.PatientEmailAddress, t.Name as ReportName, g.ReportFormat, coalesce(t.DefaultReportFormat,'') as DefaultFormat, g.ReportCode, t.Department, coalesce(g.ReportCollectionNote,'') as ReportCollectionNote, coalesce(g.ReportDeliveryNote,'') as ReportDeliveryNote, coalesce(r.PatientRegistrationType,'') as PatientRegistrationType, coalesce(r.TotalRegistrationCharge,0) - coalesce(r.DiscountAmount,0) - coalesce(r.TotalPayment,0) as DueAmount " &
                "from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode left join Patient p on p.PatientId=g.PatientID left join Registration r on r.TrackNumber=g.TrackNumber " &
                "where g.ReportStatus='Approved' and coalesce(g.ReportDeliveryStatus,'0') in ('0','') and g.StatusOn>=? and g.StatusOn<? order by g.TrackNumber, t.Name"
            ' OleDb binds ? placeholders by position and ignores the names, so the two parameters
            ' must be added in this order.
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            ' One day is added so the whole last day is included. From the 1st to the 3rd selects
            ' StatusOn >= the 1st 00:00 and < the 4th 00:00.
            cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1))
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table, so the old result is cleared first. Without
            ' this, refreshing would show rows twice.
            If ds.Tables("ReportDeliveryOnApproval") IsNot Nothing Then ds.Tables("ReportDeliveryOnApproval").Clear()
            da.Fill(ds, "ReportDeliveryOnApproval")
            DataGridView1.Rows.Clear()
            ' The status grid belongs to the row clicked before, so it is emptied along with the
            ' list.
            DataGridView2.Rows.Clear()
            For Each Row As DataRow In ds.Tables("ReportDeliveryOnApproval").Rows
                Dim r As Integer = DataGridView1.Rows.Add()
                For Each Column As DataColumn In ds.Tables("ReportDeliveryOnApproval").Columns
                    ' Each query column is copied into the grid column with the same name. A grid
                    ' without such a column throws here, and the Catch shows the message.
                    DataGridView1(Column.ColumnName, r).Value = Row(Column)
                Next
                ' Every refreshed row starts unticked.
                DataGridView1("SelectedRecord", r).Value = False
            Next
            ' The track filter is applied again to the new rows.
            TextBoxTrackNumber_TextChanged(TextBoxTrackNumber, EventArgs.Empty)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' An empty box shows every row. Otherwise matching is a case-insensitive substring
            ' test on the trimmed text, so "a12" shows "A1234". Text made only of spaces trims to
            ' "" and also shows every row.
            DataGridView1.Rows(i).Visible = TextBoxTrackNumber.Text = "" OrElse (DataGridView1("TrackNumber", i).Value & "").ToUpper.Contains(TextBoxTrackNumber.Text.Trim.ToUpper)
        Next
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Only visible rows are ticked, so Select All follows the current track filter.
            If DataGridView1.Rows(i).Visible Then DataGridView1("SelectedRecord", i).Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Hidden rows are cleared too, not just the visible ones.
            DataGridView1("SelectedRecord", i).Value = False
        Next
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SelectedRecord" Then
            DataGridView1.EndEdit()
            ' Any pending edit is committed first, then the tick is flipped from the committed
            ' value.
            DataGridView1("SelectedRecord", e.RowIndex).Value = Not CBool(DataGridView1("SelectedRecord", e.RowIndex).Value)
        End If
    End Sub

    ''' <summary>Every report of the row's track with its status, so the patient hears what is still due.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' This covers every report of the track, approved or not. Delivered rows show 'Delivered'
        ' in place of their status note.
        cmd = New OleDbCommand("select g.TrackNumber, t.Name, coalesce(g.ReportStatus,'') as ReportStatus, case when coalesce(g.ReportDeliveryStatus,'0') in ('0','') then coalesce(g.StatusNote,'') else 'Delivered' end as StatusNote from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode where g.TrackNumber=? order by t.Name", Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", DataGridView1("TrackNumber", e.RowIndex).Value & "")
        da.SelectCommand = cmd
        If ds.Tables("TrackReportStatus") IsNot Nothing Then ds.Tables("TrackReportStatus").Clear()
        da.Fill(ds, "TrackReportStatus")
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In ds.Tables("TrackReportStatus").Rows
            DataGridView2.Rows.Add(Row("TrackNumber"), Row("Name"), Row("ReportStatus"), Row("StatusNote"))
        Next
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' ButtonReport reads CurrentRow, so the double-clicked row is made current first.
        DataGridView1.CurrentCell = DataGridView1("TrackNumber", e.RowIndex)
        ButtonReport.PerformClick()
    End Sub

    ''' <summary>The report of the current row, as the result entry form shows it.</summary>
    Private Sub ButtonReport_Click(sender As Object, e As EventArgs) Handles ButtonReport.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ShowReport(DataGridView1.CurrentRow.Index, False)
    End Sub

    Private Sub ShowReport(ByVal r As Integer, ByVal Export As Boolean)
        If ReportGenerator Is Nothing OrElse ReportGenerator.IsDisposed Then ReportGenerator = New PMS_TestReportGenerate3
        ReportGenerator.LoadReport(DataGridView1("DefaultFormat", r).Value & "")
        ReportGenerator.MdiParent = MdiParent
        ' ButtonReportMail calls this with Export True just before it attaches a PDF named
        ' TrackNumber-ReportName from a fixed folder.
        ReportGenerator.ShowPathologyReport(DataGridView1("TrackNumber", r).Value & "", DataGridView1("ReportCode", r).Value & "", DataGridView1("ReportFormat", r).Value & "", DataGridView1("DefaultFormat", r).Value & "", Export, ComboBoxTrackTestImages.Text, False, CheckBoxPad.Checked, Export)
    End Sub

    ''' <summary>Sets the delivery columns of the ticked reports.</summary>
    Private Function UpdateSelected(ByVal SetPart As String, ByVal ParamArray Values() As Object) As Integer
        ' Sums the rows each UPDATE reports as changed. A result of 0 stops the callers from
        ' showing success or refreshing.
        Dim Count As Integer = 0
        Try
            ' The connection is opened here and closed on both paths. If Conn is already open,
            ' Open throws and the Catch shows the message.
            Conn.Open()
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' A row must be both ticked and visible, so ticked rows hidden by the track filter
                ' are left unchanged.
                If CBool(DataGridView1("SelectedRecord", i).Value) AndAlso DataGridView1.Rows(i).Visible Then
                    ' SetPart is written straight into the SQL. Callers pass fixed text and put
                    ' values only through ? marks. A report is identified by TrackNumber,
                    ' ReportCode and ReportFormat together.
                    cmd = New OleDbCommand("update GeneratedReports set " & SetPart & " where TrackNumber=? and ReportCode=? and ReportFormat=?", Conn)
                    ' The SetPart values come first, then the three keys, matching the order of
                    ' the ? marks. For ButtonSave this is note, user, track, code, format: five
                    ' parameters.
                    For Each Value As Object In Values.Concat({DataGridView1("TrackNumber", i).Value & "", DataGridView1("ReportCode", i).Value & "", DataGridView1("ReportFormat", i).Value & ""})
                        cmd.Parameters.AddWithValue("?", Value)
                    Next
                    Count += cmd.ExecuteNonQuery()
                End If
            Next
            Conn.Close()
        Catch ex As Exception
            ' Nothing is rolled back on failure. Rows already updated stay updated, and their
            ' count is still returned, so the caller may report success and refresh.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Return Count
    End Function

    ''' <summary>The ticked reports are handed to the patient: marked delivered, with the remark as delivery note.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' This test counts ticked rows even when they are hidden, while UpdateSelected skips
        ' hidden rows.
        If Not DataGridView1.Rows.Cast(Of DataGridViewRow).Any(Function(r) CBool(r.Cells("SelectedRecord").Value)) Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to deliver?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Status becomes '1', the remark becomes the delivery note, UserName is recorded as the
        ' deliverer, and the time comes from the server's getdate(). After the refresh these rows
        ' drop out, because the list query excludes status 1.
        If UpdateSelected("ReportDeliveryStatus='1', ReportDeliveryNote=?, ReportDeliveryBy=?, ReportDeliveryOn=getdate()", ComboBoxReportRemarks.Text, UserName) > 0 Then
            MessageBox.Show("Delivered", belnelor)
            ButtonShowRecords.PerformClick()
        End If
    End Sub

    Private Sub ButtonSaveRemarks_Click(sender As Object, e As EventArgs) Handles ButtonSaveRemarks.Click
        ' An empty or blank remark is refused before anything is written.
        If ComboBoxReportRemarks.Text.Trim = "" Then
            MessageBox.Show("Write Remarks", belnelor)
            ComboBoxReportRemarks.Focus()
            Exit Sub
        End If
        ' Only the collection note changes, so the reports stay in the undelivered list.
        If UpdateSelected("ReportCollectionNote=?", ComboBoxReportRemarks.Text) > 0 Then
            MessageBox.Show("Remarks Saved", belnelor)
            ButtonShowRecords.PerformClick()
        End If
    End Sub

    ''' <summary>The reports delivered on the delivery days chosen, with their notes.</summary>
    Private Sub ButtonReportCollectionDelivery_Click(sender As Object, e As EventArgs) Handles ButtonReportCollectionDelivery.Click
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        fGeneralSearch.Text = "Report_Collection_Delivery_" & DateTimePickerDeliveryDateFrom.Text & " - " & DateTimePickerDeliveryDateTo.Text
        ' Seven columns, matching the seven the query below selects.
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        ' Same whole-day range as the list: ReportDeliveryOn from the start of the From day up to,
        ' but not including, the day after the To day.
        fGeneralSearch.PassQuery("select g.TrackNumber, p.PatientName, t.Name as ReportName, coalesce(g.ReportCollectionNote,'') as CollectionNote, coalesce(g.ReportDeliveryNote,'') as DeliveryNote, g.ReportDeliveryBy as DeliveryBy, g.ReportDeliveryOn as DeliveryOn from GeneratedReports g inner join TestReports t on t.Code=g.ReportCode left join Patient p on p.PatientId=g.PatientID where g.ReportDeliveryStatus='1' and g.ReportDeliveryOn >= ? and g.ReportDeliveryOn < ? order by g.ReportDeliveryOn", DateTimePickerDeliveryDateFrom.Value.Date, DateTimePickerDeliveryDateTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Each ticked report as a PDF, mailed to the patient's address.</summary>
    Private Sub ButtonReportMail_Click(sender As Object, e As EventArgs) Handles ButtonReportMail.Click
        Try
            ' The ordering puts the row whose EmailFor is 'Diagnostic Report' first and falls back
            ' to any other row. A null port becomes 587.
            SqlText = "select top 1 SMTPHost, coalesce(SMTPPort,587) as SMTPPort, MailFrom, NetworkCredentialUserName, NetworkCredentialPassword from EmailCommunication order by case when EmailFor='Diagnostic Report' then 0 else 1 end"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("ReportMailSetting") IsNot Nothing Then ds.Tables("ReportMailSetting").Clear()
            da.Fill(ds, "ReportMailSetting")
            If ds.Tables("ReportMailSetting").Rows.Count = 0 Then
                MessageBox.Show("Set the e-mail settings first.", belnelor)
                Exit Sub
            End If
            Dim Setting As DataRow = ds.Tables("ReportMailSetting").Rows(0)
            Dim SmtpServer As New System.Net.Mail.SmtpClient(CStr(Setting("SMTPHost")).Trim, CInt(Setting("SMTPPort")))
            ' SSL is always on, whatever the stored settings are.
            SmtpServer.EnableSsl = True
            ' & "" turns DBNull credentials into empty strings before CStr.
            SmtpServer.Credentials = New System.Net.NetworkCredential(CStr(Setting("NetworkCredentialUserName") & ""), CStr(Setting("NetworkCredentialPassword") & ""))
            Dim Sent As Integer = 0
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Unticked rows and rows without an e-mail address are skipped. Ticked rows hidden
                ' by the filter are still mailed, and mailing does not mark anything delivered.
                If Not CBool(DataGridView1("SelectedRecord", i).Value) OrElse (DataGridView1("PatientEmailAddress", i).Value & "") = "" Then Continue For
                ShowReport(i, True)
                ' For track "T100" and report "CBC", the attachment is
                ' D:\Belnelor\ERPReports\PatientReports\T100-CBC.pdf and the subject is "CBC -
                ' T100".
                Send_EMail("D:\Belnelor\ERPReports\PatientReports\" & DataGridView1("TrackNumber", i).Value & "-" & DataGridView1("ReportName", i).Value & ".pdf", DataGridView1("PatientEmailAddress", i).Value & "", Setting("MailFrom") & "", DataGridView1("ReportName", i).Value & " - " & DataGridView1("TrackNumber", i).Value, "Report of " & DataGridView1("PatientName", i).Value & " attached.", SmtpServer, True)
                ' Counts rows after Send_EMail returns. An exception ends the loop, and the Catch
                ' shows its message in place of this count.
                Sent += 1
            Next
            MessageBox.Show(Sent & " report(s) mailed.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim Preview As New PrintPreviewDialog
        ' The preview runs PrintDocument1, so BeginPrint and PrintPage below do the drawing.
        Preview.Document = PrintDocument1
        Preview.WindowState = FormWindowState.Maximized
        Preview.ShowDialog()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintRow = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The grid is printed under LabelActivity's text, with the list's date range as subtitle.
        FormGeneralSearch.PrintGridPage(e, DataGridView1, LabelActivity.Text, DTPFrom.Text & " - " & DTPTo.Text, 9, PrintRow)
    End Sub
End Class
