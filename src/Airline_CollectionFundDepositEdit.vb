' Lists airline collection fund deposits for a chosen date range and lets the user void or unvoid
' a deposit, send or cancel a void request, email the request and print a report of voided
' deposits. The connection, data adapter, dataset, shared command, SqlText and user details are
' not declared here; every query goes through them, so each fill clears its named table first.
' Picking a grid row copies its ID, date, status and reason into the edit fields, and the void,
' cancel and email actions work only from those fields. The form's caption selects the mode:
' search only, preparing a request, or direct void and unvoid.
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class Airline_CollectionFundDepositEdit
    ''' <summary>
    ''' Index of the grid column the search box filters on. It starts at 0 to match the header text
    ''' set on load and changes when a cell is clicked.
    ''' </summary>
    Dim col As Integer = 0
    ''' <summary>
    ''' Set by passTextbox; 1 means a row-header click sends the deposit ID back to the caller's
    ''' text box and closes the form.
    ''' </summary>
    Dim Checker As Integer = 0
    Dim LastForm As String = ""
    ''' <summary>
    ''' Loads the email recipients, hides the void button in search mode and shows the email
    ''' settings box only to administrators, then fills both grids.
    ''' </summary>
    Private Sub Airline_CollectionFundDepositEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText

        ' Removes every table left in the dataset so earlier fills do not carry over into this
        ' form.
        ds.Tables.Clear()
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Fund Deposit Void'")
        If Me.Text = "Search CollectionFundDepost" Then
            ButtonVoid.Visible = False
        End If
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)
        FillRecords()
    End Sub
    ''' <summary>
    ''' Fills the deposit grid and the pending-request grid for the range from midnight of the From
    ''' day to 23:59:59 of the To day, both ends inclusive. Any failure is shown in a message box.
    ''' </summary>
    Private Sub FillRecords()
        Try
            ' The correlated subquery adds the member name for each depositor's login, or null
            ' when no member matches.
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from Airline_CollectionFundDeposit Where DepositDate>='" & CDate(CStr(DTPFrom.Value.Date) & " 00:00:00") & "' and DepositDate<='" & CDate(CStr(DTPTo.Value.Date) & " 23:59:59") & "'"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table, so the old result is cleared first or rows from
            ' earlier searches would stay.
            If Not ds.Tables("PaymentCollection") Is Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            ' Grid rows are rebuilt one per data row; i and j always hold the same value.
            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim i As Integer = 0
                For j = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvDepositID", i).Value = .Rows(j).Item("DepositID")
                    DataGridView1.Item("dgvDepositType", i).Value = .Rows(j).Item("DepositType")
                    DataGridView1.Item("dgvBranch", i).Value = .Rows(j).Item("Branch")
                    DataGridView1.Item("dgvLocation", i).Value = .Rows(j).Item("Location")
                    DataGridView1.Item("dgvCurrency", i).Value = .Rows(j).Item("Currency")
                    DataGridView1.Item("dgvPaymentMethod", i).Value = .Rows(j).Item("PaymentMethod")
                    ' Shown as "name - login", so the login still appears when the name is
                    ' missing.
                    DataGridView1.Item("dgvDepositBy", i).Value = .Rows(j).Item("DepositByName") & " - " & .Rows(j).Item("DepositBy")
                    DataGridView1.Item("dgvDepositByDesignation", i).Value = .Rows(j).Item("DepositByDesignation")
                    DataGridView1.Item("dgvDepositByDepartment", i).Value = .Rows(j).Item("DepositByDepartment")
                    DataGridView1.Item("dgvDepositBankName", i).Value = .Rows(j).Item("DepositBankName")
                    DataGridView1.Item("dgvDepositBankAccount", i).Value = .Rows(j).Item("DepositBankAccount")
                    DataGridView1.Item("dgvDepositRefNo", i).Value = .Rows(j).Item("DepositRefNo")
                    DataGridView1.Item("dgvDepositDate", i).Value = .Rows(j).Item("DepositDate")

                    DataGridView1.Item("dgvEntryBy", i).Value = .Rows(j).Item("EntryBy")
                    DataGridView1.Item("dgvEntryOn", i).Value = .Rows(j).Item("EntryOn")
                    DataGridView1.Item("dgvDepositAmount", i).Value = .Rows(j).Item("DepositAmount")
                    DataGridView1.Item("dgvDepositStatus", i).Value = .Rows(j).Item("DepositStatus")
                    DataGridView1.Item("dgvRemarks", i).Value = .Rows(j).Item("Remarks")
                    ' Active deposits (status true) are white and voided ones are red, which makes
                    ' voids stand out in the list.
                    If .Rows(j).Item("DepositStatus") Then
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    End If
                    i = i + 1
                Next
            End With
            ' Pending requests are rows for this module and form, entered in the range, that still
            ' have no VoidOn. Voiding and cancelling both set VoidOn, so both take a request off
            ' this list.
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='CollectionFundDeposit' and EntryOn>='" & CDate(CStr(DTPFrom.Value.Date) & " 00:00:00") & "' and EntryOn<='" & CDate(CStr(DTPTo.Value.Date) & " 23:59:59") & "' and VoidOn is Null"


            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("VoidRequest") Is Nothing Then ds.Tables("VoidRequest").Clear()
            da.Fill(ds, "VoidRequest")

            DataGridViewPendingRequest.Rows.Clear()
            With ds.Tables("VoidRequest")
                Dim i As Integer = 0
                For j = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()
                    DataGridViewPendingRequest.Item("ID", i).Value = .Rows(j).Item("ID")
                    DataGridViewPendingRequest.Item("RequestFor", i).Value = .Rows(j).Item("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", i).Value = .Rows(j).Item("EntryBy")
                    i = i + 1
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True and focuses the empty field when no record is loaded. The ID is checked before
    ''' the date, and only the first failure is reported.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelID.Focus()
            Exit Function
        End If
        If Trim(TextBoxParelDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParelDate.Focus()
            Exit Function
        End If
        Return False
    End Function
    ''' <summary>
    ''' Hides each row whose selected column does not contain the typed text. For example, typing
    ''' "ab" gives the pattern "*AB*", which matches "XABY"; upper-casing both sides makes the match
    ''' ignore case.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then Exit Sub
        Dim SearchValue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Visible = IIf(DataGridView1.Item(col, i).Value.ToString.ToUpper Like SearchValue, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern leaves the rows as they were until the text is valid again.
        End Try

    End Sub
    ''' <summary>
    ''' Runs one of three writes chosen by the button text: void, unvoid, or insert a new void
    ''' request. It then refreshes the grids and, for a new request, emails it.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As System.Object, e As System.EventArgs) Handles ButtonVoid.Click
        Dim SQLstring As String = ""
        Dim RecordCount As Integer
        ' This local command hides the shared cmd. Its text is replaced by SQLstring before it
        ' runs.
        Dim cmd As New OleDb.OleDbCommand(SqlText, Conn)
        If NotValidData() Then
            Exit Sub
        End If

        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If ButtonVoid.Text = "Void" Then
            ' Two statements run in one call. OleDb binds "?" by position, so the parameters must
            ' be added in this exact order: reason, user, deposit ID, void user, request ID. A
            ' request row's ID equals the deposit ID.
            SQLstring = "UPDATE [Airline_CollectionFundDeposit] SET [DepositStatus] = 0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  DepositID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='Airline' and [RequestForm]='CollectionFundDeposit' and ID = ?;"
            cmd.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd.Parameters.AddWithValue("@DepositID", TextBoxParcelID.Text)
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If
        If ButtonVoid.Text = "Unvoid" Then
            ' Unvoid reactivates the deposit and clears VoidOn, VoidBy, status and remarks on its
            ' request, so that request shows as pending again on the next refresh.
            SQLstring = "UPDATE [Airline_CollectionFundDeposit] SET DepositStatus = 1, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  DepositID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='CollectionFundDeposit' and ID = ?;"
            cmd.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd.Parameters.AddWithValue("@DepositID", TextBoxParcelID.Text)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If
        If ButtonVoid.Text = "Send VOID Request" Then
            ' A null status reads as 'W'. The lookup matches both the ID and the date text shown
            ' in the edit field.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='CollectionFundDeposit' and ID= ? and [Date]=?"
            ' Named through the module because the local cmd hides the shared one; this lookup
            ' must not add its parameters to the command that will do the insert.
            RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(SqlText, Conn)
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
            da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("VoidRequestStatus") Is Nothing Then ds.Tables("VoidRequestStatus").Clear()
            da.Fill(ds, "VoidRequestStatus")
            ' With no earlier request for this ID and date, a new one is inserted. Otherwise the
            ' existing status is reported and nothing is written.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                SQLstring = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','CollectionFundDeposit',?,?,?,?)"
                cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
                cmd.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
                cmd.Parameters.AddWithValue("@RequestFor", TextBoxParcelStatusUpdateFor.Text)
                cmd.Parameters.AddWithValue("@EntryBy", UserName)
            Else
                ' An empty status shows "already approved", 'C' shows the cancel remarks and 'W'
                ' shows pending. Any other value exits with no message.
                Dim xRes As String = ds.Tables("VoidRequestStatus").Rows(0).Item("RequestStatus")
                If xRes = "" Then
                    MessageBox.Show("Request already approved")
                End If
                If xRes = "C" Then
                    MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0).Item("Remarks"))
                End If
                If xRes = "W" Then
                    MessageBox.Show("Request pending")
                End If
                Exit Sub
            End If
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SQLstring

        ' The connection is opened outside the Try, and the error branch closes it before leaving
        ' so it is not left open.
        Conn.Open()
        Try
            RecordCount = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message) : Conn.Close() : Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' Only a request that was just inserted is emailed, and only after the insert succeeded.
        If ButtonVoid.Text = "Send VOID Request" Then
            SendEmail_MailParcel()
        End If
        ' The reason is cleared so the next action does not reuse it; the reload then shows the
        ' new status colors and pending list.
        TextBoxParcelStatusUpdateFor.Text = ""
        FillRecords()
    End Sub

    Private Sub ButtonShow_Click(sender As System.Object, e As System.EventArgs) Handles ButtonShow.Click
        FillRecords()

    End Sub
    Private localTextBox As TextBox
    ''' <summary>
    ''' Called by another form before showing this one, so a chosen deposit ID can be written into
    ''' that form's text box.
    ''' </summary>
    Sub passTextbox(ByRef ptxtBox As TextBox, ByVal pchecker As Integer, ByVal pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub

    Private Sub ButtonSendEmail_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub
    ''' <summary>
    ''' Reads the SMTP settings row for deposit void mail and sends one message to each valid
    ''' address in the recipient box. The body is the stored text followed by the loaded deposit's
    ''' ID, date, reason and the requesting user. Any error shows the full exception text.
    ''' </summary>
    Private Sub SendEmail_MailParcel()
        Try
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Fund Deposit Void'"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("EmailCommunicationTable") Is Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")

            ' With no settings row there is nothing to send with, so the user is told and the
            ' method stops.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            Dim SmtpMail As System.Net.Mail.SmtpClient

            Dim strNetworkCredentialUserName As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("NetworkCredentialUserName")
            Dim strNetworkCredentialPassword As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("NetworkCredentialPassword")
            Dim strSMTPHost As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPHost").ToString.Trim
            ' A null SMTPPort falls back to 587. The port is applied only in the non-default
            ' branch below.
            Dim strSMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPPort"))
            Dim strMailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailFrom")
            Dim strMailSubject As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailSubject")
            Dim strMailBody As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailBody")

            ' For this one host the client gets only the host and credentials, keeping its default
            ' port and SSL setting. Every other host uses SSL on the configured port.
            If strSMTPHost = "mail.belnelor.com" Then
                SmtpMail = New System.Net.Mail.SmtpClient(strSMTPHost)
                SmtpMail.Credentials = New System.Net.NetworkCredential(strNetworkCredentialUserName, strNetworkCredentialPassword)
            Else
                SmtpMail = New System.Net.Mail.SmtpClient
                SmtpMail.EnableSsl = True
                SmtpMail.UseDefaultCredentials = False
                SmtpMail.Credentials = New System.Net.NetworkCredential(strNetworkCredentialUserName, strNetworkCredentialPassword)
                SmtpMail.Host = strSMTPHost
                SmtpMail.Port = strSMTPPort
                SmtpMail.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network

            End If


            strMailBody = strMailBody & vbCrLf & "ID:" & TextBoxParcelID.Text & vbCrLf & "Date: " & TextBoxParelDate.Text & vbCrLf & "For: " & TextBoxParcelStatusUpdateFor.Text & vbCrLf & "Request By: " & UserFullName & " (" & UserName & ")" & vbCrLf & "Designation: " & UserDesignation
            Dim cuns As Integer = 0
            Dim rexp As New RegexUtilities
            Try
                ' Recipients are comma-separated and trimmed. An address that fails IsValidEmail
                ' is skipped, and one message is sent per address.
                For Each ToEmail In TextBoxEmailTo.Text.ToString.Split(",")
                    If rexp.IsValidEmail((ToEmail.Trim)) Then
                        Using Mailmessage As New System.Net.Mail.MailMessage(strMailFrom, ToEmail.Trim, strMailSubject, strMailBody)
                            SmtpMail.Send(Mailmessage)
                        End Using
                    End If
                Next
            Finally
                ' The client is disposed even when a send fails, and the outer Catch then reports
                ' the error.
                SmtpMail.Dispose()
            End Try


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the recipient box text as the MailTo for deposit void mail. The text is stored as
    ''' typed; addresses are checked only when mail is sent.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEmailSave.Click
        Dim sqlstring As String
        Dim RecordCount As Integer
        Dim cmd As New OleDb.OleDbCommand(SqlText, Conn)
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        sqlstring = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Fund Deposit Void'"
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)

        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlstring
        Conn.Open()
        Try
            RecordCount = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message) : Conn.Close() : Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' When the pending-request grid is hidden, the deposit grid moves to the left edge and widens
    ''' by that grid's width to use the free space.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        If DataGridViewPendingRequest.Visible = False Then
            DataGridView1.Location = New Point(5, DataGridView1.Location.Y)
            DataGridView1.Width = DataGridView1.Width + DataGridViewPendingRequest.Width
        End If

    End Sub

    ''' <summary>
    ''' Reports deposits with status 0 whose status changed within the chosen range, passing the
    ''' range, user and company as report parameters.
    ''' </summary>
    Private Sub ButtonVOIDReport_Click(sender As Object, e As System.EventArgs) Handles ButtonVOIDReport.Click
        SqlText = "select * from Airline_CollectionFundDeposit Where DepositStatus=0 and StatusUpdateOn>='" & CDate(CStr(DTPFrom.Value.Date) & " 00:00:00") & "' AND [StatusUpdateOn] <= '" & CDate(CStr(DTPTo.Value.Date) & " 23:59:59") & "'"

        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' The report table is cleared before the fill, so only this query's rows reach the
            ' report.
            If Not ds.Tables("Report") Is Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
        Catch ex As OleDb.OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim RptX As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from the Reports folder under ResourcePath.
            RptX.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionFundDeposit.rpt")
            RptX.SetDataSource(ds.Tables("Report"))
            RptX.SetParameterValue("UserName", UserName)
            RptX.SetParameterValue("DateFrom", CDate(CStr(DTPFrom.Value.Date) & " 00:00:00"))
            RptX.SetParameterValue("DateTo", CDate(CStr(DTPTo.Value.Date) & " 23:59:59"))
            RptX.SetParameterValue("Company", companyTitle)
            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = RptX
            frm.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            frm.MdiParent = MdiParent
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Clicking a pending request loads its deposit by the request's ID.
    ''' </summary>
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub
    ''' <summary>
    ''' Replaces the deposit grid with the single deposit rn, including who changed its status, when
    ''' and why, and then loads it into the edit fields. Branch and location are not filled and rows
    ''' are not recolored here.
    ''' </summary>
    Private Sub FillRequestRecords(rn As String)
        Try
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from Airline_CollectionFundDeposit Where [DepositID]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DepositID", rn)
            da.SelectCommand = cmd
            If Not ds.Tables("PaymentCollection") Is Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim i As Integer = 0
                For j = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvDepositID", i).Value = .Rows(j).Item("DepositID")
                    DataGridView1.Item("dgvDepositType", i).Value = .Rows(j).Item("DepositType")
                    DataGridView1.Item("dgvCurrency", i).Value = .Rows(j).Item("Currency")
                    DataGridView1.Item("dgvPaymentMethod", i).Value = .Rows(j).Item("PaymentMethod")
                    DataGridView1.Item("dgvDepositBy", i).Value = .Rows(j).Item("DepositByName") & " - " & .Rows(j).Item("DepositBy")
                    DataGridView1.Item("dgvDepositByDesignation", i).Value = .Rows(j).Item("DepositByDesignation")
                    DataGridView1.Item("dgvDepositByDepartment", i).Value = .Rows(j).Item("DepositByDepartment")
                    DataGridView1.Item("dgvDepositBankName", i).Value = .Rows(j).Item("DepositBankName")
                    DataGridView1.Item("dgvDepositBankAccount", i).Value = .Rows(j).Item("DepositBankAccount")
                    DataGridView1.Item("dgvDepositRefNo", i).Value = .Rows(j).Item("DepositRefNo")
                    DataGridView1.Item("dgvDepositDate", i).Value = .Rows(j).Item("DepositDate")

                    DataGridView1.Item("dgvEntryBy", i).Value = .Rows(j).Item("EntryBy")
                    DataGridView1.Item("dgvEntryOn", i).Value = .Rows(j).Item("EntryOn")
                    DataGridView1.Item("dgvDepositAmount", i).Value = .Rows(j).Item("DepositAmount")
                    DataGridView1.Item("dgvDepositStatus", i).Value = .Rows(j).Item("DepositStatus")
                    DataGridView1.Item("dgvRemarks", i).Value = .Rows(j).Item("Remarks")
                    DataGridView1.Item("StatusUpdateBy", i).Value = .Rows(j).Item("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", i).Value = .Rows(j).Item("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", i).Value = .Rows(j).Item("StatusUpdateOn")

                    i = i + 1
                Next
            End With
            ' With no matching deposit, the edit fields and button keep their previous state.
            If DataGridView1.Rows.Count < 1 Then
                Exit Sub
            End If

            Dim n As Integer
            Dim Dbit As Boolean
            n = DataGridView1.CurrentRow.Index
            Dbit = True

            With DataGridView1
                TextBoxParcelID.Text = .Item("dgvDepositID", n).Value
                TextBoxParelDate.Text = .Item("dgvDepositDate", n).FormattedValue
                Dbit = .Item("dgvDepositStatus", n).Value
                TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", n).Value), "", .Item("StatusUpdateFor", n).Value)
                ' In request mode the button stays labelled for sending and is enabled only for
                ' active deposits. Otherwise its label switches between Void and Unvoid to match
                ' the status.
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(Dbit = True, True, False)
                Else
                    ButtonVoid.Text = IIf(Dbit = True, "Void", "Unvoid")
                End If
            End With


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the loaded request: it sets status 'C', stores the reason as remarks and sets
    ''' VoidOn, so the request leaves the pending list while the deposit stays active. A later
    ''' request for the same ID and date then finds this row and shows its remarks instead of
    ''' inserting a new one.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Dim SQLstring As String = ""
        Dim RecordCount As Integer
        Dim cmd As New OleDb.OleDbCommand(SqlText, Conn)
        If NotValidData() Then
            Exit Sub
        End If
        If MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The update is built only when the button reads "Void". With any other label the SQL text
        ' stays empty.
        If ButtonVoid.Text = "Void" Then
            SQLstring = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]='CollectionFundDeposit' and ID = ?;"
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@Remarks", TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SQLstring
        Conn.Open()
        Try
            RecordCount = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message) : Conn.Close() : Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxParcelStatusUpdateFor.Text = ""
        FillRecords()
    End Sub
    ''' <summary>
    ''' Makes the clicked column the search column. The void button is updated only when the clicked
    ''' row is the deposit already loaded, so clicking other rows does not change the action.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
            ' Convert.ToString turns a null ID into an empty string, so the comparison is safe on
            ' empty rows.
            If Convert.ToString(DataGridView1.Item("dgvDepositID", e.RowIndex).Value) <> TextBoxParcelID.Text Then Exit Sub
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("dgvDepositStatus", e.RowIndex).Value, True, False)
            Else
                ButtonVoid.Text = IIf(DataGridView1.Item("dgvDepositStatus", e.RowIndex).Value, "Void", "Unvoid")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the current row into the edit fields the same way a single click does.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If

        Dim n As Integer
        Dim Dbit As Boolean
        n = DataGridView1.CurrentRow.Index
        Dbit = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("dgvDepositID", n).Value
            TextBoxParelDate.Text = .Item("dgvDepositDate", n).FormattedValue
            Dbit = .Item("dgvDepositStatus", n).Value
            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", n).Value), "", .Item("StatusUpdateFor", n).Value)
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(Dbit = True, True, False)
            Else
                ButtonVoid.Text = IIf(Dbit = True, "Void", "Unvoid")
            End If
        End With

        ' In picker mode the deposit ID goes back to the calling form's text box; this happens
        ' only when that form is the deposit form and the ID is not null. The form then closes,
        ' even when no ID was passed back.
        If Checker = 1 Then
            If LastForm = "Airline_CollectionFundDeposit" Then
                If IsDBNull(DataGridView1.Item("dgvDepositID", n).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("dgvDepositID", n).Value
            End If

            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Does the same as a double-click, so one click is enough to pick a deposit in picker mode.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If

        Dim n As Integer
        Dim Dbit As Boolean
        n = DataGridView1.CurrentRow.Index
        Dbit = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("dgvDepositID", n).Value
            TextBoxParelDate.Text = .Item("dgvDepositDate", n).FormattedValue
            Dbit = .Item("dgvDepositStatus", n).Value
            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", n).Value), "", .Item("StatusUpdateFor", n).Value)
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(Dbit = True, True, False)
            Else
                ButtonVoid.Text = IIf(Dbit = True, "Void", "Unvoid")
            End If
        End With

        If Checker = 1 Then
            If LastForm = "Airline_CollectionFundDeposit" Then
                If IsDBNull(DataGridView1.Item("dgvDepositID", n).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("dgvDepositID", n).Value
            End If

            Me.Close()
        End If
    End Sub

End Class
