' Lists collection fund transfers for a date range and lets the user void them, restore them, or
' request, cancel and report voids. FillRecords loads the transfers and the pending void requests
' into two grids. Clicking a row header or a pending request copies one transfer into the ID, date
' and reason boxes, and ButtonVoid_Click acts on those boxes. The caption of ButtonVoid decides
' its action, and the form title decides whether selection relabels that button or only enables
' it. The shared connection, adapter, dataset and SqlText are reused by every query here, so each
' method clears its own named table before filling it again.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class Airline_CollectionFundTransfer_Edit

    ''' <summary>
    ''' Index of the main grid column that the search box filters on. It starts at the first column
    ''' and changes whenever a cell in the main grid is clicked.
    ''' </summary>
    Dim col As Integer = 0
    ''' <summary>
    ''' Picker mode flag. When it is 1, clicking a row header sends the transfer ID to localTextBox
    ''' for the form named in LastForm and then closes this form.
    ''' </summary>
    Dim Checker As Int32 = 0
    Dim LastForm As String = ""
    Dim localTextBox As TextBox

    ''' <summary>
    ''' Uses the form title and the user type to choose which controls are shown, then loads the
    ''' grids for the current date range.
    ''' </summary>
    Private Sub Airline_CollectionFundTransfer_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        Me.GroupBoxSearch.Text = "Search by - " + Me.DataGridView1.Columns(0).HeaderText
        ' Every table is dropped here, so each named table below is created again the first time
        ' it is filled.
        ds.Tables.Clear()
        ' Fills the recipient box with the stored MailTo list for this notification. The list can
        ' be edited in this box before a request is sent.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Fund Transfer Void'")
        If Me.Text = "Search CollectionFundTransfer" Then
            ButtonVoid.Visible = False
        End If
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)

        FillRecords()
    End Sub

    ''' <summary>
    ''' Rebuilds both grids: the transfers dated inside the picker range, and the void requests for
    ''' this form that have not yet been closed.
    ''' </summary>
    Private Sub FillRecords()
        Try
            ' The range covers whole days, from the start of the From date to the last second of
            ' the To date. The two sub-selects change the TransferBy and TransferTo login names
            ' into member names for display.
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=TransferBy) as TransferByName, (select top 1 MemberName from Members Where LoginName=TransferTo) as TransferToName from Airline_CollectionFundTransfer Where TransferDate>='" + CDate(Me.DTPFrom.Value.Date + " 00:00:00") + "' and TransferDate<='" + CDate(Me.DTPTo.Value.Date + " 23:59:59") + "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill adds to a table that already exists, so the old rows are cleared first to avoid
            ' showing them twice.
            If ds.Tables("PaymentCollection") IsNot Nothing Then
                ds.Tables("PaymentCollection").Clear()
            End If

            da.Fill(ds, "PaymentCollection")

            ' The grid is rebuilt from the table, so i and ij move together and grid row ij always
            ' matches data row i.
            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                Dim i, ij As Integer
                ij = 0

                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvTransferID", ij).Value = .Rows(i)("TransferID")
                    DataGridView1.Item("dgvTransferType", ij).Value = .Rows(i)("TransferType")
                    DataGridView1.Item("dgvCurrency", ij).Value = .Rows(i)("Currency")
                    DataGridView1.Item("dgvPaymentMethod", ij).Value = .Rows(i)("PaymentMethod")
                    ' The grid shows the person as "member name - login name", built from the
                    ' sub-select column and the stored login.
                    DataGridView1.Item("dgvTransferBy", ij).Value = .Rows(i)("TransferByName") & " - " & .Rows(i)("TransferBy")
                    DataGridView1.Item("dgvTransferByDesignation", ij).Value = .Rows(i)("TransferByDesignation")
                    DataGridView1.Item("dgvTransferByDepartment", ij).Value = .Rows(i)("TransferByDepartment")
                    DataGridView1.Item("dgvTransferTo", ij).Value = .Rows(i)("TransferToName") & " - " & .Rows(i)("TransferTo")
                    DataGridView1.Item("dgvTransferToDesignation", ij).Value = .Rows(i)("TransferToDesignation")
                    DataGridView1.Item("dgvTransferToDepartment", ij).Value = .Rows(i)("TransferToDepartment")
                    DataGridView1.Item("dgvTransferDate", ij).Value = .Rows(i)("TransferDate")
                    DataGridView1.Item("dgvEntryBy", ij).Value = .Rows(i)("EntryBy")
                    DataGridView1.Item("dgvEntryOn", ij).Value = .Rows(i)("EntryOn")
                    DataGridView1.Item("dgvTransferAmount", ij).Value = .Rows(i)("TransferAmount")
                    DataGridView1.Item("dgvTransferStatus", ij).Value = .Rows(i)("TransferStatus")
                    DataGridView1.Item("dgvRemarks", ij).Value = .Rows(i)("Remarks")
                    ' A true TransferStatus marks an active transfer and shows its row in white. A
                    ' voided transfer gets a red row.
                    If .Rows(i)("TransferStatus") Then
                        DataGridView1.Rows(ij).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(ij).DefaultCellStyle.BackColor = Color.Red
                    End If
                    ij = ij + 1
                Next
            End With

            ' Only requests with no VoidOn value are pending. Both Void and ButtonCancel set
            ' VoidOn, so either one takes the request off this list.
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='CollectionFundTransfer' and EntryOn>='" + CDate(Me.DTPFrom.Value.Date + " 00:00:00") + "' and EntryOn<='" + CDate(Me.DTPTo.Value.Date + " 23:59:59") + "' and VoidOn is Null"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("VoidRequest") IsNot Nothing Then
                ds.Tables("VoidRequest").Clear()
            End If

            da.Fill(ds, "VoidRequest")

            Me.DataGridViewPendingRequest.Rows.Clear()

            With ds.Tables("VoidRequest")
                Dim i, ij As Integer
                ij = 0

                For i = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()
                    ' The ID column holds the transfer ID that the request was made for.
                    ' FillRequestRecords uses it to find the matching transfer.
                    DataGridViewPendingRequest.Item("ID", ij).Value = .Rows(i)("ID")
                    DataGridViewPendingRequest.Item("RequestFor", ij).Value = .Rows(i)("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", ij).Value = .Rows(i)("EntryBy")

                    ij = ij + 1
                Next
            End With
        Catch ex As Exception
            ' Any failure is shown as a message, and the grids keep whatever rows were added
            ' before it happened.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the selection is incomplete, after showing a message and focusing the
    ''' empty box. The ID is checked before the date. Both boxes are filled only by selecting a
    ''' transfer.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(Me.TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelID.Focus()
            Exit Function
        End If
        If Trim(Me.TextBoxParelDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParelDate.Focus()
            Exit Function
        End If

        NotValidData = False
    End Function

    ''' <summary>
    ''' Hides main grid rows whose value in the chosen column does not contain the typed text. Both
    ''' sides are upper-cased, so the match ignores case.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' No filtering is done while this column caption is chosen for searching.
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then Exit Sub
        ' Wrapping the text in * makes the Like match a "contains" test. For example, "ab" becomes
        ' "*AB*" and matches "XABY". Characters such as # or ? still act as Like wildcards, so "#"
        ' matches any single digit.
        Dim key As String = "*" + Me.TextBoxSearchValue.Text.ToUpper() + "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(r).Visible = IIf(Convert.ToString(DataGridView1.Item(col, r).Value).ToUpper() Like key, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern leaves the rows as they were until the text is valid again.
        End Try
    End Sub

    ''' <summary>
    ''' Does one of three things, chosen by the button caption: void a transfer, restore it, or send
    ''' a void request. Each path fills sqlQuery and the parameters of the same command, and the
    ''' shared code at the end runs them.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim sqlQuery As String = ""
        ' The command starts with the current SqlText, but its CommandText is replaced with
        ' sqlQuery before it runs.
        Dim cmd As New OleDbCommand(SqlText, Conn)
        If NotValidData() Then
            Exit Sub
        End If
        If (MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        If Me.ButtonVoid.Text = "Void" Then
            ' Two statements run as one batch. The first marks the transfer voided and records who
            ' voided it and why. The second closes the matching request, which removes it from the
            ' pending list.
            sqlQuery = "UPDATE [Airline_CollectionFundTransfer] SET [TransferStatus] = 0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  TransferID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='Airline' and [RequestForm]='CollectionFundTransfer' and ID = ?;"
            ' OleDb binds the ? markers by position and ignores these names, so the order of the
            ' AddWithValue calls must match the order of the markers.
            cmd.Parameters.AddWithValue("@StatusUpdateFor", Me.TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd.Parameters.AddWithValue("@TransferID", Me.TextBoxParcelID.Text)
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@ID", Me.TextBoxParcelID.Text)
        End If
        If Me.ButtonVoid.Text = "Unvoid" Then
            ' Marks the transfer active again and empties VoidOn on its request. Because VoidOn is
            ' empty again, the request shows up once more in the pending list that FillRecords
            ' loads.
            sqlQuery = "UPDATE [Airline_CollectionFundTransfer] SET TransferStatus = 1, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  TransferID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='CollectionFundTransfer' and ID = ?;"
            cmd.Parameters.AddWithValue("@StatusUpdateFor", Me.TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd.Parameters.AddWithValue("@TransferID", Me.TextBoxParcelID.Text)
            cmd.Parameters.AddWithValue("@ID", Me.TextBoxParcelID.Text)
        End If
        If Me.ButtonVoid.Text = "Send VOID Request" Then
            ' Looks for an earlier request for the same transfer ID and date. A missing status is
            ' read as 'W', and missing remarks are read as an empty string.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='CollectionFundTransfer' and ID= ? and [Date]=?"

            ' The shared command is used for this lookup so that the local cmd keeps only the
            ' parameters for the insert below.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(SqlText, Conn)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@ID", Me.TextBoxParcelID.Text)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@Date", Me.TextBoxParelDate.Text)
            da.SelectCommand = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd
            ds.EnforceConstraints = False
            If ds.Tables("VoidRequestStatus") IsNot Nothing Then
                ds.Tables("VoidRequestStatus").Clear()
            End If
            da.Fill(ds, "VoidRequestStatus")

            ' With no earlier request, a new pending request row is inserted. Its ID is the
            ' transfer ID, so it can be matched back to the transfer.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                sqlQuery = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','CollectionFundTransfer',?,?,?,?)"
                cmd.Parameters.AddWithValue("@ID", Me.TextBoxParcelID.Text)
                cmd.Parameters.AddWithValue("@Date", Me.TextBoxParelDate.Text)
                cmd.Parameters.AddWithValue("@RequestFor", TextBoxParcelStatusUpdateFor.Text)
                cmd.Parameters.AddWithValue("@EntryBy", UserName)

            Else
                ' Any earlier request stops the insert. The status decides the message: an empty
                ' status means approved, 'C' means cancelled (set by ButtonCancel, with its
                ' remarks shown), and 'W' means still pending.
                Dim RequestStatus As String = ds.Tables("VoidRequestStatus").Rows(0)("RequestStatus")
                If (RequestStatus = "") Then
                    MessageBox.Show("Request already approved")
                End If
                If (RequestStatus = "C") Then
                    MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0)("Remarks"))
                End If
                If (RequestStatus = "W") Then
                    MessageBox.Show("Request pending")
                End If
                Exit Sub
            End If
        End If

        ' All three paths meet here. The connection is opened only for this one statement. On an
        ' error it is closed and the method returns, so no success message, grid refresh or email
        ' follows.
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlQuery
        Dim i As Int32
        Conn.Open()
        Try
            i = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' The grids are refreshed before the email is sent. The email body reads the ID, date and
        ' reason boxes, so the reason box is cleared only after sending.
        FillRecords()
        ' An email is sent only after a new request has been inserted, because every other request
        ' path has already returned.
        If Me.ButtonVoid.Text = "Send VOID Request" Then
            SendEmail_MailParcel()
        End If
        Me.TextBoxParcelStatusUpdateFor.Text = ""
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub

    ''' <summary>
    ''' Turns on picker mode. The text box reference is kept so that a row header click can write
    ''' the chosen transfer ID into the caller's box.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, pchecker As Int32, pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub

    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub

    ''' <summary>
    ''' Emails the current request to each valid address in the recipient box, using the SMTP
    ''' settings stored for this notification.
    ''' </summary>
    Private Sub SendEmail_MailParcel()
        Dim smtp As SmtpClient = Nothing
        Try
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Fund Transfer Void'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then
                ds.Tables("EmailCommunicationTable").Clear()
            End If
            da.Fill(ds, "EmailCommunicationTable")

            ' Without a settings row, nothing is sent and the user is told to ask for the email
            ' settings.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            Dim networkcredentialusername As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Dim networkcredentialpw As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            Dim smtphost As String = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString().Trim()
            ' Port 587 is used when no port is stored.
            Dim SMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))

            Dim mailfrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            Dim mailsubject As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            Dim mailbody As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

            ' The host named here gets a client built from the host name plus credentials. Any
            ' other host is set up with SSL, network delivery, the stored credentials and the
            ' stored or default port.
            If smtphost = "mail.belnelor.example" Then
                smtp = New SmtpClient(smtphost)
                smtp.Credentials = New System.Net.NetworkCredential(networkcredentialusername, networkcredentialpw)
            Else
                smtp = New SmtpClient()
                smtp.EnableSsl = True
                smtp.UseDefaultCredentials = False
                smtp.Credentials = New System.Net.NetworkCredential(networkcredentialusername, networkcredentialpw)
                smtp.Host = smtphost
                smtp.Port = SMTPPort
                smtp.DeliveryMethod = SmtpDeliveryMethod.Network

            End If

            ' The stored body template is followed by the request details: transfer ID, date,
            ' reason and the requesting user's name, login and designation.
            mailbody = mailbody & vbCrLf & "ID:" & Me.TextBoxParcelID.Text & vbCrLf & "Date: " & Me.TextBoxParelDate.Text & vbCrLf & "For: " & Me.TextBoxParcelStatusUpdateFor.Text & vbCrLf & "Request By: " & UserFullName + " (" + UserName + ")" + vbCrLf & "Designation: " & UserDesignation


            Dim emailcount As Integer = 0
            Dim rx As New RegexUtilities
            ' Recipients come from the text box, not the stored MailTo, so edits that have not
            ' been saved still take effect. Addresses are separated by commas and trimmed.
            Dim emailTo() As String = Me.TextBoxEmailTo.Text.ToString.Split(",")

            For Each emailAdd As String In emailTo
                ' Addresses that fail the check are skipped without any message. Each valid
                ' address gets its own message.
                If (rx.IsValidEmail(emailAdd.Trim())) Then

                    Dim message As New MailMessage(mailfrom, emailAdd.Trim(), mailsubject, mailbody)

                    smtp.Send(message)
                    message.Dispose()

                End If
            Next


        Catch ex As Exception
            ' One failed send stops the loop, so the remaining recipients get nothing. The Finally
            ' block still disposes the client.
            MessageBox.Show(ex.ToString())
        Finally
            If smtp IsNot Nothing Then smtp.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the recipient box as the stored MailTo list, under the same EmailFor key that the load
    ''' and send code read.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim sqlquery As String
        Dim Cmd As New OleDbCommand(SqlText, Conn)
        If (MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        sqlquery = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Fund Transfer Void'"
        Cmd.Parameters.AddWithValue("@MailTo", Me.TextBoxEmailTo.Text)

        Cmd.CommandType = CommandType.Text
        Cmd.CommandText = sqlquery
        Dim i As Int32
        Conn.Open()
        Try
            i = Cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

    End Sub

    ''' <summary>
    ''' If the pending request grid is hidden, the main grid moves to the left edge and grows by
    ''' that grid's width to fill the space.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Me.DataGridViewPendingRequest.Visible Then
            Me.DataGridView1.Location = New Point(5, Me.DataGridView1.Location.Y)
            Me.DataGridView1.Width = Me.DataGridView1.Width + Me.DataGridViewPendingRequest.Width
        End If

    End Sub

    ''' <summary>
    ''' Opens a report of transfers voided in the picker range. The range is matched against
    ''' StatusUpdateOn, the time of the void, not against TransferDate.
    ''' </summary>
    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click
        SqlText = "select * from Airline_CollectionFundTransfer Where TransferStatus=0 and StatusUpdateOn>='" + CDate(Me.DTPFrom.Value.Date + " 00:00:00") + "' AND [StatusUpdateOn] <= '" + CDate(Me.DTPTo.Value.Date + " 23:59:59") + "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")
        Catch Ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(Ex.Message)
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument()
            ' The report file is loaded from the Reports folder under ResourcePath. Each parameter
            ' name set below must match a parameter defined in that report.
            rptDoc.Load(ResourcePath + "\Reports\CrystalReport_Airline_VOID_CollectionFundTransfer.rpt")
            rptDoc.SetDataSource(ds.Tables("Report"))

            rptDoc.SetParameterValue("UserName", UserName)
            rptDoc.SetParameterValue("DateFrom", CDate(Me.DTPFrom.Value.Date + " 00:00:00"))
            rptDoc.SetParameterValue("DateTo", CDate(Me.DTPTo.Value.Date + " 23:59:59"))
            rptDoc.SetParameterValue("Company", companyTitle)

            Dim _Report As Report
            _Report = New Report()
            _Report.CrystalReportViewer1.ReportSource = rptDoc
            _Report.WindowState = FormWindowState.Maximized
            ' The report opens as a child of the same MDI parent, beside this form.
            _Report.MdiParent = Me.MdiParent
            _Report.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clicking a pending request loads its transfer, selected, into the main grid. The header row,
    ''' index -1, is ignored.
    ''' </summary>
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Replaces the main grid with the transfer whose TransferID equals rn. The transfer's
    ''' status-update columns are also shown, and its row is then selected in the same way as a row
    ''' header click.
    ''' </summary>
    Private Sub FillRequestRecords(rn As String)
        Try
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=TransferBy) as TransferByName, (select top 1 MemberName from Members Where LoginName=TransferTo) as TransferToName from Airline_CollectionFundTransfer Where [TransferID]=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TransferID", rn)
            da.SelectCommand = cmd
            If ds.Tables("PaymentCollection") IsNot Nothing Then
                ds.Tables("PaymentCollection").Clear()
            End If

            da.Fill(ds, "PaymentCollection")

            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                Dim i, ij As Integer
                ij = 0

                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvTransferID", ij).Value = .Rows(i)("TransferID")
                    DataGridView1.Item("dgvTransferType", ij).Value = .Rows(i)("TransferType")
                    DataGridView1.Item("dgvCurrency", ij).Value = .Rows(i)("Currency")
                    DataGridView1.Item("dgvPaymentMethod", ij).Value = .Rows(i)("PaymentMethod")
                    DataGridView1.Item("dgvTransferBy", ij).Value = .Rows(i)("TransferByName") & " - " & .Rows(i)("TransferBy")
                    DataGridView1.Item("dgvTransferByDesignation", ij).Value = .Rows(i)("TransferByDesignation")
                    DataGridView1.Item("dgvTransferByDepartment", ij).Value = .Rows(i)("TransferByDepartment")
                    DataGridView1.Item("dgvTransferTo", ij).Value = .Rows(i)("TransferToName") & " - " & .Rows(i)("TransferTo")
                    DataGridView1.Item("dgvTransferToDesignation", ij).Value = .Rows(i)("TransferToDesignation")
                    DataGridView1.Item("dgvTransferToDepartment", ij).Value = .Rows(i)("TransferToDepartment")
                    DataGridView1.Item("dgvTransferDate", ij).Value = .Rows(i)("TransferDate")
                    DataGridView1.Item("dgvEntryBy", ij).Value = .Rows(i)("EntryBy")
                    DataGridView1.Item("dgvEntryOn", ij).Value = .Rows(i)("EntryOn")
                    DataGridView1.Item("dgvTransferAmount", ij).Value = .Rows(i)("TransferAmount")
                    DataGridView1.Item("dgvTransferStatus", ij).Value = .Rows(i)("TransferStatus")
                    DataGridView1.Item("dgvRemarks", ij).Value = .Rows(i)("Remarks")
                    ' Only this method fills the three status-update columns. The reason box is
                    ' then set from the stored StatusUpdateFor.
                    DataGridView1.Item("StatusUpdateBy", ij).Value = .Rows(i)("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", ij).Value = .Rows(i)("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", ij).Value = .Rows(i)("StatusUpdateOn")
                    ij = ij + 1
                Next
            End With
            ' An empty result leaves the boxes and button unchanged.
            If DataGridView1.Rows.Count < 1 Then
                Exit Sub
            End If
            Dim rowIndex As Int32 = DataGridView1.CurrentRow.Index
            Dim mck As Boolean = True

            With DataGridView1
                TextBoxParcelID.Text = .Item("dgvTransferID", rowIndex).Value
                TextBoxParelDate.Text = .Item("dgvTransferDate", rowIndex).FormattedValue
                mck = .Item("dgvTransferStatus", rowIndex).Value
                TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", rowIndex).Value), "", .Item("StatusUpdateFor", rowIndex).Value)

                ' On the form titled for preparing requests, the button stays captioned for
                ' sending and is enabled only for active transfers. On other titles the caption
                ' switches to Void or Unvoid depending on the status.
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(mck, True, False)
                Else
                    ButtonVoid.Text = IIf(mck, "Void", "Unvoid")
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a pending request. It acts only when the button reads Void, meaning an active
    ''' transfer is selected outside request-preparation mode.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim sqlQuery As String = ""
        Dim cmd As New OleDbCommand(SqlText, Conn)
        If NotValidData() Then
            Exit Sub
        End If
        If (MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        If Me.ButtonVoid.Text = "Void" Then
            ' Setting VoidOn closes the request and 'C' marks it as not approved, with the reason
            ' box saved as remarks. The transfer itself is not changed. A later Send VOID Request
            ' reports these remarks.
            sqlQuery = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]='CollectionFundTransfer' and ID = ?;"
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@Remarks", Me.TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@ID", Me.TextBoxParcelID.Text)
        End If

        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlQuery
        Dim i As Int32
        Conn.Open()
        Try
            i = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        Me.TextBoxParcelStatusUpdateFor.Text = ""
        FillRecords()

    End Sub

    ''' <summary>
    ''' Any cell click sets the search column and updates the search caption. The void button
    ''' changes only when the clicked row is the transfer already loaded in the ID box.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        If Not e.ColumnIndex = -1 Then
            Me.GroupBoxSearch.Text = "Search by - " + Me.DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
            ' Convert.ToString turns an empty cell into an empty string, so the comparison does
            ' not throw.
            If Convert.ToString(DataGridView1.Item("dgvTransferID", e.RowIndex).Value) <> TextBoxParcelID.Text Then Exit Sub
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("dgvTransferStatus", e.RowIndex).Value, True, False)
            Else
                ButtonVoid.Text = IIf(DataGridView1.Item("dgvTransferStatus", e.RowIndex).Value, "Void", "Unvoid")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the ID, date and reason boxes from the current row and sets the void button as
    ''' FillRequestRecords does. In picker mode it also returns the ID to the caller.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim i As Int32 = DataGridView1.CurrentRow.Index
        Dim mck As Boolean = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("dgvTransferID", i).Value
            TextBoxParelDate.Text = .Item("dgvTransferDate", i).FormattedValue
            mck = .Item("dgvTransferStatus", i).Value
            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", i).Value), "", .Item("StatusUpdateFor", i).Value)

            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(mck, True, False)
            Else
                ButtonVoid.Text = IIf(mck, "Void", "Unvoid")
            End If
        End With

        ' In picker mode the form closes even when LastForm does not match, but the caller's box
        ' is written only for the matching form and a non-null ID.
        If Checker = 1 Then
            If LastForm = "Airline_CollectionFundTransfer" Then
                If IsDBNull(DataGridView1.Item("dgvTransferID", i).Value) Then
                    Exit Sub
                End If
                localTextBox.Text = DataGridView1.Item("dgvTransferID", i).Value
            End If
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Does the same as the double-click handler, so in picker mode a single click on a row header
    ''' is enough to return the ID and close the form.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim i As Int32 = DataGridView1.CurrentRow.Index
        Dim mck As Boolean = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("dgvTransferID", i).Value
            TextBoxParelDate.Text = .Item("dgvTransferDate", i).FormattedValue
            mck = .Item("dgvTransferStatus", i).Value
            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", i).Value), "", .Item("StatusUpdateFor", i).Value)

            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(mck, True, False)
            Else
                ButtonVoid.Text = IIf(mck, "Void", "Unvoid")
            End If
        End With

        If Checker = 1 Then
            If LastForm = "Airline_CollectionFundTransfer" Then
                If IsDBNull(DataGridView1.Item("dgvTransferID", i).Value) Then
                    Exit Sub
                End If
                localTextBox.Text = DataGridView1.Item("dgvTransferID", i).Value
            End If
            Me.Close()
        End If
    End Sub

End Class
