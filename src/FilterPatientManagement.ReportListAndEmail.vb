Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    Private Sub TimerEmailSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEmailSend.Tick
        ' The label is refreshed on every tick, whether or not a send happens.
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
        ' Only hour and minute are compared and the date is ignored, so the report goes out daily
        ' while the timer runs, and every tick inside the chosen minute sends again.
        If Now.ToShortTimeString = DateTimePickerEmailSendingTime.Value.ToShortTimeString Then Call Send_PMS_Report_EMail()
    End Sub

    Private Sub CheckBoxAutoSend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAutoSend.CheckedChanged
        ' Returns before the timer or layout changes, so without the e-mail add-on the timer never
        ' starts.
        If EMailModule = False Then
            MessageBox.Show("You have to purchase mail server and domain space from Example Software Ltd.", "Example Software Ltd.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The time controls and the timer follow the checkbox. The report grid and its filter
        ' group show only when auto-send is off, leaving a 300-pixel strip while it is on.
        LabelSendingTime.Visible = CheckBoxAutoSend.Checked
        LabelTime.Visible = CheckBoxAutoSend.Checked
        DateTimePickerEmailSendingTime.Visible = CheckBoxAutoSend.Checked
        TimerEmailSend.Enabled = CheckBoxAutoSend.Checked

        GroupBox1.Visible = Not CheckBoxAutoSend.Checked
        DataGridView1.Visible = Not CheckBoxAutoSend.Checked

        ' formHeight is captured in Shown; unchecking restores the height the form had when first
        ' shown.
        Me.Height = IIf(CheckBoxAutoSend.Checked, 300, formHeight)

        ' Also runs on unchecking, so each toggle resets the sending time to five minutes from
        ' now.
        DateTimePickerEmailSendingTime.Value = Now.AddMinutes(5)
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    Private Sub FilterPatientManagement_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Closing drops every table in ds, including the ones other code filled.
        ds.Tables.Clear()
    End Sub

    Private Sub FilterPatientManagement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The height is captured once, after layout, so that CheckBoxAutoSend_CheckedChanged can
        ' restore it.
        formHeight = Me.Height
    End Sub

    Private Sub DateTimePickerEmailSendingTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerEmailSendingTime.ValueChanged
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

    Private Function FilterExit() As Boolean
        ' The function returns True unless the first column of the procedure's first row equals 1.
        ' Any error, including an empty result, also returns True.
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LicenseSecurity") IsNot Nothing Then ds.Tables("LicenseSecurity").Clear()
            da.Fill(ds, "LicenseSecurity")
            Return ds.Tables("LicenseSecurity").Rows(0).Item(0) <> 1
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Mails each report ticked in the grid, as the PDF that ReportOperation writes, to every valid
    ''' address in TextBoxEmailTo. The account is the "Patient Management Report" row of
    ''' EmailCommunication.
    ''' </summary>
    Private Sub Send_PMS_Report_EMail()
        Try
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Patient Management Report'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' Only the first matching account row is used. With none, the user is told and nothing
            ' is sent.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Account As DataRow = ds.Tables("EmailCommunicationTable").Rows(0)
            Dim MailFrom As String = Account("MailFrom")
            Dim Smtp_Server As New System.Net.Mail.SmtpClient(Account("SMTPHost").ToString.Trim)
            Smtp_Server.Credentials = New System.Net.NetworkCredential(Account("NetworkCredentialUserName").ToString, Account("NetworkCredentialPassword").ToString)
            ' For any host other than the one hard-coded name, SSL is on and the stored SMTPPort
            ' applies. For that host, the client keeps its default port and SSL setting. A null
            ' port makes CInt throw, and the Catch below reports it.
            If Account("SMTPHost").ToString.Trim <> "mail.belnelor.com" Then
                Smtp_Server.EnableSsl = True
                Smtp_Server.Port = CInt(Account("SMTPPort"))
            End If
            ' The file looked for is the report name plus ".pdf" in this folder. The mail subject
            ' and body are also the report name.
            Dim ReportPath As String = "D:\Contoso\ERPReports\OperationReports\"
            Dim objRegex As New RegexUtilities
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Item("EMail", i).Value = True Then
                    ' Setting the form's Text to the row's report name chooses the report
                    ' ReportOperation builds. After the loop, the caption stays on the last ticked
                    ' report.
                    Text = DataGridView1.Item("ReportName", i).Value
                    ' Auto-send covers today from midnight up to the current minute. Example: a
                    ' send at 18:30 covers 00:00 to 18:30 of the same day. A manual send uses the
                    ' chosen dates with the times from the time pickers.
                    If CheckBoxAutoSend.Checked Then
                        ReportOperation(Now.Date, CDate(Now.ToShortDateString & " " & Now.ToShortTimeString), "Mail")
                    Else
                        ReportOperation(CDate(DTPFrom.Value.ToShortDateString & " " & DateTimePickerTimeFrom.Value.ToLongTimeString), CDate(DTPTo.Value.ToShortDateString & " " & DateTimePickerTimeTo.Value.ToLongTimeString), "Mail")
                    End If
                    ' A missing PDF ends the whole send, so ticked reports further down the grid
                    ' are not mailed.
                    If Not System.IO.File.Exists(ReportPath & Text & ".pdf") Then Exit Sub
                    ' Addresses are split on commas and trimmed, and invalid ones are skipped
                    ' without notice. Each valid address gets its own message and attachment,
                    ' which are disposed after sending.
                    For Each MailTo As String In TextBoxEmailTo.Text.Split(",")
                        If objRegex.IsValidEmail(MailTo.Trim) Then
                            Using e_mail As New System.Net.Mail.MailMessage(MailFrom, MailTo.Trim, Text, Text)
                                e_mail.Attachments.Add(New System.Net.Mail.Attachment(ReportPath & Text & ".pdf"))
                                Smtp_Server.Send(e_mail)
                            End Using
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ' Any failure ends the loop, and messages already sent stay sent.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SingleQuoteReplace(Me)
        ' The date comes from DTPFrom/DTPTo and the time of day from the time pickers.
        dFromDateTime = CDate(CStr(DTPFrom.Value.Date) & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        ' Both parts are turned into text and parsed back by CDate, so the round trip depends on
        ' the current culture reading its own date and time formats.
        dToDateTime = CDate(CStr(DTPTo.Value.Date) & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
        ReportOperation(dFromDateTime, dToDateTime, "Show")
    End Sub

    ''' <summary>
    ''' The grid lists the active Patient Management reports of the user's tier that the user may
    ''' open (UserReportAccess); the first becomes the current report.
    ''' </summary>
    Private Sub FilterPatientManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            WindowState = FormWindowState.Maximized
            ' The From time starts at midnight, so the default range begins at the start of the
            ' day.
            DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
            ds.Tables.Clear()
            ' There are three tiers. Administrator sees every active Patient Management report,
            ' Advance User sees all except those marked Administrator, and any other type sees
            ' only those marked Normal User. All are ordered by ReportOrder.
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Patient Management' order by ReportOrder"
            ElseIf UserType = "Advance User" Then
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor<>'Administrator' and ReportForModule='Patient Management' order by ReportOrder"
            Else
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor='Normal User' and ReportForModule='Patient Management' order by ReportOrder"
            End If
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("PatientManagementReports") IsNot Nothing Then ds.Tables("PatientManagementReports").Clear()
            da.Fill(ds, "PatientManagementReports")
            DataGridView1.Rows.Clear()
            With ds.Tables("PatientManagementReports")
                ' iCounter tracks the grid row just added, separately from i, because reports
                ' missing from UserReportAccess are skipped. Example: if only source rows 0 and 2
                ' are allowed, they fill grid rows 0 and 1.
                Dim iCounter As Integer = 0
                For i = 0 To .Rows.Count - 1
                    If UserReportAccess.IndexOf(.Rows(i)("ReportName")) <> -1 Then
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("ReportName", iCounter).Value = .Rows(i)("ReportName")
                        DataGridView1.Item("ReportTitle", iCounter).Value = .Rows(i)("ReportTitle")
                        DataGridView1.Item("ReportOrder", iCounter).Value = .Rows(i)("ReportOrder")
                        iCounter = iCounter + 1
                    End If
                Next
            End With
            ' The users and doctors that the user and referred-by boxes offer.
            SqlText = "select USER_NAME from DBUSERS order by USER_NAME"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("Users") IsNot Nothing Then ds.Tables("Users").Clear()
            da.Fill(ds, "Users")
            PopulateCombo(ComboBoxItemName, ds, "Users", "USER_NAME")
            SqlText = "select DOCTOR_CODE from DoctorSetup order by DOCTOR_CODE"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("Doctors") IsNot Nothing Then ds.Tables("Doctors").Clear()
            da.Fill(ds, "Doctors")
            PopulateCombo(ComboBoxPatientReferredBy, ds, "Doctors", "DOCTOR_CODE")
            ' The first listed report becomes the caption, which RedesignControls reads to choose
            ' which boxes show.
            If DataGridView1.Rows.Count > 0 Then Me.Text = DataGridView1.Item("ReportName", 0).Value
            RedesignControls()
            ' The recipient box starts with the saved MailTo of the same EmailCommunication row
            ' that sending uses.
            TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Patient Management Report'")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the user, party and referred-by boxes only for the reports that read them; the party
    ''' box lists departments for the department reports, else the services (marked " (Test)") and
    ''' doctors.
    ''' </summary>
    Private Sub RedesignControls()
        ' Each flag compares the caption with fixed report names. Example: "Department Lab Work
        ' Sheet" sets both DepartmentReport and PartyReport, so the party box shows and lists
        ' departments.
        Dim UserReport As Boolean = (Text = "User Wise Sales" Or Text = "Patient Management Expenses (User wise)")
        Dim DepartmentReport As Boolean = (Text = "Department wise Registration Services" Or Text = "Department Registration Services (Group Wise)" Or Text = "Department Wise Services With Test Result" Or Text = "Department Lab Work Sheet")
        Dim PartyReport As Boolean = DepartmentReport Or Text = "Service Wise Sales Report" Or Text = "Date Wise Service, Patient Appointment and Payment Status"
        LabelUser.Visible = UserReport
        ComboBoxItemName.Visible = UserReport
        LabelTest.Visible = PartyReport
        ComboBoxParty.Visible = PartyReport
        LabelPatientReferredBy.Visible = (Text = "Patient Referred By (Details)" Or Text = "Patient Referred By")
        ComboBoxPatientReferredBy.Visible = LabelPatientReferredBy.Visible
        ' The party list is refilled only for party reports; for other reports it keeps its old
        ' contents while hidden.
        If Not PartyReport Then Exit Sub
        If DepartmentReport Then
            SqlText = "select Name as Party from Department order by Name"
        Else
            ' Service codes carry " (Test)" so they can be told apart from doctor codes in one
            ' list. union removes duplicates, and the whole result is sorted by Party.
            SqlText = "select ServiceCode + ' (Test)' as Party from ServiceSetup union select DOCTOR_CODE from DoctorSetup order by Party"
        End If
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Party") IsNot Nothing Then ds.Tables("Party").Clear()
        da.Fill(ds, "Party")
        PopulateCombo(ComboBoxParty, ds, "Party", "Party")
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' This skips the update when no row is current, as can happen while the grid is cleared or
        ' refilled.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.Index < 0 Then Exit Sub
        Me.Text = DataGridView1.Item("ReportName", DataGridView1.CurrentRow.Index).Value
        RedesignControls()
    End Sub

    Private Sub ButtonEmailSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmailSave.Click
        SingleQuoteReplace(Me)
        ' Answering No leaves the saved recipient list unchanged.
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ' Only the Patient Management Report row is touched.
        Dim cmd As New OleDb.OleDbCommand("Update [EmailCommunication] set MailTo=? Where EmailFor='Patient Management Report'", Conn)
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)
        ' The connection is opened only for this update and is closed on both the error path and
        ' the success path.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSendEmail.Click
        ' Without the mail module, only the message is shown and nothing is sent.
        If EMailModule = False Then
            MessageBox.Show("You have to purchase mail server and domain space from Example Software Ltd.", "Example Software Ltd.")
            Me.Cursor = Cursors.Default
        Else
            Send_PMS_Report_EMail()
        End If
    End Sub
End Class
