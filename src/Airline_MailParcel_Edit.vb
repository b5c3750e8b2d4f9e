' Lists airline mail-parcel records for a date range, lets the user void or unvoid one, or file a
' void request for it, and shows the void requests still open in a second grid. FillRecords fills
' both grids. A row-header click, or a click in the pending grid through FillRequestRecords,
' copies the chosen parcel into TextBoxParcelID, TextBoxParcelDate and
' TextBoxParcelStatusUpdateFor and sets up ButtonVoid. ButtonVoid_Click and ButtonCancel_Click
' work only from those text boxes, so a row must be picked first. A new request ends with
' SendEmail_MailParcel, and ButtonVOIDReport_Click builds a Crystal Reports view of voided
' parcels.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Windows.Forms.DataGridView
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class Airline_MailParcel_Edit
    ''' <summary>
    ''' col is the grid column index the search box filters on; it starts at 0 to match the first
    ''' column header that Load puts in the search group. Checker and LastForm are set only by
    ''' passTextbox and switch the form into picker mode.
    ''' </summary>
    Dim col As Integer = 0, Checker As Integer = 0, LastForm As String = ""
    ''' <summary>
    ''' The caller's text box that receives the picked ParcelID; it stays Nothing unless passTextbox
    ''' was called before the form is used in picker mode.
    ''' </summary>
    Dim localTextBox As TextBox


    ''' <summary>
    ''' Maximizes the form, labels the search group for column 0, clears the cached tables, loads
    ''' the recipient list, hides Void in search mode, shows the email settings only to
    ''' administrators, and then loads the grids.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        ' After this, each fill below creates its table afresh; later calls only clear the rows of
        ' an existing table and reuse it.
        ds.Tables.Clear()

        ' The recipient list comes from the EmailCommunication row keyed 'Airline Mail Parcel
        ' Void'. ButtonEmailSave_Click writes this field back, and SendEmail_MailParcel splits the
        ' text box on commas.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Mail Parcel Void'")
        If Me.Text = "Search MailParcel" Then ButtonVoid.Visible = False

        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)

        FillRecords()

    End Sub

    ''' <summary>
    ''' Loads every parcel whose ParcelDate falls within the chosen days, inclusive. The From day
    ''' starts at 00:00:00 and the To day ends at 23:59:59, so picking the same day for both returns
    ''' that whole day. It then loads the open void requests for the same range.
    ''' </summary>
    Private Sub FillRecords()
        Try
            ' The coalesce calls keep Active and the status columns from being NULL, so the later
            ' Boolean reads and text-box assignments never see DBNull. A parcel with no Active
            ' value comes back as 0 and is treated as voided.
            SqlText = "Select [ParcelID],[ParcelDate],[ParcelSender],[ParcelSenderContact],[ParcelSenderAddress],[ParcelSenderType],[ParcelReceiver],[ParcelReceiverContact],[ParcelReceiverAddress],[TotalBill],[VAT],[Charge],[Discount],[NetBill],[CashPayment],[OtherPayment],[OtherPaymentDetails],[Due],[Remarks],[EntryBy],[EntryOn],[EntryByDesignation], [Sector], [FlightNo],[ChalanIssueAddress],coalesce([Active],0) as [Active],coalesce([StatusUpdateBy],'') as [StatusUpdateBy],coalesce([StatusUpdateFor],'') as [StatusUpdateFor],coalesce([StatusUpdateOn],'') as [StatusUpdateOn] FROM [Airline_Mail_Parcel] WHERE [ParcelDate] >= '" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [ParcelDate] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' Emptying the table before the fill keeps repeated clicks of Show from piling the
            ' previous query's rows onto the new ones.
            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()

            da.Fill(ds, "PaymentCollection")
            ' The grid is rebuilt from scratch. Every fetched row gets a grid row, so sl always
            ' equals i.
            DataGridView1.Rows.Clear()

            Dim sl As Integer = 0
            With ds.Tables("PaymentCollection")
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()

                    DataGridView1.Item("ParcelID", sl).Value = .Rows(i).Item("ParcelID")
                    DataGridView1.Item("ParcelDate", sl).Value = .Rows(i).Item("ParcelDate")
                    DataGridView1.Item("ParcelSender", sl).Value = .Rows(i).Item("ParcelSender")
                    DataGridView1.Item("ParcelReceiver", sl).Value = .Rows(i).Item("ParcelReceiver")
                    DataGridView1.Item("TotalBill", sl).Value = .Rows(i).Item("TotalBill")
                    DataGridView1.Item("VAT", sl).Value = .Rows(i).Item("VAT")
                    DataGridView1.Item("Discount", sl).Value = .Rows(i).Item("Discount")
                    DataGridView1.Item("NetBill", sl).Value = .Rows(i).Item("NetBill")
                    DataGridView1.Item("CashPayment", sl).Value = .Rows(i).Item("CashPayment")
                    DataGridView1.Item("EntryBy", sl).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("EntryOn", sl).Value = .Rows(i).Item("EntryOn")
                    DataGridView1.Item("Sector", sl).Value = .Rows(i).Item("Sector")
                    DataGridView1.Item("ChalanIssueAddress", sl).Value = .Rows(i).Item("ChalanIssueAddress")
                    DataGridView1.Item("FlightNo", sl).Value = .Rows(i).Item("FlightNo")
                    DataGridView1.Item("Active", sl).Value = .Rows(i).Item("Active")
                    DataGridView1.Item("StatusUpdateBy", sl).Value = .Rows(i).Item("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", sl).Value = .Rows(i).Item("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", sl).Value = .Rows(i).Item("StatusUpdateOn")

                    ' Active parcels stay white and voided ones turn light yellow, so after a Void
                    ' the refreshed grid shows the change at once.
                    If .Rows(i).Item("Active") Then
                        DataGridView1.Rows(sl).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(sl).DefaultCellStyle.BackColor = Color.LightYellow
                    End If

                    sl += 1
                Next
            End With


            'For Request Pending Request
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='MailParcel' and EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "' and VoidOn is Null"
            ' A request counts as pending while VoidOn is NULL. Void and Cancel both stamp VoidOn,
            ' which removes the request from this list, and Unvoid sets it back to NULL, so the
            ' request shows here again.
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If ds.Tables("VoidRequest") IsNot Nothing Then ds.Tables("VoidRequest").Clear()

            da.Fill(ds, "VoidRequest")
            DataGridViewPendingRequest.Rows.Clear()


            With ds.Tables("VoidRequest")
                sl = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()

                    ' ID holds the parcel ID, because the request INSERT stores TextBoxParcelID
                    ' there. DataGridViewPendingRequest_CellContentClick passes it to
                    ' FillRequestRecords as a ParcelID.
                    DataGridViewPendingRequest.Item("ID", sl).Value = .Rows(i).Item("ID")
                    DataGridViewPendingRequest.Item("RequestFor", sl).Value = .Rows(i).Item("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", sl).Value = .Rows(i).Item("EntryBy")
                    sl += 1
                Next
            End With

        Catch ex As Exception
            ' If the first query succeeds and the second fails, the parcel grid has already been
            ' rebuilt while the pending grid keeps its old rows.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the current row into the edit boxes and sets up ButtonVoid. In picker mode it also
    ''' hands the ParcelID back to the caller and closes the form.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' An empty grid has no current row, so the handler stops here.
        If DataGridView1.Rows.Count < 1 Then Exit Sub

        ' Uses CurrentRow rather than e.RowIndex, so it relies on the header click having made
        ' that row current.
        Dim CurrentSelectedRowIndex As Integer = DataGridView1.CurrentRow.Index
        Dim ParcelActiveOrVoid As Boolean = True
        With DataGridView1
            ' These text boxes are the only input ButtonVoid_Click, ButtonCancel_Click and the
            ' email use. The date takes FormattedValue, so the displayed text is what is later
            ' sent as the request Date.
            TextBoxParcelID.Text = .Item("ParcelID", CurrentSelectedRowIndex).Value
            TextBoxParcelDate.Text = .Item("ParcelDate", CurrentSelectedRowIndex).FormattedValue
            ' Converting to Boolean is safe here because the load query turns a NULL Active into
            ' 0.
            ParcelActiveOrVoid = .Item("Active", CurrentSelectedRowIndex).Value

            TextBoxParcelStatusUpdateFor.Text = .Item("StatusUpdateFor", CurrentSelectedRowIndex).Value

            ' The caption picks the mode. In "Prepare VOID Request" mode the label stays as it is
            ' and the button is enabled only for an active parcel. In the other modes the label
            ' switches between Void and Unvoid, which is what ButtonVoid_Click branches on.
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(ParcelActiveOrVoid = True, True, False)
            Else
                ButtonVoid.Text = IIf(ParcelActiveOrVoid = True, "Void", "Unvoid")
            End If

        End With

        ' Picker mode: when opened with Checker 1 from "Airline_MailParcel", the ID goes to the
        ' caller's text box. With Checker 1 and any other LastForm, the form just closes.
        If Checker = 1 Then
            If LastForm = "Airline_MailParcel" Then
                If IsDBNull(DataGridView1.Item("ParcelID", CurrentSelectedRowIndex).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("ParcelID", CurrentSelectedRowIndex).Value
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns True and focuses the first empty field. Both the ID and the date are required, and
    ''' because of Trim a value of only spaces counts as empty.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelID.Focus()
        ElseIf Trim(TextBoxParcelDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelDate.Focus()
        Else
            NotValidData = False
        End If
    End Function

    ''' <summary>
    ''' Hides every row whose value in column col does not contain the typed text, ignoring case.
    ''' Both sides are upper-cased and wrapped in * for Like, so typing "dha" builds "*DHA*", which
    ''' matches "Dhaka". Emptying the box builds "**", which matches every row and shows them all
    ''' again. Nothing is filtered while the search column's header is "Barcode Qty".
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then Exit Sub
        Dim str As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Visible = IIf(DataGridView1.Item(col, i).Value.ToString.ToUpper Like str, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern leaves the rows as they were until the text is valid again.
        End Try
    End Sub

    ''' <summary>
    ''' Header row and row-header clicks are ignored. A cell click changes the search column and,
    ''' on the row of the parcel loaded by the row header, updates the Void button.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = -1 Then Exit Sub

        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        ' Only the column changes here; the current search text is not re-applied until it is
        ' edited again.
        col = e.ColumnIndex

        ' The Void button is updated only when the clicked row is the parcel already loaded into
        ' the edit boxes, so clicking another row cannot change the action for the loaded parcel.
        If Convert.ToString(DataGridView1.Item("ParcelID", e.RowIndex).Value) <> TextBoxParcelID.Text Then Exit Sub
        If Me.Text = "Prepare VOID Request" Then
            ButtonVoid.Enabled = IIf(DataGridView1.Item("Active", e.RowIndex).Value, True, False)
        Else
            ButtonVoid.Text = IIf(DataGridView1.Item("Active", e.RowIndex).Value, "Void", "Unvoid")
        End If

    End Sub

    ''' <summary>
    ''' One handler covers three actions, picked by the button label, and each builds one batch for
    ''' cmdUpdate. Void marks the parcel inactive, closes its request, and for a corporate sender
    ''' lowers the customer's CurrentCredit by NetBill. Unvoid reverses all of that and clears the
    ''' request so it shows as pending again. Send VOID Request inserts a request unless one already
    ''' exists.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim SQL As String = "", i As Integer
        ' The command starts with whatever SqlText holds, but its CommandText is replaced just
        ' before it runs.
        Dim cmdUpdate As OleDbCommand = New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If NotValidData() = True Then Exit Sub

        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Dim BillingPartyName As String = ""
        Dim PayableAmount As Double = 0
        ' The parcel is read again from the database, not from the grid, so the sender type and
        ' NetBill are the stored values.
        SqlText = "select * from Airline_Mail_Parcel Where ParcelID =?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ParcelID", TextBoxParcelID.Text)
        da.SelectCommand = cmd
        ds.EnforceConstraints = False
        If ds.Tables("ParcelStatus") IsNot Nothing Then ds.Tables("ParcelStatus").Clear()
        da.Fill(ds, "ParcelStatus")

        ' Only a Corporate sender touches credit. For example, with NetBill 1200, Void runs
        ' CurrentCredit = coalesce(CurrentCredit,0) - 1200, so a NULL credit becomes -1200. Unvoid
        ' adds the same 1200 back.
        If ds.Tables("ParcelStatus").Rows(0)("ParcelSenderType") = "Corporate" Then
            BillingPartyName = ds.Tables("ParcelStatus").Rows(0)("ParcelSender")
            PayableAmount = ds.Tables("ParcelStatus").Rows(0)("NetBill")
        End If

        'If Void
        If ButtonVoid.Text = "Void" Then
            ' The two statements run as one batch. The second stamps VoidOn and VoidBy on the
            ' matching request, which drops it from the pending list.
            SQL = "UPDATE [Airline_Mail_Parcel] " &
                        "SET [Active] = 0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() " &
                        "WHERE  ParcelID = ?; " &
                        "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='Airline' and [RequestForm]='MailParcel' and ID = ?;"
            ' OleDb matches ? placeholders by position, not by the names given here, so these
            ' calls must follow the order of the ? marks in SQL. Both parcel-ID values fill the
            ' ParcelID and request ID placeholders.
            cmdUpdate.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmdUpdate.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmdUpdate.Parameters.AddWithValue("@ParcelID", TextBoxParcelID.Text)
            cmdUpdate.Parameters.AddWithValue("@VoidBy", UserName)
            cmdUpdate.Parameters.AddWithValue("@RequestID", TextBoxParcelID.Text)

            ' The credit statement is appended last, so its amount and customer parameters must
            ' also be added last.
            If BillingPartyName <> "" Then
                SQL += " Update Customer Set CurrentCredit=coalesce(CurrentCredit,0)-? Where Customer_Name=?;"
                cmdUpdate.Parameters.AddWithValue("@PayableAmount", PayableAmount)
                cmdUpdate.Parameters.AddWithValue("@CustomerName", BillingPartyName)
            End If
        End If

        'If Un Void
        If ButtonVoid.Text = "Unvoid" Then
            ' Clearing VoidOn, VoidBy, RequestStatus and Remarks puts the request back in the
            ' pending list. A later Send VOID Request lookup then reads its status as 'W'.
            SQL = "UPDATE [Airline_Mail_Parcel] " &
                        "SET Active = 1, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() " &
                        "WHERE  ParcelID = ?; " &
                        "UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='MailParcel' and ID = ?;"
            cmdUpdate.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmdUpdate.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmdUpdate.Parameters.AddWithValue("@ParcelID", TextBoxParcelID.Text)
            cmdUpdate.Parameters.AddWithValue("@RequestID", TextBoxParcelID.Text)

            If BillingPartyName <> "" Then
                SQL += " Update Customer Set CurrentCredit=coalesce(CurrentCredit,0)+? Where Customer_Name=?;"
                cmdUpdate.Parameters.AddWithValue("@PayableAmount", PayableAmount)
                cmdUpdate.Parameters.AddWithValue("@CustomerName", BillingPartyName)
            End If
        End If

        ' Looks for an earlier request with the same parcel ID and date. A NULL RequestStatus
        ' reads as 'W' (waiting) and NULL Remarks as an empty string.
        If ButtonVoid.Text = "Send VOID Request" Then
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='MailParcel' and ID= ? and [Date]=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
            ' The INSERT below stores the same date text, so a repeat request for the same parcel
            ' finds the first one.
            cmd.Parameters.AddWithValue("@Date", TextBoxParcelDate.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("VoidRequestStatus") IsNot Nothing Then ds.Tables("VoidRequestStatus").Clear()
            da.Fill(ds, "VoidRequestStatus")

            ' With no earlier request, a new one is queued. Otherwise the stored status is
            ' reported and nothing runs: 'C' comes from ButtonCancel_Click and shows its remarks,
            ' 'W' means still open, and a stored empty status reads as approved. Any other status
            ' exits without a message.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                SQL = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','MailParcel',?,?,?,?)"
                cmdUpdate.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
                cmdUpdate.Parameters.AddWithValue("@Date", TextBoxParcelDate.Text)
                cmdUpdate.Parameters.AddWithValue("@RequestFor", TextBoxParcelStatusUpdateFor.Text)
                cmdUpdate.Parameters.AddWithValue("@EntryBy", UserName)
            Else
                Dim RequestStatus As String = ds.Tables("VoidRequestStatus").Rows(0)("RequestStatus")
                If RequestStatus = "" Then MessageBox.Show("Request already approved")

                If RequestStatus = "C" Then MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0)("Remarks"))

                If RequestStatus = "W" Then MessageBox.Show("Request pending")

                Exit Sub
            End If
        End If

        cmdUpdate.CommandType = CommandType.Text
        cmdUpdate.CommandText = SQL

        ' The connection is open only around this one execution and is closed on both the success
        ' path and the failure path.
        Conn.Open()
        Try
            i = cmdUpdate.ExecuteNonQuery

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' Reloading refreshes the row shading and the pending list. FillRecords leaves the edit
        ' text boxes alone, so the email that follows still has the parcel's details. The reason
        ' box is cleared only after that, because the email body includes it.
        FillRecords()

        If ButtonVoid.Text = "Send VOID Request" Then SendEmail_MailParcel()
        TextBoxParcelStatusUpdateFor.Text = ""

    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub


    ''' <summary>
    ''' Puts the form into picker mode. With pchecker 1 and pLastForm "Airline_MailParcel", a
    ''' row-header click writes the ParcelID into ptxtBox and closes the form.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As System.Windows.Forms.TextBox, pchecker As Integer, pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub

    ''' <summary>
    ''' Resends the notice using whatever the edit text boxes hold at that moment.
    ''' </summary>
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub

    ''' <summary>
    ''' A row for 'Airline Mail Parcel Void' must exist in EmailCommunication. The port falls back
    ''' to 587 when it is NULL.
    ''' </summary>
    Private Sub SendEmail_MailParcel()
        ' Reads the SMTP settings row, builds a client, appends the parcel and user details to the
        ' stored body, and sends one message per valid address in TextBoxEmailTo. The recipients
        ' come from the text box, not from the stored MailTo, so unsaved edits there still take
        ' effect.
        Dim SmtpMail As Net.Mail.SmtpClient = Nothing
        Try
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Mail Parcel Void'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()

            da.Fill(ds, "EmailCommunicationTable")

            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            ' These direct string conversions throw on a NULL field, and the exception goes to the
            ' Catch, which shows it. SMTPHost goes through ToString, so a NULL host becomes an
            ' empty string.
            Dim NetworkCredentialUserName As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Dim NetworkCredentialPassword As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            Dim SMTPHost As String = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString().Trim()
            Dim SMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
            Dim MailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            Dim MailSubject As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            Dim MailBody As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

            ' For one specific host name, the client gets only the host and the credentials,
            ' keeping its default port and no SSL. Every other host gets SSL, explicit
            ' credentials, the stored port and network delivery.
            If SMTPHost = "mail.belnelor.example" Then
                SmtpMail = New Net.Mail.SmtpClient(SMTPHost)
                SmtpMail.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
            Else
                SmtpMail = New Net.Mail.SmtpClient
                SmtpMail.EnableSsl = True
                SmtpMail.UseDefaultCredentials = False
                SmtpMail.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
                SmtpMail.Host = SMTPHost
                SmtpMail.Port = SMTPPort
                SmtpMail.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
            End If

            Dim Subject As String = MailSubject
            Dim Body As String = MailBody
            Dim From As String = MailFrom


            ' For example, a stored body "Void request" gains the lines "ID:..", "Date: ..", "For:
            ' ..", "Request By: full name (login)" and "Designation: ..", in that order.
            Body = Body & vbCrLf & "ID:" & TextBoxParcelID.Text & vbCrLf & "Date: " & TextBoxParcelDate.Text &
                    vbCrLf & "For: " & TextBoxParcelStatusUpdateFor.Text &
                    vbCrLf & "Request By: " & UserFullName & " (" & UserName & ")" &
                    vbCrLf & "Designation: " & UserDesignation

            Dim i As Integer = 0, rex As New RegexUtilities
            ' The list is split on commas and each entry is trimmed. An entry that fails
            ' IsValidEmail is skipped without a message. An error in Send jumps to the Catch, so
            ' the addresses after it get nothing.
            For Each EmailAddress In TextBoxEmailTo.Text.ToString.Split(",")

                If rex.IsValidEmail(EmailAddress.Trim) Then
                    Dim Mail As New Net.Mail.MailMessage(From, EmailAddress.Trim, Subject, Body)
                    SmtpMail.Send(Mail)
                    Mail.Dispose()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' This also runs after the early Exit Sub, when the client is still Nothing, which is
            ' why it is checked first.
            If SmtpMail IsNot Nothing Then SmtpMail.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited recipient list back to the 'Airline Mail Parcel Void' settings row.
    ''' SendEmail_MailParcel reads recipients from the text box itself, so saving matters only for
    ''' the next time the form loads.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim SQL As String, i As Integer
        ' This local command hides the shared one, and its text is replaced before it runs.
        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        SQL = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Mail Parcel Void'"
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SQL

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
    End Sub

    ''' <summary>
    ''' When the pending-request grid is hidden at first show, the main grid moves to x = 5 and
    ''' takes over its width.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If DataGridViewPendingRequest.Visible = False Then
            DataGridView1.Location = New Point(5, DataGridView1.Location.Y)
            DataGridView1.Width = DataGridView1.Width + DataGridViewPendingRequest.Width
        End If
    End Sub

    ''' <summary>
    ''' Selects parcels voided within the range, filtering on StatusUpdateOn, the status change
    ''' time, not on ParcelDate. The main report is bound to these rows.
    ''' </summary>
    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click
        SqlText = "select * from Airline_Mail_Parcel Where Active=0 and StatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [StatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")

        Catch ex As OleDbException

            ' Only OleDb errors are caught here. The cursor is reset before leaving, because the
            ' reset at the end of the method would be skipped.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try


            ' The .rpt file must sit under ResourcePath\Reports, and it must contain a subreport
            ' named "SubReportParcel" and the parameters set below.
            Dim objRpt As ReportDocument = New ReportDocument
            objRpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID.rpt")
            objRpt.SetDataSource(ds.Tables("Report"))

            ' The subreport data joins each voided parcel to its items and adds airport names by
            ' city code, item name and unit, member names for four login columns, and the first
            ' Company row on every line. @PB is declared but never set, so ParcelIDBarCode is
            ' always NULL.
            SqlText = "declare @PB as varbinary(max); " &
"select *,(select AirportName from Airline_City Where CityCode=ORG) as Origin_AirportName," &
"(select AirportName from Airline_City Where CityCode=DEST) as Destination_AirportName," &
 "@PB as ParcelIDBarCode, (select ItemNameDisplay from Airline_Items where ItemCode=i.Item) as ItemName, (select ItemUnit from Airline_Items where ItemCode=i.Item) as ItemUnit, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName, (select top 1 MemberName from Members Where LoginName=LoadBy) as LoadByName, (select top 1 MemberName from Members Where LoginName=DestinationReceiveBy) as DestinationReceiveByName, (select top 1 MemberName from Members Where LoginName=CustomerReceiveBy) as CustomerReceiveByName " &
 "from Airline_Mail_Parcel as p inner join Airline_Mail_Parcel_Items as i on p.ParcelID=i.ParcelID " &
 "Cross Join (select top 1 * from Company) c " &
"Where p.ParcelID in (select ParcelID from Airline_Mail_Parcel where Active=0 and StatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [StatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "')"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("SubReport") IsNot Nothing Then ds.Tables("SubReport").Clear()
            da.Fill(ds, "SubReport")
            objRpt.Subreports("SubReportParcel").SetDataSource(ds.Tables("SubReport"))

            objRpt.SetParameterValue("UserName", UserName)
            objRpt.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            objRpt.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            objRpt.SetParameterValue("Company", companyTitle)
            objRpt.SetParameterValue("ReportText", "", "SubReportParcel")

            ' The viewer opens as a non-modal child of the same MDI parent, so the cursor is reset
            ' right after it appears.
            Dim rptViewer As New Report

            rptViewer.CrystalReportViewer1.ReportSource = objRpt

            rptViewer.WindowState = FormWindowState.Maximized
            rptViewer.MdiParent = Me.MdiParent
            rptViewer.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clicking a pending request narrows the main grid to that parcel and loads it for action.
    ''' </summary>
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Repeats FillRecords' column list and row copy but selects one ParcelID and skips the row
    ''' shading. It then loads the current row into the edit boxes the way the row-header handlers
    ''' do, but never closes the form in picker mode. The grid keeps only this parcel until Show
    ''' reloads the range.
    ''' </summary>
    Private Sub FillRequestRecords(rn As String)
        Try
            SqlText = "Select [ParcelID],[ParcelDate],[ParcelSender],[ParcelSenderContact],[ParcelSenderAddress],[ParcelSenderType],[ParcelReceiver],[ParcelReceiverContact],[ParcelReceiverAddress],[TotalBill],[VAT],[Charge],[Discount],[NetBill],[CashPayment],[OtherPayment],[OtherPaymentDetails],[Due],[Remarks],[EntryBy],[EntryOn],[EntryByDesignation], [Sector], [FlightNo],[ChalanIssueAddress],coalesce([Active],0) as [Active],coalesce([StatusUpdateBy],'') as [StatusUpdateBy],coalesce([StatusUpdateFor],'') as [StatusUpdateFor],coalesce([StatusUpdateOn],'') as [StatusUpdateOn] FROM [Airline_Mail_Parcel] WHERE [ParcelID]=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ParcelID", rn)
            da.SelectCommand = cmd

            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()

            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()

            Dim sl As Integer = 0
            With ds.Tables("PaymentCollection")
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()

                    DataGridView1.Item("ParcelID", sl).Value = .Rows(i).Item("ParcelID")
                    DataGridView1.Item("ParcelDate", sl).Value = .Rows(i).Item("ParcelDate")
                    DataGridView1.Item("ParcelSender", sl).Value = .Rows(i).Item("ParcelSender")
                    DataGridView1.Item("ParcelReceiver", sl).Value = .Rows(i).Item("ParcelReceiver")
                    DataGridView1.Item("TotalBill", sl).Value = .Rows(i).Item("TotalBill")
                    DataGridView1.Item("VAT", sl).Value = .Rows(i).Item("VAT")
                    DataGridView1.Item("Discount", sl).Value = .Rows(i).Item("Discount")
                    DataGridView1.Item("NetBill", sl).Value = .Rows(i).Item("NetBill")
                    DataGridView1.Item("CashPayment", sl).Value = .Rows(i).Item("CashPayment")
                    DataGridView1.Item("EntryBy", sl).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("EntryOn", sl).Value = .Rows(i).Item("EntryOn")
                    DataGridView1.Item("Sector", sl).Value = .Rows(i).Item("Sector")
                    DataGridView1.Item("ChalanIssueAddress", sl).Value = .Rows(i).Item("ChalanIssueAddress")
                    DataGridView1.Item("FlightNo", sl).Value = .Rows(i).Item("FlightNo")
                    DataGridView1.Item("Active", sl).Value = .Rows(i).Item("Active")
                    DataGridView1.Item("StatusUpdateBy", sl).Value = .Rows(i).Item("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", sl).Value = .Rows(i).Item("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", sl).Value = .Rows(i).Item("StatusUpdateOn")

                    sl += 1
                Next
            End With

            ' With no matching parcel the grid stays empty and the edit boxes keep their earlier
            ' values.
            If DataGridView1.Rows.Count < 1 Then Exit Sub

            Dim CurrentSelectedRowIndex As Integer = DataGridView1.CurrentRow.Index
            Dim ParcelActiveOrVoid As Boolean = True
            With DataGridView1
                TextBoxParcelID.Text = .Item("ParcelID", CurrentSelectedRowIndex).Value
                TextBoxParcelDate.Text = .Item("ParcelDate", CurrentSelectedRowIndex).FormattedValue
                ParcelActiveOrVoid = .Item("Active", CurrentSelectedRowIndex).Value

                TextBoxParcelStatusUpdateFor.Text = .Item("StatusUpdateFor", CurrentSelectedRowIndex).Value

                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(ParcelActiveOrVoid = True, True, False)
                Else
                    ButtonVoid.Text = IIf(ParcelActiveOrVoid = True, "Void", "Unvoid")
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects the open request for the loaded parcel. Only the Void label builds the statement,
    ''' which stamps VoidOn, VoidBy, RequestStatus 'C' and Remarks from the reason box. The parcel
    ''' itself stays active. The request drops off the pending list, and a later Send VOID Request
    ''' reports it as not approved along with these remarks.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim SQL As String = "", i As Integer
        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If NotValidData() = True Then Exit Sub

        If MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        If ButtonVoid.Text = "Void" Then
            SQL = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]='MailParcel' and ID = ?;"
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@Remarks", TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SQL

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

        TextBoxParcelStatusUpdateFor.Text = ""
        FillRecords()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Same steps as the double-click handler, so in picker mode a single click on the row header
    ''' already returns the ID and closes the form.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If DataGridView1.Rows.Count < 1 Then Exit Sub

        Dim CurrentSelectedRowIndex As Integer = DataGridView1.CurrentRow.Index
        Dim ParcelActiveOrVoid As Boolean = True
        With DataGridView1
            TextBoxParcelID.Text = .Item("ParcelID", CurrentSelectedRowIndex).Value
            TextBoxParcelDate.Text = .Item("ParcelDate", CurrentSelectedRowIndex).FormattedValue
            ParcelActiveOrVoid = .Item("Active", CurrentSelectedRowIndex).Value

            TextBoxParcelStatusUpdateFor.Text = .Item("StatusUpdateFor", CurrentSelectedRowIndex).Value

            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(ParcelActiveOrVoid = True, True, False)
            Else
                ButtonVoid.Text = IIf(ParcelActiveOrVoid = True, "Void", "Unvoid")
            End If

        End With

        If Checker = 1 Then
            If LastForm = "Airline_MailParcel" Then
                If IsDBNull(DataGridView1.Item("ParcelID", CurrentSelectedRowIndex).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("ParcelID", CurrentSelectedRowIndex).Value
            End If
            Me.Close()
        End If
    End Sub
End Class
