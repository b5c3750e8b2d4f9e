Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    Private Sub TimerEmailSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEmailSend.Tick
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
        ds.Tables.Clear()
    End Sub

    Private Sub FilterPatientManagement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        formHeight = Me.Height
    End Sub

    Private Sub DateTimePickerEmailSendingTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerEmailSendingTime.ValueChanged
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

    Private Function FilterExit() As Boolean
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
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Account As DataRow = ds.Tables("EmailCommunicationTable").Rows(0)
            Dim MailFrom As String = Account("MailFrom")
            Dim Smtp_Server As New System.Net.Mail.SmtpClient(Account("SMTPHost").ToString.Trim)
            Smtp_Server.Credentials = New System.Net.NetworkCredential(Account("NetworkCredentialUserName").ToString, Account("NetworkCredentialPassword").ToString)
            If Account("SMTPHost").ToString.Trim <> "mail.belnelor.com" Then
                Smtp_Server.EnableSsl = True
                Smtp_Server.Port = CInt(Account("SMTPPort"))
            End If
            Dim ReportPath As String = "D:\Contoso\ERPReports\OperationReports\"
            Dim objRegex As New RegexUtilities
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Item("EMail", i).Value = True Then
                    Text = DataGridView1.Item("ReportName", i).Value
                    If CheckBoxAutoSend.Checked Then
                        ReportOperation(Now.Date, CDate(Now.ToShortDateString & " " & Now.ToShortTimeString), "Mail")
                    Else
                        ReportOperation(CDate(DTPFrom.Value.ToShortDateString & " " & DateTimePickerTimeFrom.Value.ToLongTimeString), CDate(DTPTo.Value.ToShortDateString & " " & DateTimePickerTimeTo.Value.ToLongTimeString), "Mail")
                    End If
                    If Not System.IO.File.Exists(ReportPath & Text & ".pdf") Then Exit Sub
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
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
