' Lists cutting distribution records entered within a date range, together with the void requests
' still open for them, and lets a user void, unvoid, request a void of, or cancel a request for
' the record in the ID box. Every query shares the module-level SqlText, cmd, da, ds and Conn, and
' each one refills its own named table in ds after clearing it. Picking a row fills the ID, date
' and reason boxes and sets ButtonVoid's text or enabled state. ButtonVoid_Click and
' ButtonCancel_Click later read that text to choose their SQL. Sending a void request inserts a
' request row, refreshes both grids and then mails the configured recipients.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class scm_CuttingDistributionEdit
    ''' <summary>
    ''' Index of the DataGridView1 column that the search box filters on. It starts at 0, which
    ''' matches the caption set on load, and a cell click changes it.
    ''' </summary>
    Dim col As Integer = 0
    Private Sub scm_Cutting_Entry_Employee_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText

        ' Drops every table from the shared DataSet, so the fills that follow create their tables
        ' afresh instead of adding to rows left by an earlier use of the form.
        ds.Tables.Clear()
        Dim EMailTo As String
        ' Recipients come from the same EmailCommunication row that SendEmail_MailParcel reads and
        ' that ButtonEmailSave_Click overwrites.
        EMailTo = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='scm Cutting Entry Employee Void'")
        TextBoxEmailTo.Text = EMailTo
        ' The form's caption acts as its mode, and the handlers below also compare it with
        ' "Prepare VOID Request".
        If Me.Text = "Search CollectionEntry" Then
            ButtonVoid.Visible = False
        End If
        ' Only an Administrator sees the group with the recipient list and the send and save
        ' buttons for it.
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)
        FillRecords()
    End Sub

    Private Sub FillRecords()
        Try
            ' The range runs from midnight of DTPFrom's day to 23:59:59 of DTPTo's day, both ends
            ' included. With both pickers on the same day, that whole day is listed. The subquery
            ' gives the first matching member's name, or NULL when no member has that login.
            SqlText = "select CuttingDistributionID, EmployeeID ,(select top 1 MemberName from Members Where LoginName=EmployeeID) as EmployeeName, ScheduleNo, Remarks, EntryOn, EntryBy, DistributionBy, Designation, Department, DistributionStatus,DistributionStatusUpdateFor, DistributionStatusUpdateBy, DistributionStatusUpdateOn from scm_CuttingDistribution Where EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' FillRequestRecords also fills "PaymentCollection". Clearing the table first stops
            ' rows from the previous fill from staying alongside the new ones.
            If Not ds.Tables("PaymentCollection") Is Nothing Then
                ds.Tables("PaymentCollection").Clear()
            End If
            da.Fill(ds, "PaymentCollection")

            ' The grid is unbound, so each row is copied cell by cell. The grid column names must
            ' match the query's column aliases.
            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                Dim DG1j As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()

                    DataGridView1.Item("CuttingDistributionID", DG1j).Value = .Rows(i).Item("CuttingDistributionID")
                    DataGridView1.Item("EmployeeID", DG1j).Value = .Rows(i).Item("EmployeeID")
                    DataGridView1.Item("EmployeeName", DG1j).Value = .Rows(i).Item("EmployeeName")
                    DataGridView1.Item("ScheduleNo", DG1j).Value = .Rows(i).Item("ScheduleNo")
                    DataGridView1.Item("Remarks", DG1j).Value = .Rows(i).Item("Remarks")
                    DataGridView1.Item("EntryOn", DG1j).Value = .Rows(i).Item("EntryOn")
                    DataGridView1.Item("EntryBy", DG1j).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("DistributionBy", DG1j).Value = .Rows(i).Item("DistributionBy")
                    DataGridView1.Item("Designation", DG1j).Value = .Rows(i).Item("Designation")
                    DataGridView1.Item("Department", DG1j).Value = .Rows(i).Item("Department")
                    DataGridView1.Item("DistributionStatus", DG1j).Value = .Rows(i).Item("DistributionStatus")
                    DataGridView1.Item("DistributionStatusUpdateBy", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateBy")
                    DataGridView1.Item("DistributionStatusUpdateFor", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateFor")
                    DataGridView1.Item("DistributionStatusUpdateOn", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateOn")
                    ' Active records (status true) are shown white and voided ones red, so voids
                    ' stand out in the list.
                    If .Rows(i).Item("DistributionStatus") Then
                        DataGridView1.Rows(DG1j).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(DG1j).DefaultCellStyle.BackColor = Color.Red
                    End If

                    DG1j = DG1j + 1
                Next
            End With


            ' Open requests are those for this module and form that were created in the same date
            ' range and have no VoidOn yet. Voiding and cancelling both set VoidOn, which removes
            ' a request from this list, and unvoiding clears it again.
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='scm' and RequestForm='CuttingDistribution' and EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "' and VoidOn is Null"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If Not ds.Tables("VoidRequest") Is Nothing Then
                ds.Tables("VoidRequest").Clear()
            End If
            da.Fill(ds, "VoidRequest")

            DataGridViewPendingRequest.Rows.Clear()

            With ds.Tables("VoidRequest")
                Dim DG1j As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()

                    ' The request's ID column holds a CuttingDistributionID.
                    ' DataGridViewPendingRequest_CellContentClick passes it to FillRequestRecords.
                    DataGridViewPendingRequest.Item("ID", DG1j).Value = .Rows(i).Item("ID")
                    DataGridViewPendingRequest.Item("RequestFor", DG1j).Value = .Rows(i).Item("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", DG1j).Value = .Rows(i).Item("EntryBy")
                    DG1j = DG1j + 1
                Next
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True and focuses the first empty box, so the caller stops. The ID box is checked
    ''' before the date box, so the user sees only one message at a time.
    ''' </summary>
    Private Function NotValidData() As Boolean
        NotValidData = False

        If Trim(TextBoxID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxID.Focus()
            Exit Function
        End If

        If Trim(TextBoxDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxDate.Focus()
            Exit Function
        End If


    End Function

    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Filtering is skipped while the caption names the Barcode Qty column.
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then
            Exit Sub
        End If
        Dim strs As String
        ' Wrapping the text in "*" turns the Like test into a substring match, and upper-casing
        ' both sides makes it case-insensitive. Typing "ab" gives "*AB*", which matches "XABY". An
        ' empty box gives "**", which shows every row. "?", "#" and "[...]" keep their Like
        ' meanings.
        strs = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Dim i As Integer
        Try
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Visible = IIf(DataGridView1.Item(col, i).Value.ToString.ToUpper Like strs, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub ButtonVoid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVoid.Click
        Dim Query As String = ""
        Dim n As Integer
        ' The command starts with whatever SqlText holds. Only its parameters are built below, and
        ' its CommandText is replaced just before it runs.
        Dim ExecCmd As New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)

        If NotValidData() Then Exit Sub

        If (MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        ' Exactly one of the three blocks below applies, chosen by ButtonVoid's text.
        ' FillRequestRecords and the row clicks set that text from the selected record's status.
        If Me.ButtonVoid.Text = "Void" Then
            ' The request row is matched on ID = TextBoxID, so AlnoLia_VOID_Requests.ID holds a
            ' CuttingDistributionID. The insert below stores it that way.
            Query = "UPDATE [scm_CuttingDistribution] SET [DistributionStatus] = 0, DistributionStatusUpdateFor=?, DistributionStatusUpdateBy=?, DistributionStatusUpdateOn=getdate() WHERE  CuttingDistributionID = ?; " &
                    "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='scm' and [RequestForm]='CuttingDistribution' and ID = ?;"
            ' OleDb binds parameters by position, so the order of these calls must follow the "?"
            ' order across both statements. The names are ignored.
            ExecCmd.Parameters.AddWithValue("@UpdateFor", TextBoxStatusUpdateFor.Text)
            ExecCmd.Parameters.AddWithValue("@UpdateBy", UserName)
            ExecCmd.Parameters.AddWithValue("@CuttingDistributionID", TextBoxID.Text)
            ExecCmd.Parameters.AddWithValue("@VoidBy", UserName)
            ExecCmd.Parameters.AddWithValue("@ID", TextBoxID.Text)
        End If

        If Me.ButtonVoid.Text = "Unvoid" Then
            ' Unvoiding reactivates the record and resets its request row, including RequestStatus
            ' and Remarks. With VoidOn back to NULL, the request shows as open again if it falls
            ' in the listed range.
            Query = "UPDATE [scm_CuttingDistribution] SET DistributionStatus = 1, DistributionStatusUpdateFor=?, DistributionStatusUpdateBy=?, DistributionStatusUpdateOn=getdate() WHERE  CuttingDistributionID = ?; " &
                    "UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='scm' and [RequestForm]='CuttingDistribution' and ID = ?;"
            ExecCmd.Parameters.AddWithValue("@UpdateFor", TextBoxStatusUpdateFor.Text)
            ExecCmd.Parameters.AddWithValue("@UpdateBy", UserName)
            ExecCmd.Parameters.AddWithValue("@CuttingDistributionID", TextBoxID.Text)
            ExecCmd.Parameters.AddWithValue("@ID", TextBoxID.Text)
        End If

        If Me.ButtonVoid.Text = "Send VOID Request" Then
            ' A NULL RequestStatus comes back as 'W', so a new, untouched request reads as
            ' waiting. The request is matched on both the record ID and the date text taken from
            ' the grid.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='scm' and RequestForm='CuttingDistribution' and ID= ? and [Date]= ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ID", TextBoxID.Text)
            cmd.Parameters.AddWithValue("@Date", TextBoxDate.Text)
            da.SelectCommand = cmd
            ' Turning off constraint checks lets Fill load this table without the DataSet
            ' rejecting rows over key or null rules.
            ds.EnforceConstraints = False
            If Not ds.Tables("VoidRequestStatus") Is Nothing Then
                ds.Tables("VoidRequestStatus").Clear()
            End If
            da.Fill(ds, "VoidRequestStatus")
            ' A request row is inserted only when none exists for this ID and date. Otherwise the
            ' user is told its state and nothing is written or mailed.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                Query = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('scm','CuttingDistribution',?,?,?,?)"
                ExecCmd.Parameters.AddWithValue("@ID", TextBoxID.Text)
                ExecCmd.Parameters.AddWithValue("@Date", TextBoxDate.Text)
                ExecCmd.Parameters.AddWithValue("@RequestFor", TextBoxStatusUpdateFor.Text)
                ExecCmd.Parameters.AddWithValue("@EntryBy", UserName)
            Else
                Dim RequestStatus As String
                With ds.Tables("VoidRequestStatus")
                    RequestStatus = .Rows(0).Item("RequestStatus")
                End With

                ' An empty status is reported as approved. 'C' is the status ButtonCancel_Click
                ' sets, and its remarks are shown here. Any other value shows no message but still
                ' exits.
                If RequestStatus = "" Then
                    MessageBox.Show("Request already approved")
                End If

                If RequestStatus = "C" Then
                    MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0).Item("Remarks"))
                End If

                If RequestStatus = "W" Then
                    MessageBox.Show("Request pending")
                End If

                Exit Sub
            End If

        End If

        ExecCmd.CommandType = CommandType.Text
        ExecCmd.CommandText = Query
        ' The connection is opened only around ExecuteNonQuery and is closed on both the failure
        ' and the success path.
        Conn.Open()

        Try
            n = ExecCmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' The grids are refreshed before mailing. The reason box is cleared only after the mail,
        ' because SendEmail_MailParcel copies it into the message body.
        FillRecords()

        ' Only a newly inserted request sends mail. The path for an existing request has already
        ' exited above.
        If Me.ButtonVoid.Text = "Send VOID Request" Then
            SendEmail_MailParcel()
        End If
        TextBoxStatusUpdateFor.Text = ""
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub


    ''' <summary>
    ''' The three fields below are set by passTextbox. When Checker is 1, a row-header double-click
    ''' turns this form into a picker that returns an ID to the calling form's text box.
    ''' </summary>
    Dim localTextBox As TextBox
    Dim Checker As Integer = 0
    Dim LastForm As String = ""
    ''' <summary>
    ''' The box is held by reference, so writing to localTextBox.Text later updates the caller's
    ''' control directly.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, ByVal pchecker As Integer, ByVal pLastForm As String)
        localTextBox = ptxtBox ' Fill the local variable with the 
        Checker = pchecker    ' values from the calling form.
        LastForm = pLastForm
    End Sub

    Private Sub ButtonSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub

    Private Sub SendEmail_MailParcel()
        Try
            ' The SMTP settings, sender, subject and body text all come from the single row keyed
            ' by this EmailFor value.
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='scm Cutting Entry Employee Void'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If Not ds.Tables("EmailCommunicationTable") Is Nothing Then
                ds.Tables("EmailCommunicationTable").Clear()
            End If
            da.Fill(ds, "EmailCommunicationTable")
            ' Without a settings row nothing is sent, and the user is asked to contact support for
            ' the credential setup.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            Dim MailSMTPClient As System.Net.Mail.SmtpClient
            ' A NULL in any of these columns makes the String conversion throw, and the catch at
            ' the end shows the exception.
            Dim NetworkCredentialUserName As String = CType(ds.Tables("EmailCommunicationTable").Rows(0).Item("NetworkCredentialUserName"), String)
            Dim NetworkCredentialPassword As String = CType(ds.Tables("EmailCommunicationTable").Rows(0).Item("NetworkCredentialPassword"), String)
            Dim SMTPHost As String = ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPHost").ToString.Trim
            ' When SMTPPort is NULL, the port defaults to 587.
            Dim SMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0).Item("SMTPPort"))
            Dim MailFrom As String = CType(ds.Tables("EmailCommunicationTable").Rows(0).Item("MailFrom"), String)
            Dim MailSubject As String = CType(ds.Tables("EmailCommunicationTable").Rows(0).Item("MailSubject"), String)
            Dim MailBody As String = CType(ds.Tables("EmailCommunicationTable").Rows(0).Item("MailBody"), String)

            ' One particular host gets a client on its default port with only credentials set.
            ' Every other host gets SSL, explicit credentials, the stored port and network
            ' delivery.
            If SMTPHost = "mail.belnelor.com" Then
                MailSMTPClient = New System.Net.Mail.SmtpClient(SMTPHost)
                MailSMTPClient.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
            Else
                MailSMTPClient = New System.Net.Mail.SmtpClient()
                MailSMTPClient.EnableSsl = True
                MailSMTPClient.UseDefaultCredentials = False
                MailSMTPClient.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
                MailSMTPClient.Host = SMTPHost
                MailSMTPClient.Port = SMTPPort
                MailSMTPClient.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
            End If
            ' The request details are appended one per line after the stored body. For example, ID
            ' 15 with reason "wrong size" adds lines such as "ID:15" and "For: wrong size",
            ' followed by the requester's name, login and designation.
            MailBody = MailBody & vbCrLf & "ID:" & TextBoxID.Text & vbCrLf & "Date: " & TextBoxDate.Text & vbCrLf & "For: " & TextBoxStatusUpdateFor.Text & vbCrLf & "Request By: " & UserFullName & " (" & UserName & ")" & vbCrLf & "Designation: " & UserDesignation
            Dim EmailValidator As New RegexUtilities
            Dim MailToArray As String() = TextBoxEmailTo.Text.ToString().Split(",")
            ' Each recipient gets a separate message through one client, which is disposed after
            ' the loop.
            Using MailSMTPClient
                For Each MailTo As String In MailToArray
                    ' Check if e-mail address valid
                    If EmailValidator.IsValidEmail(MailTo.Trim()) Then
                        Using EmailMessage As New System.Net.Mail.MailMessage(MailFrom, MailTo.Trim(), MailSubject, MailBody)
                            MailSMTPClient.Send(EmailMessage)
                        End Using
                    End If
                Next
            End Using

        Catch ex As Exception
            ' A failure part-way through the loop stops the remaining sends, and the full
            ' exception text is shown.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited recipient list back to the same settings row that Load and
    ''' SendEmail_MailParcel read.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmailSave.Click
        Dim Query As String
        Dim ExecCmd As New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)
        Dim n As Integer

        If (MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        ' Only MailTo is changed. Host, credentials and message text stay as they are in the
        ' table.
        Query = "Update [EmailCommunication] set MailTo=? Where EmailFor='scm Cutting Entry Employee Void'"
        ExecCmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)

        ExecCmd.CommandType = CommandType.Text
        ExecCmd.CommandText = Query
        Conn.Open()

        Try
            n = ExecCmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub


    ''' <summary>
    ''' When the request grid is hidden, the main grid moves to x = 5 and widens by that grid's
    ''' width to take its space.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.DataGridViewPendingRequest.Visible = False Then
            Me.DataGridView1.Location = New Point(5, Me.DataGridView1.Location.Y)
            Me.DataGridView1.Width = Me.DataGridView1.Width + DataGridViewPendingRequest.Width
        End If
    End Sub

    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click
        ' Unlike FillRecords, the report filters voided records by when their status was last
        ' changed, not by when they were entered.
        SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EmployeeID) as EmployeeName from scm_CuttingDistribution Where DistributionStatus=0 and DistributionStatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [DistributionStatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"

        Me.Cursor = Cursors.WaitCursor
        Try

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("Report") Is Nothing Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report layout is loaded from the Reports folder under ResourcePath. Its
            ' parameter names below must match those defined in the report file.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_scm_VOID_CuttingDistribution.rpt")
            rptDoc.SetDataSource(ds.Tables("Report"))

            rptDoc.SetParameterValue("UserName", UserName)
            rptDoc.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            rptDoc.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            rptDoc.SetParameterValue("Company", companyTitle)

            ' The viewer opens as a maximised child of the same MDI parent as this form.
            Dim childrpt As New Report
            childrpt.CrystalReportViewer1.ReportSource = rptDoc

            childrpt.WindowState = FormWindowState.Maximized
            childrpt.MdiParent = MdiParent
            childrpt.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        ' Row index -1 is the column header row, which holds no request.
        If e.RowIndex = -1 Then Exit Sub
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Replaces the range listing with the single record whose CuttingDistributionID is rn. It then
    ''' fills the ID, date and reason boxes and sets ButtonVoid the same way a row-header
    ''' double-click does, but without the row colouring.
    ''' </summary>
    Private Sub FillRequestRecords(ByVal rn As String)
        Try

            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EmployeeID) as EmployeeName from scm_CuttingDistribution Where [CuttingDistributionID]=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@CuttingDistributionID", rn)
            da.SelectCommand = cmd

            If Not ds.Tables("PaymentCollection") Is Nothing Then
                ds.Tables("PaymentCollection").Clear()
            End If
            da.Fill(ds, "PaymentCollection")

            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                Dim DG1j As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()

                    DataGridView1.Item("CuttingDistributionID", DG1j).Value = .Rows(i).Item("CuttingDistributionID")
                    DataGridView1.Item("EmployeeID", DG1j).Value = .Rows(i).Item("EmployeeID")
                    DataGridView1.Item("EmployeeName", DG1j).Value = .Rows(i).Item("EmployeeName")
                    DataGridView1.Item("ScheduleNo", DG1j).Value = .Rows(i).Item("ScheduleNo")
                    DataGridView1.Item("Remarks", DG1j).Value = .Rows(i).Item("Remarks")
                    DataGridView1.Item("EntryOn", DG1j).Value = .Rows(i).Item("EntryOn")
                    DataGridView1.Item("EntryBy", DG1j).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("DistributionBy", DG1j).Value = .Rows(i).Item("DistributionBy")
                    DataGridView1.Item("Designation", DG1j).Value = .Rows(i).Item("Designation")
                    DataGridView1.Item("Department", DG1j).Value = .Rows(i).Item("Department")
                    DataGridView1.Item("DistributionStatus", DG1j).Value = .Rows(i).Item("DistributionStatus")
                    DataGridView1.Item("DistributionStatusUpdateBy", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateBy")
                    DataGridView1.Item("DistributionStatusUpdateFor", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateFor")
                    DataGridView1.Item("DistributionStatusUpdateOn", DG1j).Value = .Rows(i).Item("DistributionStatusUpdateOn")

                    DG1j = DG1j + 1
                Next
            End With

            ' When no record has that ID, the grid stays empty and the boxes keep their previous
            ' values.
            If DataGridView1.Rows.Count < 1 Then
                Exit Sub
            End If
            Dim RowIndex As Integer = DataGridView1.CurrentRow.Index
            Dim DistributionStatus As Boolean = True
            With DataGridView1
                TextBoxID.Text = .Item("CuttingDistributionID", RowIndex).Value
                ' The formatted value is used, so the date box holds the grid's display text of
                ' EntryOn. The duplicate check for void requests later compares that text with the
                ' request's [Date].
                TextBoxDate.Text = .Item("EntryOn", RowIndex).FormattedValue
                DistributionStatus = .Item("DistributionStatus", RowIndex).Value
                TextBoxStatusUpdateFor.Text = IIf(IsDBNull(.Item("DistributionStatusUpdateFor", RowIndex).Value), "", .Item("DistributionStatusUpdateFor", RowIndex).Value)
                ' In "Prepare VOID Request" mode the button keeps its text and is enabled only for
                ' active records. In other modes its text switches between "Void" and "Unvoid".
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(DistributionStatus = True, True, False)
                Else
                    ButtonVoid.Text = IIf(DistributionStatus = True, "Void", "Unvoid")
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects the request for the record in the ID box. The request is closed rather than the
    ''' record being voided, and the record's status is left unchanged.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim Query As String = ""
        Dim n As Integer
        Dim ExecCmd As New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)

        If NotValidData() Then Exit Sub

        If (MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If
        ' The update is built only while ButtonVoid reads "Void", which is the state for an active
        ' record.
        If Me.ButtonVoid.Text = "Void" Then
            ' Status 'C' with a VoidOn time removes the request from the open list. The reason box
            ' becomes Remarks, which ButtonVoid_Click shows if the same request is sent again.
            Query = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='scm' and [RequestForm]='CuttingDistribution' and ID = ?;"
            ExecCmd.Parameters.AddWithValue("@VoidBy", UserName)
            ExecCmd.Parameters.AddWithValue("@Remarks", TextBoxStatusUpdateFor.Text)
            ExecCmd.Parameters.AddWithValue("@ID", TextBoxID.Text)
        End If

        ExecCmd.CommandType = CommandType.Text
        ExecCmd.CommandText = Query
        Conn.Open()

        Try
            n = ExecCmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxStatusUpdateFor.Text = ""

        FillRecords()

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        ' A cell click sets the search column, and the button mode only for the row already in the
        ' ID box, but does not fill the ID and date boxes. Only a row-header double-click does.
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
            ' The clicked column becomes the one the search box filters on, whichever row is
            ' clicked.
            col = e.ColumnIndex
            ' Comparing as strings turns a NULL ID into an empty string, so such a row never
            ' matches a filled ID box.
            If Convert.ToString(DataGridView1.Item("CuttingDistributionID", e.RowIndex).Value) <> TextBoxID.Text Then Exit Sub
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("DistributionStatus", e.RowIndex).Value, True, False)
            Else
                ButtonVoid.Text = IIf(DataGridView1.Item("DistributionStatus", e.RowIndex).Value, "Void", "Unvoid")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Loads the selected record into the ID, date and reason boxes. It then either enables or
    ''' disables ButtonVoid, or switches its text, from the record's status.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        ' The current row is used rather than the row in the event arguments. Clicking a row
        ' header first makes that row current.
        Dim i As Integer = DataGridView1.CurrentRow.Index
        Dim DistributionStatus As Boolean = True
        With DataGridView1
            TextBoxID.Text = .Item("CuttingDistributionID", i).Value
            TextBoxDate.Text = .Item("EntryOn", i).FormattedValue
            DistributionStatus = .Item("DistributionStatus", i).Value
            TextBoxStatusUpdateFor.Text = IIf(IsDBNull(.Item("DistributionStatusUpdateFor", i).Value), "", .Item("DistributionStatusUpdateFor", i).Value)
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(DistributionStatus = True, True, False)
            Else
                ButtonVoid.Text = IIf(DistributionStatus = True, "Void", "Unvoid")
            End If
        End With

        ' In picker mode, the chosen ID is written back only when the caller identified itself as
        ' scm_CuttingDistribution. The form then closes whether or not an ID was written.
        If Checker = 1 Then
            If LastForm = "scm_CuttingDistribution" Then
                If IsDBNull(DataGridView1.Item("CuttingDistributionID", i).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("CuttingDistributionID", i).Value
            End If
            Me.Close()
        End If


    End Sub

    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub
End Class
