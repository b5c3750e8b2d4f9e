' Lists airline bank deposits for a date range, lets a user void or unvoid a deposit or file a
' void request for it, and mails that request to configured recipients. FillRecords fills the main
' grid and the pending-request grid through the shared data set, adapter and command. Selecting a
' row copies its ID, date and reason into the text boxes that ButtonVoid_Click and
' ButtonCancel_Click then read; the row is picked by a row-header double-click, or by a click in
' the pending grid that goes through FillRequestRecords. The form's caption picks the mode:
' "Search BankDeposit" hides the action button, "Prepare VOID Request" enables it only for active
' deposits, and any other caption switches its text between Void and Unvoid. The void and cancel
' handlers open the shared connection around one command and reload the grids after it succeeds.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Screen over Airline_CollectionBankDeposit and its rows in AlnoLia_VOID_Requests. A void request
''' is stored under the deposit's own DepositID, so a request ID and a deposit ID are the same value
''' throughout this class.
''' </summary>
Public Class Airline_CollectionBankDeposit_Edit
    ''' <summary>
    ''' Index of the grid column that the search box filters on; 0 matches the column named in the
    ''' search caption at load, and a content click in DataGridView1 changes it.
    ''' </summary>
    Dim col As Integer = 0
    ''' <summary>
    ''' Set by passTextbox; a value of 1 makes a row-header double-click close this form, after
    ''' first handing the chosen DepositID back when LastForm names the bank-deposit form.
    ''' </summary>
    Dim Checker As Integer = 0
    Dim LastForm As String = ""
    ''' <summary>
    ''' Caller's text box that receives the DepositID in that picker mode; it stays Nothing unless
    ''' passTextbox was called.
    ''' </summary>
    Dim localTextBox As TextBox

    Private Sub Airline_CollectionBankDeposit_Edit_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        ' Removes every table from the shared data set, so each Fill on this form creates its
        ' table fresh.
        RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        ' The recipient list comes from the same EmailCommunication row that ButtonEmailSave_Click
        ' updates and SendEmail_MailParcel reads.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Bank Deposit Void'")
        If Me.Text = "Search BankDeposit" Then
            ButtonVoid.Visible = False
        End If
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)
        FillRecords()
    End Sub

    ''' <summary>
    ''' Refills both grids from the shared adapter: first the deposits dated within the picked
    ''' range, then this form's void requests entered in the same range that have no VoidOn yet, so
    ''' handled requests drop out of the pending list.
    ''' </summary>
    Private Sub FillRecords()
        Try
            ' The range runs from the start of the From day to 23:59:59 of the To day, both ends
            ' inclusive, so From and To on the same date cover that whole day. DepositByName is
            ' looked up in Members by the login stored in DepositBy.
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from [Airline_CollectionBankDeposit] Where DepositDate>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and DepositDate<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing before Fill stops earlier results from piling up in the reused table; on
            ' the first run the table does not exist yet, and Fill creates it.
            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()

            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim i2 As Integer = 0
                For i1 As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("DepositID", i2).Value = .Rows(i1)("DepositID")
                    DataGridView1.Item("DepositBy", i2).Value = .Rows(i1)("DepositByName") & " - " & .Rows(i1)("DepositBy")
                    DataGridView1.Item("DepositByDesignation", i2).Value = .Rows(i1)("DepositByDesignation")
                    DataGridView1.Item("DepositByDepartment", i2).Value = .Rows(i1)("DepositByDepartment")
                    DataGridView1.Item("DepositBankName", i2).Value = .Rows(i1)("DepositBankName")
                    DataGridView1.Item("DepositBankAccount", i2).Value = .Rows(i1)("DepositBankAccount")
                    DataGridView1.Item("DepositDate", i2).Value = .Rows(i1)("DepositDate")
                    DataGridView1.Item("EntryBy", i2).Value = .Rows(i1)("EntryBy")
                    DataGridView1.Item("EntryOn", i2).Value = .Rows(i1)("EntryOn")
                    DataGridView1.Item("dgvDepositAmount", i2).Value = .Rows(i1)("DepositAmount")
                    DataGridView1.Item("DepositStatus", i2).Value = .Rows(i1)("DepositStatus")
                    DataGridView1.Item("Remarks", i2).Value = .Rows(i1)("Remarks")
                    DataGridView1.Item("StatusUpdateBy", i2).Value = .Rows(i1)("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", i2).Value = .Rows(i1)("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", i2).Value = .Rows(i1)("StatusUpdateOn")
                    DataGridView1.Item("BankReconciliationStatus", i2).Value = .Rows(i1)("BankReconciliationStatus")
                    DataGridView1.Item("BankReconciliationBy", i2).Value = .Rows(i1)("BankReconciliationBy")

                    ' DepositStatus is true for an active deposit and false once voided; voided
                    ' rows get a light yellow background.
                    If .Rows(i1)("DepositStatus") Then
                        DataGridView1.Rows(i2).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(i2).DefaultCellStyle.BackColor = Color.LightYellow
                    End If
                    i2 = i2 + 1
                Next
            End With

            ' Only Airline/BankDeposit requests with a null VoidOn are listed. Void and cancel
            ' both set VoidOn, and Unvoid clears it, which brings a request back into this list.
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='BankDeposit' and EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "' and VoidOn is Null"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("VoidRequest") IsNot Nothing Then ds.Tables("VoidRequest").Clear()

            da.Fill(ds, "VoidRequest")
            DataGridViewPendingRequest.Rows.Clear()
            With ds.Tables("VoidRequest")
                Dim i2 As Integer = 0
                For i1 As Integer = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()
                    ' ID here holds the deposit's DepositID, which
                    ' DataGridViewPendingRequest_CellContentClick passes to FillRequestRecords.
                    DataGridViewPendingRequest.Item("ID", i2).Value = .Rows(i1)("ID")
                    DataGridViewPendingRequest.Item("RequestFor", i2).Value = .Rows(i1)("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", i2).Value = .Rows(i1)("EntryBy")
                    i2 = i2 + 1
                Next
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True and focuses the first empty box among ID and date, both of which row selection
    ''' fills; both must be non-blank before any void or cancel write.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelID.Focus()
            Exit Function
        ElseIf Trim(TextBoxParelDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParelDate.Focus()
            Exit Function
        End If
        NotValidData = False
    End Function
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then Exit Sub
        ' The pattern and each cell are both upper-cased, so the Like match ignores case. Typing
        ' "ab" gives "*AB*", which keeps a row whose cell holds "xaby" and hides one holding "xy".
        ' A null cell converts to an empty string, so it is hidden for any non-empty search text.
        Dim SearchValue As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i1 As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i1).Visible = IIf(Convert.ToString(DataGridView1.Item(col, i1).Value).ToUpper Like SearchValue, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern leaves the rows as they were until the text is valid again.
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the deposit in the ID box according to the button's current text (Void, Unvoid or
    ''' Send VOID Request); row selection and the form caption set that text.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim SqlText1 As String = ""
        Dim affectedRows As Integer
        ' Created with whatever SqlText last held; parameters are added next, and CommandText is
        ' replaced with SqlText1 just before execution.
        Dim cmd1 As New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)

        If NotValidData() = True Then
            Exit Sub
        End If


        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Void marks the deposit inactive and closes its void request in one batch, matching the
        ' request on the DepositID. OleDb binds the ? marks by position, not by parameter name, so
        ' the AddWithValue calls must follow the order of the ? marks; this is why the ID box is
        ' added twice.
        If ButtonVoid.Text = "Void" Then
            SqlText1 = "UPDATE [Airline_CollectionBankDeposit] SET [DepositStatus] = 0" & _
            ", StatusUpdateFor=?" & _
            ", StatusUpdateBy=?" & _
            ", StatusUpdateOn=getdate() " & _
            "WHERE  DepositID = ?; " & _
            "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? " & _
            "WHERE [Module]='Airline' and [RequestForm]='BankDeposit' and ID = ?;"
            cmd1.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmd1.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd1.Parameters.AddWithValue("@DepositID", TextBoxParcelID.Text)
            cmd1.Parameters.AddWithValue("@VoidBy", UserName)
            cmd1.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        ElseIf ButtonVoid.Text = "Unvoid" Then
            ' Unvoid reactivates the deposit and resets VoidOn, VoidBy, RequestStatus and Remarks
            ' on its request, so FillRecords lists it as pending again and the lookup below reads
            ' it as status W.
            SqlText1 = "UPDATE [Airline_CollectionBankDeposit] SET DepositStatus = 1" & _
            ", StatusUpdateFor=?" & _
            ", StatusUpdateBy=?" & _
            ", StatusUpdateOn=getdate() " & _
            "WHERE  DepositID = ?; " & _
            "UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='BankDeposit' and ID = ?;"
            cmd1.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmd1.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmd1.Parameters.AddWithValue("@DepositID", TextBoxParcelID.Text)
            cmd1.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)

        ElseIf ButtonVoid.Text = "Send VOID Request" Then
            ' Looks for an existing request with this ID and date; a null RequestStatus comes back
            ' as W and a null Remarks as an empty string.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='BankDeposit' and ID= ? and [Date]=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
            cmd.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("VoidRequestStatus") IsNot Nothing Then ds.Tables("VoidRequestStatus").Clear()

            da.Fill(ds, "VoidRequestStatus")
            ' With no existing row, a new request is inserted; only the listed columns are
            ' written, so VoidOn stays null and the request appears in the pending grid.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                SqlText1 = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) " & _
                "VALUES ('Airline','BankDeposit',?,?,?,?)"
                cmd1.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
                cmd1.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
                cmd1.Parameters.AddWithValue("@RequestFor", TextBoxParcelStatusUpdateFor.Text)
                cmd1.Parameters.AddWithValue("@EntryBy", UserName)
            Else
                ' An existing request stops the send. An empty status reports it approved, C
                ' reports it cancelled along with its remarks, and W (which includes a null
                ' status) reports it pending; any other value exits without a message.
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
        cmd1.CommandType = CommandType.Text
        cmd1.CommandText = SqlText1
        ' The connection is open only for the write and is closed on both the error path and the
        ' success path; on error the grids are not reloaded and no mail is sent.
        Conn.Open()
        Try
            affectedRows = cmd1.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' The grids reload first and the mail goes out next. The For box is cleared last because
        ' SendEmail_MailParcel copies that box's text into the message body.
        FillRecords()
        If ButtonVoid.Text = "Send VOID Request" Then
            SendEmail_MailParcel()
        End If
        TextBoxParcelStatusUpdateFor.Text = ""
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub
    ''' <summary>
    ''' Stores the caller's text box, the checker value and the calling form's name, which
    ''' DataGridView1_RowHeaderMouseDoubleClick uses to return a DepositID.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, ByVal pchecker As Integer, ByVal pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub

    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub
    ''' <summary>
    ''' Builds one SMTP client from this form's EmailCommunication row and sends the void-request
    ''' details, one message per valid address in the recipient box. Any failure shows the full
    ''' exception text, and the client is disposed in Finally.
    ''' </summary>
    Private Sub SendEmail_MailParcel()
        Dim SmtpMail As System.Net.Mail.SmtpClient = Nothing
        Try

            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Bank Deposit Void'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' With no settings row, the user gets a message and no mail is sent.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then

                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            Dim NetworkCredentialUserName As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Dim NetworkCredentialPassword As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            Dim SMTPHost As String = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim
            ' A null SMTPPort falls back to 587, which only the SSL branch below uses.
            Dim SMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
            Dim MailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            Dim MailSubject As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            Dim MailBody As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")
            ' For this one host name, the client is built from the host alone, so it keeps
            ' SmtpClient's default port and has no SSL. Any other host gets SSL, the stored
            ' credentials and SMTPPort (or 587).
            If SMTPHost = "mail.belnelor.com" Then
                SmtpMail = New System.Net.Mail.SmtpClient(SMTPHost)
                SmtpMail.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
            Else
                SmtpMail = New System.Net.Mail.SmtpClient()
                SmtpMail.EnableSsl = True
                SmtpMail.UseDefaultCredentials = False
                SmtpMail.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
                SmtpMail.Host = SMTPHost
                SmtpMail.Port = SMTPPort
                SmtpMail.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
            End If


            ' The details are appended under the stored body, one per line: ID, Date, For, the
            ' requester's full name with the login in brackets, and Designation.
            MailBody = MailBody & vbCrLf & "ID:" & TextBoxParcelID.Text & vbCrLf & "Date: " & TextBoxParelDate.Text & vbCrLf & "For: " & TextBoxParcelStatusUpdateFor.Text & vbCrLf & "Request By: " & UserFullName & " (" & UserName & ")" & vbCrLf & "Designation: " & UserDesignation

            Dim SuccessCount As Integer = 0
            Dim emailvalidator As New RegexUtilities
            Dim SplitMail() As String = TextBoxEmailTo.Text.ToString.Split(","c)
            For Each Smail As String In SplitMail

                If emailvalidator.IsValidEmail(Smail.Trim) Then
                    Dim MessageMail As New System.Net.Mail.MailMessage(MailFrom, Smail.Trim, MailSubject, MailBody)
                    SmtpMail.Send(MessageMail)
                    MessageMail.Dispose()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If SmtpMail IsNot Nothing Then SmtpMail.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the recipient box back to MailTo on the same EmailCommunication row used at load and
    ''' by SendEmail_MailParcel; the grids are not reloaded.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim SqlText1 As String
        Dim affectedRows As Integer
        Dim cmd As New OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)

        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        SqlText1 = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Bank Deposit Void'"
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText1
        Conn.Open()
        Try
            affectedRows = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub Airline_MailParcel_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' When the pending-request grid is hidden, the main grid moves to x = 5 and widens by that
        ' grid's width to take over its space.
        If DataGridViewPendingRequest.Visible = False Then
            DataGridView1.Location = New System.Drawing.Point(5, DataGridView1.Location.Y)
            DataGridView1.Width = DataGridView1.Width + DataGridViewPendingRequest.Width
        End If
    End Sub

    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click
        ' Reports deposits voided within the picked range, judged by StatusUpdateOn rather than
        ' DepositDate, using the same inclusive day bounds as FillRecords.
        SqlText = "select * from Airline_CollectionBankDeposit Where DepositStatus=0 and StatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [StatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")


        Catch ex As OleDbException
            ' Only database errors are caught here; they reset the cursor and stop before the
            ' report is built.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim rptDoc As ReportDocument = New ReportDocument()
            ' The report file is loaded from the Reports folder under ResourcePath and bound to
            ' the Report table just filled; the parameter names set below must match those defined
            ' in that file.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionBankDeposit.rpt")
            rptDoc.SetDataSource(ds.Tables("Report"))
            rptDoc.SetParameterValue("UserName", UserName)
            rptDoc.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            rptDoc.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            rptDoc.SetParameterValue("Company", companyTitle)
            Dim AirlineReportSalesSummary_Date As New Report
            AirlineReportSalesSummary_Date.CrystalReportViewer1.ReportSource = rptDoc
            AirlineReportSalesSummary_Date.WindowState = FormWindowState.Maximized
            ' The viewer opens as another MDI child under this form's MDI parent.
            AirlineReportSalesSummary_Date.MdiParent = Me.MdiParent
            AirlineReportSalesSummary_Date.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' Loads just that deposit into the main grid and into the edit boxes, because the request
        ' ID is the DepositID.
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)


    End Sub
    ''' <summary>
    ''' Works like the first half of FillRecords but filters on one DepositID, and rows keep the
    ''' default back colour. When a row is found, it fills the ID, date and For boxes and sets the
    ''' action button from the current row, just as a row-header double-click would.
    ''' </summary>
    Private Sub FillRequestRecords(ByVal rn As String)
        Try
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from [Airline_CollectionBankDeposit] Where [DepositID]=?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' A Nothing ID is sent as an empty string rather than as a null parameter.
            cmd.Parameters.AddWithValue("@DepositID", If(rn, ""))
            da.SelectCommand = cmd
            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()

            da.Fill(ds, "PaymentCollection")

            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim i2 As Integer = 0
                For i1 As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("DepositID", i2).Value = .Rows(i1)("DepositID")
                    DataGridView1.Item("DepositBy", i2).Value = .Rows(i1)("DepositByName") & " - " & .Rows(i1)("DepositBy")
                    DataGridView1.Item("DepositByDesignation", i2).Value = .Rows(i1)("DepositByDesignation")
                    DataGridView1.Item("DepositByDepartment", i2).Value = .Rows(i1)("DepositByDepartment")
                    DataGridView1.Item("DepositBankName", i2).Value = .Rows(i1)("DepositBankName")
                    DataGridView1.Item("DepositBankAccount", i2).Value = .Rows(i1)("DepositBankAccount")
                    DataGridView1.Item("DepositDate", i2).Value = .Rows(i1)("DepositDate")
                    DataGridView1.Item("EntryBy", i2).Value = .Rows(i1)("EntryBy")
                    DataGridView1.Item("EntryOn", i2).Value = .Rows(i1)("EntryOn")
                    DataGridView1.Item("dgvDepositAmount", i2).Value = .Rows(i1)("DepositAmount")
                    DataGridView1.Item("DepositStatus", i2).Value = .Rows(i1)("DepositStatus")
                    DataGridView1.Item("Remarks", i2).Value = .Rows(i1)("Remarks")
                    DataGridView1.Item("StatusUpdateBy", i2).Value = .Rows(i1)("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", i2).Value = .Rows(i1)("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", i2).Value = .Rows(i1)("StatusUpdateOn")
                    DataGridView1.Item("BankReconciliationStatus", i2).Value = .Rows(i1)("BankReconciliationStatus")
                    DataGridView1.Item("BankReconciliationBy", i2).Value = .Rows(i1)("BankReconciliationBy")

                    i2 = i2 + 1
                Next
            End With

            ' With no matching deposit, the edit boxes keep their previous values.
            If DataGridView1.Rows.Count < 1 Then
                Exit Sub
            End If

            Dim i As Integer = 0
            i = DataGridView1.CurrentRow.Index
            Dim CurrentStatus As Boolean = True
            With DataGridView1
                TextBoxParcelID.Text = .Item("DepositID", i).Value
                ' FormattedValue gives the date as the grid shows it; Send VOID Request later
                ' passes this text as the Date parameter for both the lookup and the insert.
                TextBoxParelDate.Text = .Item("DepositDate", i).FormattedValue
                CurrentStatus = .Item("DepositStatus", i).Value
                ' A null For value leaves the box empty.
                TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", i).Value) = True, "", .Item("StatusUpdateFor", i).Value)
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(CurrentStatus = True, True, False)
                Else
                    ButtonVoid.Text = IIf(CurrentStatus = True, "Void", "Unvoid")
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the pending request for the deposit in the ID box. Setting VoidOn takes it off the
    ''' pending list, and marking it C with the For text as remarks is what Send VOID Request later
    ''' reports. The update is built only while the button reads Void.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim SqlText1 As String = ""
        Dim affectedRows As Integer
        Dim cmd As New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)

        If NotValidData() = True Then
            Exit Sub
        End If


        If MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If ButtonVoid.Text = "Void" Then

            ' The deposit row itself is not changed; only the request is updated, matched on the
            ' DepositID.
            SqlText1 = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]='BankDeposit' and ID = ?;"
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@Remarks", TextBoxParcelStatusUpdateFor.Text)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)

        End If

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText1
        Conn.Open()
        Try
            affectedRows = cmd.ExecuteNonQuery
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
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' A content click only picks the search column and, on the row whose ID is in the ID box,
        ' sets the button. The ID, date and For boxes are filled by a row-header double-click.
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            ' col feeds TextBoxSearchValue_TextChanged, so the new column is applied at the next
            ' edit of the search text, not here.
            col = e.ColumnIndex
            If Convert.ToString(DataGridView1.Item("DepositID", e.RowIndex).Value) = TextBoxParcelID.Text Then
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(DataGridView1.Item("DepositStatus", e.RowIndex).Value, True, False)
                Else
                    ButtonVoid.Text = IIf(DataGridView1.Item("DepositStatus", e.RowIndex).Value, "Void", "Unvoid")
                End If
            End If
        End If



    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If

        Dim i As Integer = 0
        ' Uses the grid's current row, not the index of the clicked header, to fill the edit boxes
        ' and set the button.
        i = DataGridView1.CurrentRow.Index
        Dim CurrentStatus As Boolean = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("DepositID", i).Value
            TextBoxParelDate.Text = .Item("DepositDate", i).FormattedValue
            CurrentStatus = .Item("DepositStatus", i).Value
            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", i).Value) = True, "", .Item("StatusUpdateFor", i).Value)
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(CurrentStatus = True, True, False)
            Else
                ButtonVoid.Text = IIf(CurrentStatus = True, "Void", "Unvoid")
            End If
        End With
        ' With Checker 1 the form closes after the selection. When LastForm is
        ' Airline_CollectionBankDeposit, the DepositID is first copied to the caller's text box,
        ' and a null DepositID exits without closing.
        If Checker = 1 Then
            If LastForm = "Airline_CollectionBankDeposit" Then
                If IsDBNull(DataGridView1.Item("DepositID", i).Value) = True Then Exit Sub
                localTextBox.Text = DataGridView1.Item("DepositID", i).Value
            End If
            Me.Close()
        End If
    End Sub
End Class
