' Lists airline collection entries for a date range, lets a user void or unvoid them, and manages
' void requests kept in a shared requests table and announced by email. FillRecords loads both
' grids through the shared Conn, cmd, da, ds and SqlText, and each write handler calls it again
' afterwards so the grids show the change. A record becomes the target of an action only when its
' row header is double-clicked or a pending request is clicked. That copies its ID, date, status
' and reason into the text boxes that NotValidData checks and the void and cancel handlers read.
' The form caption picks the mode: "Search CollectionEntry" hides the void button, "Prepare VOID
' Request" changes only whether it is enabled, and otherwise its text switches between Void and
' Unvoid.
Imports System.Net.Mail
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class Airline_CollectionEntry_Edit
    ''' <summary>
    ''' col is the grid column index the search box filters on, and a cell click changes it. Checker
    ''' and LastForm come from passTextbox and decide whether a row-header double-click hands the ID
    ''' back and closes the form.
    ''' </summary>
    Dim col As Integer = 0, Checker As Integer = 0, LastForm As String = ""
    ''' <summary>
    ''' This is the caller's text box that receives the chosen collection ID when Checker is 1.
    ''' </summary>
    Dim localTextBox As TextBox
    ''' <summary>
    ''' The search label names column 0 because col starts at 0. Every table is removed from the
    ''' shared dataset, so the fills below create fresh tables shaped by this form's queries.
    ''' </summary>
    Private Sub Airline_CollectionEntry_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText
        ds.Tables.Clear()

        ' The recipient list is read once on load from the settings row. SendEmail_MailParcel
        ' reads this text box rather than the database, so unsaved edits here still change who
        ' gets mailed.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Collection Entry Void'")

        If Me.Text = "Search CollectionEntry" Then ButtonVoid.Visible = False
        ' Only administrators can see or save the recipient list.
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)

        FillRecords()
    End Sub

    ''' <summary>
    ''' Fills the main grid with collections dated inside the picker range, then fills the pending
    ''' grid with void requests entered in the same range that have not been acted on yet.
    ''' </summary>
    Private Sub FillRecords()
        Try
            ' The range covers whole days: From at 00:00:00 through To at 23:59:59. With both
            ' pickers on the same day, every entry on that day is included. The subquery adds one
            ' member name for the CollectionBy login.
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=CollectionBy) as CollectionByName from Airline_CollectionEntry Where CollectionDate>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and CollectionDate<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' The table is emptied before Fill so rows from an earlier search are not kept
            ' alongside the new ones.
            If Not ds.Tables("PaymentCollection") Is Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            ' The grid is rebuilt from scratch. j follows the grid row and always equals i here.
            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim j As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvCollectionID", j).Value = .Rows(i)("CollectionID")
                    DataGridView1.Item("dgvCollectionType", j).Value = .Rows(i)("CollectionType")
                    DataGridView1.Item("dgvCurrency", j).Value = .Rows(i)("Currency")
                    DataGridView1.Item("dgvPaymentMethod", j).Value = .Rows(i)("PaymentMethod")
                    ' The collector is shown as "name - login".
                    DataGridView1.Item("dgvCollectionBy", j).Value = .Rows(i)("CollectionByName") & " - " & .Rows(i)("CollectionBy")
                    DataGridView1.Item("dgvCollectionByDesignation", j).Value = .Rows(i)("CollectionByDesignation")
                    DataGridView1.Item("dgvCollectionByDepartment", j).Value = .Rows(i)("CollectionByDepartment")
                    DataGridView1.Item("dgvCollectionDate", j).Value = .Rows(i)("CollectionDate")
                    DataGridView1.Item("dgvEntryBy", j).Value = .Rows(i)("EntryBy")
                    DataGridView1.Item("dgvEntryOn", j).Value = .Rows(i)("EntryOn")
                    DataGridView1.Item("dgvCollectionAmount", j).Value = .Rows(i)("CollectionAmount")
                    DataGridView1.Item("dgvCollectionStatus", j).Value = .Rows(i)("CollectionStatus")
                    DataGridView1.Item("dgvRemarks", j).Value = .Rows(i)("Remarks")

                    ' Void stores CollectionStatus 0, so voided rows are painted red and active
                    ' rows white.
                    If .Rows(i)("CollectionStatus") Then
                        DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.White
                    Else
                        DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.Red
                    End If

                    j += 1
                Next
            End With

            ' Void and Cancel both stamp VoidOn, which removes a request from this list. Unvoid
            ' sets VoidOn back to NULL, so the request shows up again if its EntryOn is in range.
            SqlText = "select * from AlnoLia_VOID_Requests Where Module='Airline' and RequestForm='CollectionEntry' and EntryOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "' and VoidOn is Null"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If Not ds.Tables("VoidRequest") Is Nothing Then ds.Tables("VoidRequest").Clear()
            da.Fill(ds, "VoidRequest")
            DataGridViewPendingRequest.Rows.Clear()
            With ds.Tables("VoidRequest")
                Dim j As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridViewPendingRequest.Rows.Add()
                    ' The request's ID is the collection ID, which FillRequestRecords uses to load
                    ' that record.
                    DataGridViewPendingRequest.Item("ID", j).Value = .Rows(i)("ID")
                    DataGridViewPendingRequest.Item("RequestFor", j).Value = .Rows(i)("RequestFor")
                    DataGridViewPendingRequest.Item("RequestBy", j).Value = .Rows(i)("EntryBy")
                    j += 1
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True, after showing a message and focusing the field, when no record has been
    ''' picked. That is the case when the ID or date box is blank. Callers stop on True.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxParcelID.Focus()
            Return True
        End If
        If Trim(TextBoxParelDate.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxParelDate.Focus()
            Return True
        End If
        Return False
    End Function
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' No filtering happens while the chosen column's header is "Barcode Qty".
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then Exit Sub

        ' Both sides are upper-cased and wrapped in *, so the match ignores case and can be
        ' anywhere: typing "usd" keeps rows whose cell contains "USD". Like also treats ?, # and [
        ' ] in the typed text as pattern characters.
        Dim searchval As String = "*" + TextBoxSearchValue.Text.ToUpper() + "*"
        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Visible = IIf(Convert.ToString(DataGridView1.Item(col, i).Value).ToUpper() Like searchval, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern leaves the rows as they were until the text is valid again.
        End Try

    End Sub

    ''' <summary>
    ''' The button's current text chooses one of three actions. Each branch fills SqlTextX and adds
    ''' parameters to cmdX, and a single execution path below runs it.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim SqlTextX As String = ""
        ' cmdX starts with whatever SqlText holds now. Its CommandText is replaced with SqlTextX
        ' before it runs.
        Dim cmdX As New OleDb.OleDbCommand(SqlText, Conn)

        If NotValidData() = True Then Exit Sub

        If (MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then Exit Sub

        If ButtonVoid.Text = "Void" Then
            ' OleDb binds ? markers by position, not by parameter name, so the AddWithValue calls
            ' must follow the marker order. One batch voids the entry and closes the matching
            ' request, whose ID is the same collection ID.
            SqlTextX = "UPDATE [Airline_CollectionEntry] SET [CollectionStatus] = 0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  CollectionID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='Airline' and [RequestForm]='CollectionEntry' and ID = ?;"
            cmdX.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmdX.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmdX.Parameters.AddWithValue("@CollectionID", TextBoxParcelID.Text)
            cmdX.Parameters.AddWithValue("@VoidBy", UserName)
            cmdX.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If

        If ButtonVoid.Text = "Unvoid" Then
            ' Unvoid reactivates the entry and clears every decision field on the request,
            ' returning it to its never-handled state.
            SqlTextX = "UPDATE [Airline_CollectionEntry] SET CollectionStatus = 1, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate() WHERE  CollectionID = ?; UPDATE AlnoLia_VOID_Requests set VoidOn=NULL, VoidBy=NULL, RequestStatus=NULL, Remarks=NULL WHERE [Module]='Airline' and [RequestForm]='CollectionEntry' and ID = ?;"
            cmdX.Parameters.AddWithValue("@StatusUpdateFor", TextBoxParcelStatusUpdateFor.Text)
            cmdX.Parameters.AddWithValue("@StatusUpdateBy", UserName)
            cmdX.Parameters.AddWithValue("@CollectionID", TextBoxParcelID.Text)
            cmdX.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If

        If ButtonVoid.Text = "Send VOID Request" Then
            ' coalesce turns a NULL status into 'W' and NULL remarks into '', so a request nobody
            ' has acted on reads as pending.
            SqlText = "select coalesce(RequestStatus,'W') as RequestStatus, coalesce(Remarks,'') as Remarks from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='CollectionEntry' and ID= ? and [Date]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
            ' The date is bound as the text box text, the same text the insert below stores in
            ' [Date].
            cmd.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("VoidRequestStatus") Is Nothing Then ds.Tables("VoidRequestStatus").Clear()
            da.Fill(ds, "VoidRequestStatus")

            ' A request is inserted only when none exists yet for this ID and date. Otherwise the
            ' user is told its state and nothing is written.
            If ds.Tables("VoidRequestStatus").Rows.Count = 0 Then
                SqlTextX = "INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','CollectionEntry',?,?,?,?)"
                cmdX.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
                cmdX.Parameters.AddWithValue("@Date", TextBoxParelDate.Text)
                cmdX.Parameters.AddWithValue("@RequestFor", TextBoxParcelStatusUpdateFor.Text)
                cmdX.Parameters.AddWithValue("@EntryBy", UserName)
            Else

                ' 'C' is set by ButtonCancel and is shown with the rejection remarks. NULL or 'W'
                ' means pending, and a stored empty string is reported as approved. Any other
                ' value exits without a message.
                Select Case CStr(ds.Tables("VoidRequestStatus").Rows(0)("RequestStatus"))
                    Case ""
                        MessageBox.Show("Request already approved")
                    Case "C"
                        MessageBox.Show("Request was send before but not approved. " & ds.Tables("VoidRequestStatus").Rows(0)("Remarks"))
                    Case "W"
                        MessageBox.Show("Request pending")
                End Select
                Exit Sub
            End If
        End If

        cmdX.CommandType = CommandType.Text
        cmdX.CommandText = SqlTextX

        Dim x As Integer
        ' The connection is opened only for this write and closed on both paths. On failure the
        ' handler leaves before the success message and the refresh.
        Conn.Open()
        Try
            x = cmdX.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' The refresh turns a voided row red and drops a closed request from the pending list.
        FillRecords()

        ' Only a newly inserted request reaches this point, since an existing request exits
        ' earlier. The email runs before the reason box is cleared because the body includes that
        ' text.
        If ButtonVoid.Text = "Send VOID Request" Then SendEmail_MailParcel()
        TextBoxParcelStatusUpdateFor.Text = ""
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub

    ''' <summary>
    ''' Called by the opening form before it shows this one. It stores the reference to the caller's
    ''' text box; the double-click handler writes into it only when Checker is 1 and LastForm is
    ''' "Airline_CollectionEntry".
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, pchecker As Integer, pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        SendEmail_MailParcel()
    End Sub

    ''' <summary>
    ''' Reads the SMTP settings row for this form's key, appends the selected record's details to
    ''' the stored body, and sends one message to each valid address in TextBoxEmailTo.
    ''' </summary>
    Private Sub SendEmail_MailParcel()
        Dim SmtpServer As SmtpClient = Nothing
        Try
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Collection Entry Void'"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If Not ds.Tables("EmailCommunicationTable") Is Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")

            ' With no settings row, nothing is sent. The Finally block still runs, with no client
            ' to dispose.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            ' These columns are assigned straight to String, so a NULL value throws an
            ' InvalidCastException, which the catch below shows.
            Dim NetworkCredentialUserName As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Dim NetworkCredentialPassword As String = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            Dim SMTPHost As String = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim
            ' A NULL port falls back to 587. IIf evaluates both arms, but reading the DBNull does
            ' not throw, and only the chosen value is converted.
            Dim SMTPPort As Integer = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
            Dim MailFrom As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            Dim MailSubject As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            Dim MailBody As String = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")


            ' For the one host named in this condition, only credentials are set and the client
            ' keeps its default port and SSL setting. Any other host gets SSL, the stored or
            ' default port, and network delivery.
            If SMTPHost = "mail.belnelor.com" Then
                SmtpServer = New SmtpClient(SMTPHost)
                SmtpServer.Credentials = New Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
            Else
                SmtpServer = New SmtpClient()
                SmtpServer.EnableSsl = True
                SmtpServer.UseDefaultCredentials = False
                SmtpServer.Credentials = New Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
                SmtpServer.Host = SMTPHost
                SmtpServer.Port = SMTPPort
                SmtpServer.DeliveryMethod = SmtpDeliveryMethod.Network
            End If

            ' The literal line breaks inside the strings put each detail on its own line under the
            ' configured body. The requester is taken from the logged-in user globals.
            MailBody += "
ID:" & TextBoxParcelID.Text &
"
Date: " & TextBoxParelDate.Text &
"
For: " & TextBoxParcelStatusUpdateFor.Text &
"
Request By: " & UserFullName & " (" & UserName & ")" &
"
Designation: " & UserDesignation

            Dim MailCounter As Integer = 0
            Dim regx As RegexUtilities = New RegexUtilities

            Dim MailTo As String() = TextBoxEmailTo.Text.ToString.Split(",")
            For Each x As String In MailTo
                If regx.IsValidEmail(x.Trim) Then
                    Dim MailMSG As New MailMessage(MailFrom, x.Trim, MailSubject, MailBody)
                    SmtpServer.Send(MailMSG)
                    MailMSG.Dispose()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            ' The client is disposed whether sending succeeded, failed or exited early.
            If SmtpServer IsNot Nothing Then SmtpServer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited recipient list back to the same settings row the form reads on load and
    ''' SendEmail_MailParcel reads its SMTP settings from.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim SqlTextX As String
        Dim cmdX As New OleDb.OleDbCommand(SqlText, Conn)

        If (MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then Exit Sub

        ' Only MailTo changes. Host, credentials, subject and body stay as stored.
        SqlTextX = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Collection Entry Void'"
        cmdX.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)

        cmdX.CommandType = CommandType.Text
        cmdX.CommandText = SqlTextX

        Dim x As Integer
        Conn.Open()
        Try
            x = cmdX.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' When the pending grid is hidden, the main grid moves to the left edge and widens by the
    ''' pending grid's width to use the freed space.
    ''' </summary>
    Private Sub Airline_MailParcel_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not DataGridViewPendingRequest.Visible Then
            DataGridView1.Location = New Point(5, DataGridView1.Location.Y)
            DataGridView1.Width = DataGridView1.Width + DataGridViewPendingRequest.Width
        End If
    End Sub

    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click
        ' Selects entries that are currently voided and whose status changed inside the range. The
        ' filter is on StatusUpdateOn, not CollectionDate, and unvoided entries are left out
        ' because they are back to status 1.
        SqlText = "select * from Airline_CollectionEntry Where CollectionStatus=0 and StatusUpdateOn>='" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND [StatusUpdateOn] <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False

            If Not ds.Tables("Report") Is Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")

        Catch err As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(err.Message)
            Exit Sub
        End Try

        Try
            Dim Rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from ResourcePath. Its date parameters repeat the exact
            ' bounds used in the query.
            Rpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionEntry.rpt")

            Rpt.SetDataSource(ds.Tables("Report"))

            Rpt.SetParameterValue("UserName", UserName)
            Rpt.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            Rpt.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            Rpt.SetParameterValue("Company", companyTitle)

            Dim frmRptViewer As New Report

            frmRptViewer.CrystalReportViewer1.ReportSource = Rpt
            frmRptViewer.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of this form's MDI parent, so it sits alongside this
            ' screen.
            frmRptViewer.MdiParent = Me.MdiParent
            frmRptViewer.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        ' RowIndex -1 is the column header row.
        If e.RowIndex = -1 Then Exit Sub
        FillRequestRecords(DataGridViewPendingRequest.Item("ID", e.RowIndex).Value)
    End Sub
    ''' <summary>
    ''' Replaces the main grid with the one collection whose ID matches the clicked request. It adds
    ''' the three status-update columns that FillRecords leaves empty, and then selects the record
    ''' for action.
    ''' </summary>
    Private Sub FillRequestRecords(rn As String)
        Try
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=CollectionBy) as CollectionByName from Airline_CollectionEntry Where [CollectionID]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@CollectionID", rn)
            da.SelectCommand = cmd

            If Not ds.Tables("PaymentCollection") Is Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()
            With ds.Tables("PaymentCollection")
                Dim j As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("dgvCollectionID", j).Value = .Rows(i)("CollectionID")
                    DataGridView1.Item("dgvCollectionType", j).Value = .Rows(i)("CollectionType")
                    DataGridView1.Item("dgvCurrency", j).Value = .Rows(i)("Currency")
                    DataGridView1.Item("dgvPaymentMethod", j).Value = .Rows(i)("PaymentMethod")
                    DataGridView1.Item("dgvCollectionBy", j).Value = .Rows(i)("CollectionByName") & " - " & .Rows(i)("CollectionBy")
                    DataGridView1.Item("dgvCollectionByDesignation", j).Value = .Rows(i)("CollectionByDesignation")
                    DataGridView1.Item("dgvCollectionByDepartment", j).Value = .Rows(i)("CollectionByDepartment")
                    DataGridView1.Item("dgvCollectionDate", j).Value = .Rows(i)("CollectionDate")
                    DataGridView1.Item("dgvEntryBy", j).Value = .Rows(i)("EntryBy")
                    DataGridView1.Item("dgvEntryOn", j).Value = .Rows(i)("EntryOn")
                    DataGridView1.Item("dgvCollectionAmount", j).Value = .Rows(i)("CollectionAmount")
                    DataGridView1.Item("dgvCollectionStatus", j).Value = .Rows(i)("CollectionStatus")
                    DataGridView1.Item("dgvRemarks", j).Value = .Rows(i)("Remarks")
                    DataGridView1.Item("StatusUpdateBy", j).Value = .Rows(i)("StatusUpdateBy")
                    DataGridView1.Item("StatusUpdateFor", j).Value = .Rows(i)("StatusUpdateFor")
                    DataGridView1.Item("StatusUpdateOn", j).Value = .Rows(i)("StatusUpdateOn")

                    j += 1
                Next
            End With

            ' The grid's current row after the refill is loaded into the text boxes, with the same
            ' mode rules as a row-header double-click, but the form never closes here.
            If DataGridView1.Rows.Count < 1 Then Exit Sub
            Dim rowindex As Integer = DataGridView1.CurrentRow.Index
            Dim cellValue As Boolean = True

            With DataGridView1
                TextBoxParcelID.Text = .Item("dgvCollectionID", rowindex).Value
                TextBoxParelDate.Text = .Item("dgvCollectionDate", rowindex).FormattedValue
                cellValue = .Item("dgvCollectionStatus", rowindex).Value

                ' A NULL reason becomes an empty box. Otherwise the stored reason is shown and can
                ' be edited before acting.
                TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", rowindex).Value), "", .Item("StatusUpdateFor", rowindex).Value)

                ' In request mode, only an active entry can have a request sent. In the other
                ' modes the button text follows the status, so Void shows for active entries and
                ' Unvoid for voided ones.
                If Me.Text = "Prepare VOID Request" Then
                    ButtonVoid.Enabled = IIf(cellValue, True, False)
                Else
                    ButtonVoid.Text = IIf(cellValue, "Void", "Unvoid")
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rejects the pending request for the selected entry. It stamps VoidOn so the request leaves
    ''' the pending list, sets status 'C', and saves the reason box as Remarks, which a later "Send
    ''' VOID Request" check displays.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim SqlTextX As String = ""
        Dim cmdX As New OleDb.OleDbCommand(SqlText, Conn)

        If NotValidData() = True Then Exit Sub

        If (MessageBox.Show("Do you want to cancel request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then Exit Sub

        ' The statement is built only while the button reads "Void", which happens outside request
        ' mode with an active entry selected.
        If ButtonVoid.Text = "Void" Then
            SqlTextX = "UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]='CollectionEntry' and ID = ?;"
            cmdX.Parameters.AddWithValue("@VoidBy", UserName)
            cmdX.Parameters.AddWithValue("@Remarks", TextBoxParcelStatusUpdateFor.Text)
            cmdX.Parameters.AddWithValue("@ID", TextBoxParcelID.Text)
        End If
        cmdX.CommandType = CommandType.Text
        cmdX.CommandText = SqlTextX

        Dim x As Integer
        Conn.Open()
        Try
            x = cmdX.ExecuteNonQuery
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

    ''' <summary>
    ''' Clicking any data cell makes that column the search column. The button is re-synced only
    ''' when the clicked row is the record already loaded in the text boxes.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then Exit Sub

        If Not e.ColumnIndex = -1 Then
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex

            ' Clicking a different record's row changes the filter column but not the selection.
            ' Selection needs a double-click on the row header.
            If Convert.ToString(DataGridView1.Item("dgvCollectionID", e.RowIndex).Value) <> TextBoxParcelID.Text Then Exit Sub
            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(DataGridView1.Item("dgvCollectionStatus", e.RowIndex).Value, True, False)
            Else
                ButtonVoid.Text = IIf(DataGridView1.Item("dgvCollectionStatus", e.RowIndex).Value, "Void", "Unvoid")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the current row as the target record. When the form was opened as a picker (Checker
    ''' 1), it also sends the ID back and closes.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then Exit Sub
        Dim rowindex As Integer = DataGridView1.CurrentRow.Index
        Dim cellValue As Boolean = True

        With DataGridView1
            TextBoxParcelID.Text = .Item("dgvCollectionID", rowindex).Value
            TextBoxParelDate.Text = .Item("dgvCollectionDate", rowindex).FormattedValue
            cellValue = .Item("dgvCollectionStatus", rowindex).Value

            TextBoxParcelStatusUpdateFor.Text = IIf(IsDBNull(.Item("StatusUpdateFor", rowindex).Value), "", .Item("StatusUpdateFor", rowindex).Value)

            If Me.Text = "Prepare VOID Request" Then
                ButtonVoid.Enabled = IIf(cellValue, True, False)
            Else
                ButtonVoid.Text = IIf(cellValue, "Void", "Unvoid")
            End If
        End With

        ' The ID is copied only when the caller is "Airline_CollectionEntry". Other callers just
        ' get the form closed. A NULL ID leaves the form open.
        If Checker = 1 Then
            If LastForm = "Airline_CollectionEntry" Then
                If IsDBNull(DataGridView1.Item("dgvCollectionID", rowindex).Value) Then Exit Sub
                localTextBox.Text = DataGridView1.Item("dgvCollectionID", rowindex).Value
            End If
            Me.Close()
        End If

    End Sub
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress

    End Sub
End Class
