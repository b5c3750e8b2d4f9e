Imports System.Data.OleDb
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine

Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class Airline_Payment_Collection_Edit
    ''' <summary>
    ''' Index of the grid column that the search box filters on. CellClick sets it, and the default
    ''' of 0 matches the first column named in the search group caption at load.
    ''' </summary>
    Dim col As Integer = 0
    ''' <summary>
    ''' Picker flag read by both row-header click handlers. When it is 1, choosing a row copies its
    ''' receipt number into localTextBox and closes the form.
    ''' </summary>
    Dim Checker As Integer = 0
    ''' <summary>
    ''' Read with Checker. The receipt number is copied into localTextBox only when this equals
    ''' "Airline_PaymentCollection".
    ''' </summary>
    Dim LastForm As String = ""
    Dim localTextBox As TextBox
    ''' <summary>
    ''' Two-letter receipt prefix that limits every grid, request and report query in this form to
    ''' one receipt series. It stays "EC" unless the form caption selects MR, MP or IC.
    ''' </summary>
    Dim ReceiptSampleID As String = "EC"

    ''' <summary>
    ''' The form caption decides the mode. It sets the receipt prefix, the email key and whether
    ''' voiding is offered, so the caption must be set before the form loads.
    ''' </summary>
    Private Sub Airline_Payment_Collection_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before FillRecords so that the named tables it fills start out absent rather than
        ' carrying rows from an earlier use.
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        Me.WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        ' Reads the EBT recipient list first, which is the one the default "EC" prefix uses. The
        ' MR, MP and IC branches below replace it.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline EBT Payment Collection Void'")
        ' In plain search mode the void action is hidden entirely. The other modes keep the button
        ' and adjust it per row.
        If Me.Text = "Search Payment Collection" Then
            ButtonVoid.Visible = False
        End If
        ' Only administrators see the recipient editor, so only they can reach
        ' ButtonEmailSave_Click.
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)
        ' Each series has its own caption pair ("Prepare … VOID Request" for requesting and "Edit
        ' …" for direct void/unvoid). Both captions map to the same prefix and recipient key.
        If Me.Text = "Prepare MR VOID Request" Or Me.Text = "Edit MR" Then
            ReceiptSampleID = "MR"
            TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline MR Payment Collection Void'")
        ElseIf Me.Text = "Prepare MP VOID Request" Or Me.Text = "Edit MP" Then
            ReceiptSampleID = "MP"
            TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline MP Payment Collection Void'")
        ElseIf Me.Text = "Prepare IC VOID Request" Or Me.Text = "Edit IC" Then
            ReceiptSampleID = "IC"
            TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline IC Payment Collection Void'")
        End If
        FillRecords()
    End Sub

    ''' <summary>
    ''' Reloads both grids for the current prefix and date range. It runs at load, from the Show
    ''' button and after every successful save, so the colours and the pending list always reflect
    ''' the latest writes.
    ''' </summary>
    Private Sub FillRecords()
        ' The date pickers are widened to whole days: the From day at 00:00:00 and the To day at
        ' 23:59:59. Picking day 3 to day 5 therefore includes every receipt stamped on days 3, 4
        ' or 5. The correlated subquery gives RequestStatus three outcomes. It is '' when no
        ' request row exists for that receipt and date, 'W' when a request exists with a null
        ' status, and otherwise the stored status.
        SqlText = "Select [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[InvoiceNumber],[PNR],[FlightNumber],coalesce([PaymentStatus],0) as [PaymentStatus],coalesce([PaymentStatusUpdateBy],'') as [PaymentStatusUpdateBy],coalesce([PaymentStatusUpdateFor],'') as [PaymentStatusUpdateFor],coalesce([PaymentStatusUpdateOn],'') as [PaymentStatusUpdateOn],coalesce((select coalesce(RequestStatus,'W') from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID=ReceiptNo and [Date]=ReceiveDate),'') as RequestStatus FROM [Airline_Payment_Collection] WHERE left([ReceiptNo],2)='" & ReceiptSampleID & "' and [ReceiveDate] >= '" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [ReceiveDate] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Clearing before the fill keeps rows from an earlier range from being mixed in, because
        ' the fill adds to any existing table of that name.
        If ds.Tables("PaymentCollection") IsNot Nothing Then
            ds.Tables("PaymentCollection").Clear()
        End If
        da.Fill(ds, "PaymentCollection")
        DataGridView1.Rows.Clear()
        With ds.Tables("PaymentCollection")
            Dim R As Integer = 0
            For I = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("ReceiptNo", R).Value = .Rows(I)("ReceiptNo")
                DataGridView1.Item("ReceiveDate", R).Value = .Rows(I)("ReceiveDate")
                DataGridView1.Item("ReceiveFromType", R).Value = .Rows(I)("ReceiveFromType")
                DataGridView1.Item("ReceiveFrom", R).Value = .Rows(I)("ReceiveFrom")
                DataGridView1.Item("Currency", R).Value = .Rows(I)("Currency")
                DataGridView1.Item("CashPayment", R).Value = .Rows(I)("CashPayment")
                DataGridView1.Item("OtherPayment", R).Value = .Rows(I)("OtherPayment")
                DataGridView1.Item("OtherPaymentMethod", R).Value = .Rows(I)("OtherPaymentMethod")
                DataGridView1.Item("OtherPaymentDetails", R).Value = .Rows(I)("OtherPaymentDetails")
                DataGridView1.Item("Note", R).Value = .Rows(I)("Note")
                DataGridView1.Item("EntryBy", R).Value = .Rows(I)("EntryBy")
                DataGridView1.Item("EntryOn", R).Value = .Rows(I)("EntryOn")
                DataGridView1.Item("InvoiceNumber", R).Value = .Rows(I)("InvoiceNumber")
                DataGridView1.Item("PNR", R).Value = .Rows(I)("PNR")
                DataGridView1.Item("FlightNumber", R).Value = .Rows(I)("FlightNumber")
                DataGridView1.Item("PaymentStatus", R).Value = .Rows(I)("PaymentStatus")
                DataGridView1.Item("PaymentStatusUpdateBy", R).Value = .Rows(I)("PaymentStatusUpdateBy")
                DataGridView1.Item("PaymentStatusUpdateFor", R).Value = .Rows(I)("PaymentStatusUpdateFor")
                DataGridView1.Item("PaymentStatusUpdateOn", R).Value = .Rows(I)("PaymentStatusUpdateOn")
                DataGridView1.Item("RequestStatus", R).Value = .Rows(I)("RequestStatus")

                ' Colour coding: an active payment is white and turns yellow while its void
                ' request is still waiting ('W'). A voided payment (status 0, including a null
                ' status coalesced to 0) is red.
                If .Rows(I)("PaymentStatus") Then
                    DataGridView1.Rows(R).DefaultCellStyle.BackColor = Color.White
                    If .Rows(I)("RequestStatus") = "W" Then
                        DataGridView1.Rows(R).DefaultCellStyle.BackColor = Color.Yellow
                    End If
                Else
                    DataGridView1.Rows(R).DefaultCellStyle.BackColor = Color.Red
                End If
                R = R + 1
            Next
        End With
        ' Second grid: void requests in this series, entered within the same day range, that have
        ' not yet been acted on (VoidOn still null). ButtonVoid_Click's Void path and
        ' ButtonCancel_Click both set VoidOn, which removes a request from this list.
        SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='PaymentCollection' and left(ID,2)='" & ReceiptSampleID & "' and EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "' and VoidOn is Null"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("VoidRequest") IsNot Nothing Then
            ds.Tables("VoidRequest").Clear()
        End If
        da.Fill(ds, "VoidRequest")
        DataGridViewPendingRequest.Rows.Clear()
        With ds.Tables("VoidRequest")
            Dim R As Integer = 0
            For I = 0 To .Rows.Count - 1
                DataGridViewPendingRequest.Rows.Add()
                DataGridViewPendingRequest.Item("ID", R).Value = .Rows(I)("ID")
                DataGridViewPendingRequest.Item("RequestFor", R).Value = .Rows(I)("RequestFor")
                DataGridViewPendingRequest.Item("RequestBy", R).Value = .Rows(I)("EntryBy")
                R = R + 1
            Next
        End With

    End Sub
    ''' <summary>
    ''' Loads the chosen row into the edit boxes and sets up ButtonVoid for it.
    ''' DataGridView1_RowHeaderMouseClick repeats the same steps for a single click.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim RowIndex As Integer
        ' Reads the grid's current row rather than the event's row index.
        RowIndex = DataGridView1.CurrentRow.Index
        Dim isPaymentActive As Boolean = True

        With DataGridView1
            TextBoxReceiptNumber.Text = .Item("ReceiptNo", RowIndex).Value
            TextBoxReceiveDate.Text = .Item("ReceiveDate", RowIndex).FormattedValue
            isPaymentActive = .Item("PaymentStatus", RowIndex).Value
            TextBoxPaymentStatusUpdateFor.Text = .Item("PaymentStatusUpdateFor", RowIndex).Value
            ' In the four Prepare modes the caption is not changed, and the button is simply
            ' disabled for an already voided payment. In the Edit modes the caption flips between
            ' "Void" and "Unvoid", and ButtonVoid_Click branches on that caption to pick which
            ' update to run.
            If Me.Text = "Prepare EC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MR VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MP VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare IC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            Else
                ButtonVoid.Text = IIf(isPaymentActive = True, "Void", "Unvoid")
            End If
        End With


        ' Picker mode. The form closes after a row is chosen. When the receipt cell is DBNull,
        ' nothing is copied and the form stays open because the exit skips the Close.
        If Checker = 1 Then
            If LastForm = "Airline_PaymentCollection" Then

                If IsDBNull(DataGridView1.Item("ReceiptNo", RowIndex).Value) = True Then
                    Exit Sub
                End If
                localTextBox.Text = DataGridView1.Item("ReceiptNo", RowIndex).Value

            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Returns True after showing a message and focusing the first empty box. Receipt number is
    ''' checked before receive date, and whitespace-only text counts as empty. All three write
    ''' handlers stop when this returns True.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxReceiptNumber.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxReceiptNumber.Focus()
        ElseIf Trim(TextBoxReceiveDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxReceiveDate.Focus()
        Else
            NotValidData = False
        End If
    End Function
    ''' <summary>
    ''' Live filter on the column chosen in CellClick. Rows are hidden rather than removed, so
    ''' clearing the box shows them all again.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The search is skipped while the search caption reads "Search by - Barcode Qty".
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then
            Exit Sub
        End If

        Dim S As String
        ' Both sides are upper-cased, so the Like match ignores case. Typing "ab" gives the
        ' pattern "*AB*", which keeps a row whose cell reads "xab12" and hides one reading "x1".
        S = "*" & TextBoxSearchValue.Text.ToUpper & "*"

        With DataGridView1
            Try
                For C As Integer = 0 To .Rows.Count - 1
                    .Rows(C).Visible = IIf(.Item(col, C).Value.ToString.ToUpper Like S, True, False)
                Next
            Catch ex As ArgumentException
                ' An incomplete pattern leaves the rows as they were until the text is valid again.
            End Try
        End With
    End Sub
    ''' <summary>
    ''' A click on the column-header row (-1) is ignored and a click on the row-header column (-1)
    ''' does nothing. Any other cell makes its column the search column.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        ElseIf e.ColumnIndex = -1 Then

        Else
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
            ' The button state is refreshed only when the clicked row is the one already loaded
            ' into the receipt box. Clicking any other row changes the search column but leaves
            ' the button as it was. Convert.ToString turns a null cell into "" for the comparison.
            If Convert.ToString(DataGridView1.Item("ReceiptNo", e.RowIndex).Value) <> TextBoxReceiptNumber.Text Then Exit Sub
            If Me.Text = "Prepare EC VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("PaymentStatus", e.RowIndex).Value, True, False)
            ElseIf Me.Text = "Prepare MR VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("PaymentStatus", e.RowIndex).Value, True, False)
            ElseIf Me.Text = "Prepare MP VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("PaymentStatus", e.RowIndex).Value, True, False)
            ElseIf Me.Text = "Prepare IC VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("PaymentStatus", e.RowIndex).Value, True, False)
            Else
                ButtonVoid.Text = IIf(DataGridView1.Item("PaymentStatus", e.RowIndex).Value, "Void", "Unvoid")
            End If
        End If
    End Sub
    ''' <summary>
    ''' One handler serves three actions, chosen by the button caption. "Void" marks the payment
    ''' voided and closes its request, "Unvoid" reverses both, and "Send VOID Request" records a new
    ''' request and emails it.
    ''' </summary>
    Private Sub ButtonVoid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVoid.Click
        Dim sqlStr As String = ""
        Dim RecordCount As Integer
        ' Built with whatever SqlText holds at this moment. Its CommandText is replaced with
        ' sqlStr before it runs, but the parameters added below stay attached to it.
        Dim cmdS As New OleDbCommand(SqlText, Conn)
        Dim cName As String
        Dim cAmount As Double
        ' Runs before validation so that the text checks and the SQL built below see the values it
        ' leaves in the form's boxes.
        SingleQuoteReplace(Me)
        If NotValidData() = True Then
            Exit Sub
        End If

        cName = ""
        cAmount = 0
        ' Reloads the stored payment to find out whether it came from an MP customer, whose
        ' running credit must move with the void state.
        SqlText = "select * from Airline_Payment_Collection Where ReceiptNo ='" & TextBoxReceiptNumber.Text & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ds.EnforceConstraints = False
        If ds.Tables("ParcelStatus") IsNot Nothing Then
            ds.Tables("ParcelStatus").Clear()
        End If
        da.Fill(ds, "ParcelStatus")
        With ds.Tables("ParcelStatus")
            ' For an MP sender the whole payment is the credit adjustment. For example, cash 100
            ' plus other 50 gives 150, which is added back on Void and taken off again on Unvoid.
            ' For any other sender cName stays "" and no customer update is appended.
            If .Rows(0)("ReceiveFromType") = "MP" Then
                cName = ds.Tables("ParcelStatus").Rows(0)("ReceiveFromID")
                cAmount = .Rows(0)("CashPayment") + .Rows(0)("OtherPayment")
            End If
        End With

        If ButtonVoid.Text = "Void" Then
            ' Two statements are sent in one batch. The first marks the payment voided and records
            ' who did it and why. The second stamps VoidOn and VoidBy on the matching request,
            ' which drops the request from the pending grid.
            sqlStr = "UPDATE [Airline_Payment_Collection] SET [PaymentStatus] = 0, PaymentStatusUpdateFor='" & TextBoxPaymentStatusUpdateFor.Text & "', PaymentStatusUpdateBy='" & Username & "', PaymentStatusUpdateOn=getdate() WHERE  ReceiptNo = '" & TextBoxReceiptNumber.Text & "'; UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy='" & Username & "' WHERE [Module]='Airline' and [RequestForm]='PaymentCollection' and ID = '" & TextBoxReceiptNumber.Text & "';"
            If cName <> "" Then
                ' OleDb binds ? markers by position, not by name, so the amount has to be added
                ' before the customer code to match the order of the markers.
                sqlStr = sqlStr & " Update Customer Set CurrentCredit=coalesce(CurrentCredit,0)+? Where Customer_Code=?;"
                cmdS.Parameters.AddWithValue("@Amount", cAmount)
                cmdS.Parameters.AddWithValue("@CustomerName", cName)
            End If
        End If
        If ButtonVoid.Text = "Unvoid" Then
            ' Restores the payment to active. It leaves the request row in place with status,
            ' remarks and VoidOn cleared, so FillRecords then reads its status as 'W' and lists it
            ' again as pending.
            sqlStr = "UPDATE [Airline_Payment_Collection] SET PaymentStatus = 1, PaymentStatusUpdateFor='" & TextBoxPaymentStatusUpdateFor.Text & "', PaymentStatusUpdateBy='" & Username & "', PaymentStatusUpdateOn=getdate() WHERE  ReceiptNo = '" & TextBoxReceiptNumber.Text & "';UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='PaymentCollection' and ID = '" & TextBoxReceiptNumber.Text & "';"
            If cName <> "" Then
                sqlStr = sqlStr & " Update Customer Set CurrentCredit=coalesce(CurrentCredit,0)-? Where Customer_Code=?;"
                cmdS.Parameters.AddWithValue("@Amount", cAmount)
                cmdS.Parameters.AddWithValue("@CustomerName", cName)
            End If
        End If
        If ButtonVoid.Text = "Send VOID Request" Then
            ' Looks for an earlier request for the same receipt and receive date. A null status is
            ' read back as 'W'.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID= '" & TextBoxReceiptNumber.Text & "' and [Date]='" & TextBoxReceiveDate.Text & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("VoidRequestStatus") IsNot Nothing Then
                ds.Tables("VoidRequestStatus").Clear()
            End If
            da.Fill(ds, "VoidRequestStatus")
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                ' With no earlier request, a fresh row is inserted with a null status. FillRecords
                ' will show it as waiting (yellow) and in the pending grid.
                sqlStr = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','PaymentCollection','" & TextBoxReceiptNumber.Text & "','" & TextBoxReceiveDate.Text & "','" & TextBoxPaymentStatusUpdateFor.Text & "','" & Username & "')"
            Else
                ' With an earlier request, nothing is written. A message is chosen by status: ""
                ' means approved, 'C' means cancelled with the remarks from ButtonCancel_Click,
                ' and 'W' means still pending. Any other status exits without a message.
                Dim RequestStatus As String = ds.Tables("VoidRequestStatus").Rows(0)("RequestStatus")
                If RequestStatus = "" Then
                    MessageBox.Show("Request already approved")
                End If
                If RequestStatus = "C" Then
                    MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0)("Remarks"))
                End If
                If RequestStatus = "W" Then
                    MessageBox.Show("Request pending")
                End If
                Exit Sub
            End If
        End If
        cmdS.CommandType = CommandType.Text
        cmdS.CommandText = sqlStr
        ' The connection is opened only around the execute and closed on both the success and
        ' failure paths. A failure shows the error, stops before the email and skips the grid
        ' refresh.
        Conn.Open()
        Try
            RecordCount = cmdS.ExecuteNonQuery
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Email goes out only after the request row has been saved, so recipients are never told
        ' of a request that failed to insert.
        If ButtonVoid.Text = "Send VOID Request" Then
            SendEmail_PaymentCollection()
        End If
        ' Clears the reason box so the next action does not reuse the previous reason, then
        ' reloads the grids to show the new colours and pending list.
        TextBoxPaymentStatusUpdateFor.Text = ""
        FillRecords()
    End Sub
    ''' <summary>
    ''' Resends the request email for whatever is currently in the receipt, date and reason boxes,
    ''' without writing anything.
    ''' </summary>
    Private Sub ButtonSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSendEmail.Click
        SendEmail_PaymentCollection()
    End Sub
    ''' <summary>
    ''' Reads the SMTP settings row for this form's series and appends the request details to the
    ''' stored body. It then sends one message per valid address in the recipient box.
    ''' </summary>
    Private Sub SendEmail_PaymentCollection()
        Dim SmtpServer As SmtpClient = Nothing
        Try
            ' The EBT settings row is the default, used by the EC captions. Each later If replaces
            ' it for the MP, MR or IC captions.
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline EBT Payment Collection Void'"
            If Me.Text = "Prepare MP VOID Request" Or Me.Text = "Edit MP" Then
                SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline MP Payment Collection Void'"
            End If
            If Me.Text = "Prepare MR VOID Request" Or Me.Text = "Edit MR" Then
                SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline MR Payment Collection Void'"
            End If
            If Me.Text = "Prepare IC VOID Request" Or Me.Text = "Edit IC" Then
                SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline IC Payment Collection Void'"
            End If
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then
                ds.Tables("EmailCommunicationTable").Clear()
            End If
            da.Fill(ds, "EmailCommunicationTable")
            ' With no settings row, the method exits inside the Try. The Finally still runs, and
            ' it finds SmtpServer still Nothing.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim SmtpUserName As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Dim Password As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            Dim HostAddress As String = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim
            ' A null port falls back to 587. The port is only applied in the SSL branch below.
            Dim Port As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")) = True, 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
            Dim MailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            Dim MailSubject As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            Dim MailBody As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

            ' One configured host gets a plain client built from the host name with credentials
            ' only, and no SSL or explicit port. Every other host uses SSL with the stored port
            ' and explicit credentials.
            If HostAddress = "mail.belnelor.com" Then
                SmtpServer = New SmtpClient(HostAddress)
                SmtpServer.Credentials = New Net.NetworkCredential(SmtpUserName, Password)
            Else
                SmtpServer = New SmtpClient()
                SmtpServer.EnableSsl = True
                SmtpServer.UseDefaultCredentials = False
                SmtpServer.Credentials = New Net.NetworkCredential(SmtpUserName, Password)
                SmtpServer.Host = HostAddress
                SmtpServer.Port = Port
                SmtpServer.DeliveryMethod = SmtpDeliveryMethod.Network
            End If

            ' The stored body is followed by the receipt number, receive date, reason, requesting
            ' user and designation, one per line, so recipients can identify the receipt.
            MailBody = MailBody & vbNewLine & "ID:" & TextBoxReceiptNumber.Text & vbNewLine & "Date: " & TextBoxReceiveDate.Text & vbNewLine & "For: " & TextBoxPaymentStatusUpdateFor.Text & vbNewLine & "Request By: " & UserFullName & " (" & UserName & ")" & vbNewLine & "Designation: " & UserDesignation

            Dim ix As Integer = 0
            Dim r As New RegexUtilities
            Dim EmailTo As String = TextBoxEmailTo.Text.ToString
            ' Recipients are comma-separated. Each entry is trimmed and checked with IsValidEmail.
            ' An entry that fails the check is skipped without notice, and each valid address gets
            ' its own message.
            Dim EmailToArray As String() = EmailTo.Split(","c)
            For Each ST As String In EmailToArray
                Dim mail As MailMessage

                If r.IsValidEmail(ST.Trim) Then
                    mail = New MailMessage(MailFrom, ST.Trim, MailSubject, MailBody)
                    SmtpServer.Send(mail)
                    mail.Dispose()
                End If
            Next
        Catch ex As Exception
            ' Shows the full exception text. Any failure stops the loop, so addresses after the
            ' failing one receive nothing.
            MessageBox.Show(ex.ToString)
        Finally
            If SmtpServer IsNot Nothing Then SmtpServer.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Re-runs both grid queries after the date range has changed.
    ''' </summary>
    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub
    ''' <summary>
    ''' Builds a report of payments in this series that were voided within the day range. The range
    ''' is filtered on PaymentStatusUpdateOn, the time of the void, not on the receive date.
    ''' </summary>
    Private Sub ButtonVOIDReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVOIDReport.Click
        SqlText = "select * from Airline_Payment_Collection Where PaymentStatus=0 and left(ReceiptNo,2)='" & ReceiptSampleID & "' and PaymentStatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [PaymentStatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()
            End If
            ' If this query fails, the cursor is restored and the method returns before any report
            ' is built.
            da.Fill(ds, "Report")
        Catch myerror As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(myerror.Message)
            Exit Sub
        End Try
        Try
            Dim ReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ReportDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_PaymentCollection.rpt")
            ReportDoc.SetDataSource(ds.Tables("Report"))
            ' Subreport rows add a null barcode column, the entering member's name looked up by
            ' login, and the first Company row cross-joined onto every receipt. The prefix is
            ' passed as a positional parameter, while the dates are built into the text.
            SqlText = "Declare @MoneyReceiptBarCode as varbinary(max)=Null;SELECT *,@MoneyReceiptBarCode as ReceiptNoBarCode, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName  FROM [Airline_Payment_Collection] cross join (select top 1 * from Company) as c Where PaymentStatus=0 and left(ReceiptNo,2)=? and PaymentStatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [PaymentStatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ReceiptSampleID", ReceiptSampleID)
            da.SelectCommand = cmd
            If ds.Tables("SubReport") IsNot Nothing Then
                ds.Tables("SubReport").Clear()
            End If
            da.Fill(ds, "SubReport")
            ' The subreport receives its own data source and parameter values by name. The main
            ' report's values do not reach it on their own, so the date and user parameters are
            ' set a second time for it.
            ReportDoc.Subreports("SubReportMoneyReceipt").SetDataSource(ds.Tables("SubReport"))
            ReportDoc.SetParameterValue("UserName", UserName)
            ReportDoc.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            ReportDoc.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            ReportDoc.SetParameterValue("Company", companyTitle)
            ReportDoc.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"), "SubReportMoneyReceipt")
            ReportDoc.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"), "SubReportMoneyReceipt")
            ReportDoc.SetParameterValue("UserName", UserName, "SubReportMoneyReceipt")

            ' The report opens in the viewer form as a child of the same MDI parent. The cursor is
            ' reset after either outcome of this Try.
            Dim F As New Report
            F.CrystalReportViewer1.ReportSource = ReportDoc
            F.WindowState = FormWindowState.Maximized
            F.MdiParent = Me.MdiParent
            F.Show()
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs after the form is shown, once layout and visibility are settled. When the
    ''' pending-request grid is hidden, the main grid moves to the left edge and widens by that
    ''' grid's width to fill the space.
    ''' </summary>
    Private Sub Airline_Payment_Collection_Edit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If DataGridViewPendingRequest.Visible = False Then
            DataGridView1.Location = New Point(5, DataGridView1.Location.Y)
            DataGridView1.Width = DataGridView1.Width + DataGridViewPendingRequest.Width
        End If
    End Sub
    ''' <summary>
    ''' Loads a single receipt by exact number into the main grid and into the edit boxes, for
    ''' review from the pending-request list. Unlike FillRecords, it sets no row colours and leaves
    ''' the RequestStatus cells empty.
    ''' </summary>
    Private Sub FillRequestRecords(rn As String)
        SqlText = "Select [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[InvoiceNumber],[PNR],[FlightNumber],coalesce([PaymentStatus],0) as [PaymentStatus],coalesce([PaymentStatusUpdateBy],'') as [PaymentStatusUpdateBy],coalesce([PaymentStatusUpdateFor],'') as [PaymentStatusUpdateFor],coalesce([PaymentStatusUpdateOn],'') as [PaymentStatusUpdateOn] FROM [Airline_Payment_Collection] WHERE [ReceiptNo] = ?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ReceiptNo", rn)
        da.SelectCommand = cmd
        If ds.Tables("PaymentCollection") IsNot Nothing Then
            ds.Tables("PaymentCollection").Clear()
        End If
        da.Fill(ds, "PaymentCollection")
        DataGridView1.Rows.Clear()
        With ds.Tables("PaymentCollection")
            Dim R As Integer = 0
            For I = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("ReceiptNo", R).Value = .Rows(I)("ReceiptNo")
                DataGridView1.Item("ReceiveDate", R).Value = .Rows(I)("ReceiveDate")
                DataGridView1.Item("ReceiveFromType", R).Value = .Rows(I)("ReceiveFromType")
                DataGridView1.Item("ReceiveFrom", R).Value = .Rows(I)("ReceiveFrom")
                DataGridView1.Item("Currency", R).Value = .Rows(I)("Currency")
                DataGridView1.Item("CashPayment", R).Value = .Rows(I)("CashPayment")
                DataGridView1.Item("OtherPayment", R).Value = .Rows(I)("OtherPayment")
                DataGridView1.Item("OtherPaymentMethod", R).Value = .Rows(I)("OtherPaymentMethod")
                DataGridView1.Item("OtherPaymentDetails", R).Value = .Rows(I)("OtherPaymentDetails")
                DataGridView1.Item("Note", R).Value = .Rows(I)("Note")
                DataGridView1.Item("EntryBy", R).Value = .Rows(I)("EntryBy")
                DataGridView1.Item("EntryOn", R).Value = .Rows(I)("EntryOn")
                DataGridView1.Item("InvoiceNumber", R).Value = .Rows(I)("InvoiceNumber")
                DataGridView1.Item("PNR", R).Value = .Rows(I)("PNR")
                DataGridView1.Item("FlightNumber", R).Value = .Rows(I)("FlightNumber")
                DataGridView1.Item("PaymentStatus", R).Value = .Rows(I)("PaymentStatus")
                DataGridView1.Item("PaymentStatusUpdateBy", R).Value = .Rows(I)("PaymentStatusUpdateBy")
                DataGridView1.Item("PaymentStatusUpdateFor", R).Value = .Rows(I)("PaymentStatusUpdateFor")
                DataGridView1.Item("PaymentStatusUpdateOn", R).Value = .Rows(I)("PaymentStatusUpdateOn")
                R = R + 1
            Next
        End With

        ' With no matching receipt, the grid is left empty and the edit boxes keep their previous
        ' values.
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim RowIndex As Integer
        RowIndex = DataGridView1.CurrentRow.Index
        Dim isPaymentActive As Boolean = True

        With DataGridView1
            TextBoxReceiptNumber.Text = .Item("ReceiptNo", RowIndex).Value
            TextBoxReceiveDate.Text = .Item("ReceiveDate", RowIndex).FormattedValue
            isPaymentActive = .Item("PaymentStatus", RowIndex).Value
            TextBoxPaymentStatusUpdateFor.Text = .Item("PaymentStatusUpdateFor", RowIndex).Value
            ' Applies the same per-mode button rules as the row-header handlers, so acting on a
            ' pending request behaves as if the row had been clicked.
            If Me.Text = "Prepare EC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MR VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MP VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare IC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            Else
                ButtonVoid.Text = IIf(isPaymentActive = True, "Void", "Unvoid")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Passes the clicked request's ID, which is the receipt number, so the payment can be reviewed
    ''' and then voided or cancelled.
    ''' </summary>
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub
    ''' <summary>
    ''' Rejects a pending request after confirmation. The status is set to 'C', the reason box is
    ''' stored as Remarks and VoidOn is stamped, which removes the request from the pending grid.
    ''' ButtonVoid_Click shows those remarks if the request is sent again.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim sqlStr As String = ""
        Dim RecordCount As Integer
        Dim cmd As New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If NotValidData() = True Then
            Exit Sub
        End If
        ' Answering No leaves the request untouched.
        If MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ' The cancel statement is built only when ButtonVoid's caption is "Void", that is, in an
        ' Edit mode with an active payment loaded.
        If ButtonVoid.Text = "Void" Then
            sqlStr = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy='" & Username & "', RequestStatus='C', Remarks='" & TextBoxPaymentStatusUpdateFor.Text & "' WHERE [Module]='Airline' and [RequestForm]='PaymentCollection' and ID = '" & TextBoxReceiptNumber.Text & "';"
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlStr
        Conn.Open()
        Try
            RecordCount = cmd.ExecuteNonQuery
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxPaymentStatusUpdateFor.Text = ""
        FillRecords()
    End Sub
    ''' <summary>
    ''' Saves the recipient box as the MailTo list for this series. Load and
    ''' SendEmail_PaymentCollection read that same list back.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim sqlStr As String
        Dim RecordCount As Integer
        Dim cmd As New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        sqlStr = "Update [EmailCommunication] set MailTo='" & TextBoxEmailTo.Text & "' Where EmailFor=?"
        ' Rebuilds the settings key from the prefix. "EC" maps to "Airline EBT Payment Collection
        ' Void", and MR gives "Airline MR Payment Collection Void", matching the keys read at load
        ' and when sending.
        cmd.Parameters.AddWithValue("@EmailFor", "Airline " & IIf(ReceiptSampleID = "EC", "EBT", ReceiptSampleID) & " Payment Collection Void")
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlStr
        Conn.Open()
        Try
            RecordCount = cmd.ExecuteNonQuery
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub
    ''' <summary>
    ''' Typing while the grid has focus starts a search. The typed character replaces the search
    ''' text, and the caret goes to the end so further keystrokes in the box append to it.
    ''' </summary>
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        TextBoxSearchValue.Text = e.KeyChar
        TextBoxSearchValue.Focus()
        TextBoxSearchValue.Select(TextBoxSearchValue.Text.Length, 0)
    End Sub
    ''' <summary>
    ''' A single click on a row header loads that row exactly as the double-click handler does,
    ''' including the picker close when Checker is 1.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim RowIndex As Integer
        RowIndex = DataGridView1.CurrentRow.Index
        Dim isPaymentActive As Boolean = True

        With DataGridView1
            TextBoxReceiptNumber.Text = .Item("ReceiptNo", RowIndex).Value
            TextBoxReceiveDate.Text = .Item("ReceiveDate", RowIndex).FormattedValue
            isPaymentActive = .Item("PaymentStatus", RowIndex).Value
            TextBoxPaymentStatusUpdateFor.Text = .Item("PaymentStatusUpdateFor", RowIndex).Value
            If Me.Text = "Prepare EC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MR VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare MP VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            ElseIf Me.Text = "Prepare IC VOID Request" Then
                ButtonVoid.Enabled = IIf(isPaymentActive = True, True, False)
            Else
                ButtonVoid.Text = IIf(isPaymentActive = True, "Void", "Unvoid")
            End If
        End With


        If Checker = 1 Then
            If LastForm = "Airline_PaymentCollection" Then

                If IsDBNull(DataGridView1.Item("ReceiptNo", RowIndex).Value) = True Then
                    Exit Sub
                End If
                localTextBox.Text = DataGridView1.Item("ReceiptNo", RowIndex).Value

            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Has no body, so clicks on cell content do nothing beyond what DataGridView1_CellClick
    ''' already does.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
