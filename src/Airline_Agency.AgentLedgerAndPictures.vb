Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Net.Mail

Partial Public Class Airline_Agency
    Inherits Form

    ''' <summary>The outstanding of every agency (Airline_spAgencyLedger, 'Outstanding').</summary>
    Private Sub ButtonAgencyOutstanding_Click(sender As Object, e As EventArgs) Handles ButtonAgencyOutstanding.Click
        ' The code box is passed as typed, untrimmed and possibly empty, unlike the ledger button,
        ' which requires a code and trims it.
        AgentOutstanding(TextBoxCode.Text)
    End Sub

    Private Sub ButtonAgentLedger_Click(sender As Object, e As EventArgs) Handles ButtonAgentLedger.Click
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Select an agency", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' Appending " 23:59:59" makes the range cover the whole last day. For example, a To date
        ' of 15 March gives 15 March 23:59:59.
        AgentLedger(Trim(TextBoxCode.Text), DateTimePickerFrom.Value.Date, CDate(DateTimePickerTo.Value.Date & " 23:59:59"))
    End Sub

    ''' <summary>The ledger of agency id between the dates, as Customer shows its airline ledger.</summary>
    Public Sub AgentLedger(ByVal id As String, ByVal DateFrom As Date, ByVal DateTo As Date)
        ' OleDb binds the three "?" markers by position to id, DateFrom and DateTo. The two quoted
        ' words are passed as fixed arguments.
        SqlText = "exec Airline_spAgencyLedger ?, ?, ?, 'Agency', 'Ledger'"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so the shared table is emptied first to drop any
            ' earlier report's rows.
            If ds.Tables("AgentLedger") IsNot Nothing Then ds.Tables("AgentLedger").Clear()
            da.Fill(ds, "AgentLedger")
            Dim rp = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            rp.Load(ResourcePath & "\Reports\CrystalReport_Airline_AgentLedger.rpt")
            ' Copy gives the report its own table. Clearing the shared table after Show therefore
            ' does not empty the open report.
            rp.SetDataSource(ds.Tables("AgentLedger").Copy())
            rp.SetParameterValue("DateFrom", DateFrom)
            rp.SetParameterValue("DateTo", DateTo)
            rp.SetParameterValue("Company", companyTitle)
            rp.SetParameterValue("UserName", UserName)
            Dim frmReport = New Report()
            frmReport.CrystalReportViewer1.ReportSource = rp
            frmReport.WindowState = FormWindowState.Maximized
            ' The report opens as a child of this form's MDI parent, not of this form.
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
            ds.Tables("AgentLedger").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after the catch as well, so the wait cursor is reset even when the report fails.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>Agencies whose bank guarantees expire, with the days remaining, as Customer lists its own.</summary>
    Private Sub ButtonCreditLimitExpire_Click(sender As Object, e As EventArgs) Handles ButtonCreditLimitExpire.Click
        ' Each pass builds one SELECT for one of the four bank guarantee slots and keeps only
        ' agencies whose amount in that slot is above zero. DaysRemain is negative for a guarantee
        ' that has already expired: an expiry 10 days ago gives -10.
        Dim Parts As New List(Of String)
        For i As Integer = 1 To 4
            Parts.Add("select 'Agency' as PType, AGENCY_CODE as Code, AGENCY_NAME as Name, Zone, TotalCreditLimit, Bank" & i & "GuranteeAmount as ExpiredAmount, 'Bank Guarantee " & i & ", ' + coalesce(Bank" & i & "Name,'') + ', ' + coalesce(Bank" & i & "Branch,'') as ExpireDetails, Bank" & i & "GuaranteeExpireDate as GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank" & i & "GuaranteeExpireDate) as DaysRemain from Airline_Agency Where Bank" & i & "GuranteeAmount>0")
        Next
        ' UNION drops exact duplicate rows, but rows from different slots always differ in
        ' ExpireDetails. The ORDER BY sorts the combined result, so the earliest expiry comes
        ' first.
        SqlText = String.Join(" UNION ", Parts) & " order by GuaranteeExpireDate"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("AgentLedger") IsNot Nothing Then ds.Tables("AgentLedger").Clear()
            da.Fill(ds, "AgentLedger")
            Dim rp = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            rp.Load(ResourcePath & "\Reports\CrystalReportCustomerBankGuaranteeExpire.rpt")
            rp.SetDataSource(ds.Tables("AgentLedger").Copy())
            ' Both date parameters are set to today, since this report has no range to choose.
            rp.SetParameterValue("DateFrom", Now.Date)
            rp.SetParameterValue("DateTo", Now.Date)
            rp.SetParameterValue("Company", companyTitle)
            rp.SetParameterValue("UserName", UserName)
            Dim frmReport = New Report()
            frmReport.CrystalReportViewer1.ReportSource = rp
            frmReport.WindowState = FormWindowState.Maximized
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
            ds.Tables("AgentLedger").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>Picks a picture file and stores it as the agency's logo.</summary>
    Private Sub ButtonAddUpdatePicture_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdatePicture.Click
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Select an agency", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim openFD As New OpenFileDialog
        With openFD
            .CheckFileExists = True
            .Filter = "Image Files (*)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            ' Cancelling leaves both the picture and the stored logo unchanged.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            Using fs As New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' The Bitmap copy lets the image outlive the FileStream closed at End Using. An
                ' Image built by FromStream needs its stream to stay open.
                PictureBoxMember.Image = New Bitmap(Image.FromStream(fs))
            End Using
        End With
        ' The picture box now holds the copy, and that copy is the image converted and stored.
        SaveAgencyImage(ConvertImagetoBytes(PictureBoxMember.Image))
    End Sub

    Private Sub ButtonDeleteImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteImage.Click
        ' An empty code returns silently here, while the add button shows a message.
        If Trim(TextBoxCode.Text) = "" Then Exit Sub
        If MessageBox.Show("Do you want to delete the picture?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        PictureBoxMember.Image = Nothing
        ' Nothing is stored as DBNull, and the logo query's "is not null" filter then returns no
        ' row for this agency.
        SaveAgencyImage(Nothing)
    End Sub

    Private Sub SaveAgencyImage(ByVal ImageData As Byte())
        SqlText = "UPDATE Airline_Agency SET AGENCY_IMAGE = ? WHERE AGENCY_CODE = ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The binary type is set explicitly because AddWithValue cannot infer a type from DBNull.
        ' CObj gives both If branches the type Object. The image must be added before the code to
        ' match the marker order.
        cmd.Parameters.Add("@p", OleDb.OleDbType.LongVarBinary).Value = If(ImageData Is Nothing, CObj(DBNull.Value), ImageData)
        cmd.Parameters.AddWithValue("@Code", Trim(TextBoxCode.Text))
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs after the catch too, so the connection opened above is always closed.
        Conn.Close()
    End Sub

    ''' <summary>Keeps the guarantee-expiry mail's recipients, subject and text.</summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        SqlText = "UPDATE EmailCommunication SET MailTo=?, MailSubject=?, MailBody=? Where EmailFor='Agency Bank Guarantee Expire'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)
        cmd.Parameters.AddWithValue("@MailSubject", TextBoxEMailSubject.Text)
        cmd.Parameters.AddWithValue("@MailBody", TextBoxEmailMessage.Text)
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Closing and leaving here keeps the success message from showing after a failure.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>Mails the subject and text to the addresses in the box and to every ticked agency.</summary>
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        Try
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Agency Bank Guarantee Expire'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' Without a settings row there are no credentials, so nothing is sent.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Setting As DataRow = ds.Tables("EmailCommunicationTable").Rows(0)
            Dim SmtpServer As SmtpClient
            ' For this one literal host name the client uses the SmtpClient defaults. Any other
            ' host uses SSL and the stored port, or 587 when the port is null.
            If Setting("SMTPHost").ToString.Trim = "mail.belnelor.com" Then
                SmtpServer = New SmtpClient(Setting("SMTPHost").ToString.Trim)
            Else
                SmtpServer = New SmtpClient With {.EnableSsl = True, .UseDefaultCredentials = False, .Host = Setting("SMTPHost").ToString.Trim, .Port = IIf(IsDBNull(Setting("SMTPPort")), 587, Setting("SMTPPort")), .DeliveryMethod = SmtpDeliveryMethod.Network}
            End If
            ' The credentials are applied to both kinds of client.
            SmtpServer.Credentials = New Net.NetworkCredential(Setting("NetworkCredentialUserName").ToString, Setting("NetworkCredentialPassword").ToString)
            Dim MailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom").ToString
            ' Splitting on commas keeps any spaces around each address, and those are trimmed at
            ' validation. An empty box yields one empty string, which fails validation and is
            ' skipped.
            Dim Recipients As New List(Of String)(TextBoxEmailTo.Text.Split(","c))
            For Each r As DataGridViewRow In DataGridView1.Rows
                If Not r.IsNewRow AndAlso r.Cells("SelectAgent").Value = True Then Recipients.Add(r.Cells("AgencyEmail").Value.ToString)
            Next
            Dim objRegex As New RegexUtilities
            ' Each address gets its own message. The list is not deduplicated, so an address
            ' entered twice is mailed twice. If one send throws, the remaining addresses are
            ' skipped and earlier messages have already gone.
            For Each Address As String In Recipients
                If objRegex.IsValidEmail(Address.Trim) Then
                    Using mail As New MailMessage(MailFrom, Address.Trim, TextBoxEMailSubject.Text, TextBoxEmailMessage.Text)
                        SmtpServer.Send(mail)
                    End Using
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>The clicked column becomes the search column, as on Customer.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' An index of -1 is a header click, which has no data column to search.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub

    ''' <summary>A click on the select box ticks or unticks the agency at once.</summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        ' Without CommitEdit the tick stays pending until the cell loses focus, and the send
        ' button could read the old value.
        If DataGridView1.Columns(e.ColumnIndex).Name = "SelectAgent" Then DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>Typing on the list goes into the search box.</summary>
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' Control keys such as backspace are ignored, so only printable characters reach the
        ' search box.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        TextBoxSearchValue.Text &= e.KeyChar
        TextBoxSearchValue.Focus()
        ' The caret moves to the end, so further keystrokes append. Changing the text has already
        ' run the filter through TextChanged.
        TextBoxSearchValue.SelectionStart = TextBoxSearchValue.Text.Length
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' OrElse keeps a header row index of -1 out of the cell lookup.
        If e.RowIndex < 0 OrElse IsDBNull(DataGridView1.Item("Code", e.RowIndex).Value) Then Exit Sub
        TextBoxCode.Text = DataGridView1.Item("Code", e.RowIndex).Value
    End Sub

    ''' <summary>The search column follows the selected cell.</summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' The current cell is Nothing when the grid is empty or after the search clears it.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        col = DataGridView1.CurrentCell.ColumnIndex
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(col).HeaderText
    End Sub

    ''' <summary>Shows only the agencies whose search column holds the typed text.</summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Upper-casing both sides makes the match case-insensitive, and the asterisks make it a
        ' contains test. For example, typing "ab" gives "*AB*", which matches "XABY". Characters
        ' such as ?, # and [ in the typed text act as Like wildcards.
        SearchValue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        ' The grid cannot hide the row that holds the current cell, so the current cell is cleared
        ' before rows are hidden.
        DataGridView1.CurrentCell = Nothing
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' Convert.ToString turns a null or DBNull cell into an empty string. With an empty box
            ' the pattern is "**", which shows every row.
            If Not r.IsNewRow Then r.Visible = Convert.ToString(r.Cells(col).Value).ToUpper Like SearchValue
        Next
    End Sub
End Class
