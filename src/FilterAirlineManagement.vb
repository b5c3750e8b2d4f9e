' Builds airline reports from a date range and either shows them in a report viewer or exports
' them to PDF and mails them. It can also send daily notices to agencies whose bank guarantees
' expire one month ahead. The form's own Text holds the selected report name: the load handler and
' the grid selection set it, and ReportOperation branches on it to choose the stored-procedure
' call, the .rpt file and the subreport data. Every query goes through the shared SqlText, cmd,
' da, ds and Conn, so each step rebuilds cmd and clears its named DataSet table before filling it
' again. A timer drives the automatic sending, and each send re-exports every ticked report before
' attaching the file.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]
Imports CrystalDecisions
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
''' <summary>
''' Report filter form. The set of reports it can run is limited to the names matched by the If
''' chains in ReportOperation; each one is keyed on the exact value of Me.Text.
''' </summary>
Public Class FilterAirlineManagement
    ''' <summary>
    ''' Start of the range last composed by Button1_Click from the date picker and the time picker.
    ''' </summary>
    Private dFromDateTime As Date
    ''' <summary>
    ''' End of the range last composed by Button1_Click.
    ''' </summary>
    Private dToDateTime As Date
    ''' <summary>
    ''' Day on which the guarantee notice last ran. It starts at the Date default, so it differs
    ''' from Now.Date on the first timer tick.
    ''' </summary>
    Private dGuaranteeNoticeDate As Date
    ''' <summary>
    ''' Runs the report named by Me.Text for FromDatetime to ToDateTime. "Show" opens a maximised
    ''' viewer as an MDI child; any other OperationType exports a PDF named after Me.Text, which
    ''' Send_PMS_Report_EMail then attaches.
    ''' </summary>
    Private Sub ReportOperation(ByVal FromDatetime As Date, ByVal ToDateTime As Date, Optional ByVal OperationType As String = "Show")
        ' An empty grid means no report passed the access filter in the load handler, so there is
        ' nothing to run.
        If DataGridView1.Rows.Count < 1 Then MessageBox.Show("No Report To Show.") : Exit Sub
        ' FilterExit returns True when the check fails or does not return 1, and End then
        ' terminates the whole application, not just this form.
        If FilterExit() Then End
        ' Stays Nothing except for the two statement reports, and that Nothing is what stops a
        ' @Currency parameter being added further down.
        Dim sCurrency As String = Nothing
        ' All five simple reports call the same procedure with dates concatenated into the text.
        ' Only @ReportName varies, and the two Mail Parcel titles and the two Collection & Deposit
        ' titles each share one call.
        If Me.Text = "EBT Collection" Then SqlText = "Exec Airline_spReports @ReportName='EBT Collection Report', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If Me.Text = "Mail Parcel Payments" Or Me.Text = "Customer Mail Parcel" Then SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Payments Report', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If Me.Text = "EBT & Mail Parcel" Then SqlText = "Exec Airline_spReports @ReportName='EBT & Mail Parcel Report', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If Me.Text = "Collection & Deposit" Or Me.Text = "Collection & Deposit 2" Then SqlText = "Exec Airline_spReports @ReportName='Collection & Deposit Report', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If Me.Text = "Excess Baggage" Then SqlText = "Exec Airline_spReports @ReportName='Payment Collection Excess Baggage', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If Me.Text = "Mail Parcel Statement" Then
            ' The "?" is an OleDb positional placeholder. OleDb binds by position and ignores the
            ' "@Currency" name given at AddWithValue, so the only parameter added fills this
            ' single slot.
            SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Statement', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency=?, @PaymentMethod=''"
            ' Packs both amounts into one string. For example, TextBoxINR "80" and TextBoxUSD "1"
            ' give "INR80USD1".
            sCurrency = "INR" & TextBoxINR.Text & "USD" & TextBoxUSD.Text
        End If
        If Me.Text = "EBT Statement" Then
            SqlText = "Exec Airline_spReports @ReportName='EBT Statement', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency=?, @PaymentMethod=''"
            sCurrency = "INR" & TextBoxINR.Text & "USD" & TextBoxUSD.Text
        End If

        ' The wait cursor is reset on the OleDb error path and at the end. Other exceptions from
        ' the fill step leave this method before that reset.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Fill appends rows, so the Reports table is cleared first. Otherwise a second run
            ' would show the rows of the first run as well.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            If sCurrency IsNot Nothing Then cmd.Parameters.AddWithValue("@Currency", sCurrency)
            da.SelectCommand = cmd
            If Not ds.Tables("Reports") Is Nothing Then ds.Tables("Reports").Clear()
            da.Fill(ds, "Reports")
        Catch ex As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Return
        End Try
        Try
            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            ' Each title loads its own layout file from ResourcePath. The titles that share a
            ' query above still load different .rpt files here.
            If Me.Text = "EBT Collection" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_AirlineEBTCollection.rpt")
            If Me.Text = "Mail Parcel Payments" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Parcel_Records.rpt")
            If Me.Text = "Customer Mail Parcel" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Customer_MailParcel.rpt")
            If Me.Text = "EBT & Mail Parcel" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_EBT_MailParcel.rpt")
            If Me.Text = "Collection & Deposit" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Collection_Deposit.rpt")
            If Me.Text = "Collection & Deposit 2" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Collection_Deposit_2.rpt")
            If Me.Text = "Excess Baggage" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_ExcessBaggage_Records.rpt")
            If Me.Text = "Mail Parcel Statement" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_MailParcelStatement.rpt")
            If Me.Text = "EBT Statement" Then rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_EBTStatement.rpt")
            ' The main report reads the Reports table. A subreport needs its own data source,
            ' which is set separately below.
            rptDoc.SetDataSource(ds.Tables("Reports"))
            If Me.Text = "Mail Parcel Payments" Or Me.Text = "Customer Mail Parcel" Then
                ' Feeds SubReportParcel with one row per parcel item in the date range, with
                ' airport, item and member names resolved by subqueries. ParcelIDBarCode is a
                ' declared but unassigned variable, so the column exists but carries no value.
                SqlText = "declare @PB as varbinary(max); select *,(select AirportName from Airline_City Where CityCode=ORG) as Origin_AirportName,(select AirportName from Airline_City Where CityCode=DEST) as Destination_AirportName,@PB as ParcelIDBarCode, (select ItemNameDisplay from Airline_Items where ItemCode=i.Item) as ItemName, (select ItemUnit from Airline_Items where ItemCode=i.Item) as ItemUnit, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName, (select top 1 MemberName from Members Where LoginName=LoadBy) as LoadByName, (select top 1 MemberName from Members Where LoginName=DestinationReceiveBy) as DestinationReceiveByName, (select top 1 MemberName from Members Where LoginName=CustomerReceiveBy) as CustomerReceiveByName from Airline_Mail_Parcel as p inner join Airline_Mail_Parcel_Items as i on p.ParcelID=i.ParcelID Cross Join (select top 1 * from Company) c Where p.ParcelID in (select ParcelID from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & FromDatetime & "' and ParcelDate<='" & ToDateTime & "')"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If Not ds.Tables("SubReport") Is Nothing Then ds.Tables("SubReport").Clear()
                da.Fill(ds, "SubReport")
                ' The subreport name must match a subreport defined inside the loaded .rpt, or the
                ' Item lookup throws and the outer Catch shows the message.
                rptDoc.Subreports.Item("SubReportParcel").SetDataSource(ds.Tables("SubReport"))
            ElseIf Me.Text = "Excess Baggage" Then
                ' Feeds SubReportReceipt with paid passenger collections in the range.
                ' ReceiptNoBarCode is explicitly Null, so only the column shape is supplied.
                SqlText = "Declare @MoneyReceiptBarCode as varbinary(max)=Null;SELECT *,@MoneyReceiptBarCode as ReceiptNoBarCode, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName  FROM [Airline_Payment_Collection] cross join (select top 1 * from Company) as c Where PaymentStatus=1 and ReceiveDate>='" & FromDatetime & "' and ReceiveDate<='" & ToDateTime & "' and ReceiveFromType='Passenger'"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If Not ds.Tables("SubReport") Is Nothing Then ds.Tables("SubReport").Clear()
                da.Fill(ds, "SubReport")
                rptDoc.Subreports.Item("SubReportReceipt").SetDataSource(ds.Tables("SubReport"))
            End If
            ' Excess Baggage passes the user as "full name (login)" and repeats all three values
            ' for SubReportReceipt. Every other report gets the login alone plus the Company
            ' parameter.
            If Me.Text = "Excess Baggage" Then
                rptDoc.SetParameterValue("DateFrom", FromDatetime)
                rptDoc.SetParameterValue("DateTo", ToDateTime)
                rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
                rptDoc.SetParameterValue("DateFrom", FromDatetime, "SubReportReceipt")
                rptDoc.SetParameterValue("DateTo", ToDateTime, "SubReportReceipt")
                rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")", "SubReportReceipt")
            Else
                rptDoc.SetParameterValue("DateFrom", FromDatetime)
                rptDoc.SetParameterValue("DateTo", ToDateTime)
                rptDoc.SetParameterValue("UserName", UserName)
                rptDoc.SetParameterValue("Company", companyTitle)
            End If
            ' Only these two layouts take a Summary parameter, and they receive the checkbox state
            ' as a Boolean.
            If Me.Text = "EBT Collection" Or Me.Text = "EBT & Mail Parcel" Then rptDoc.SetParameterValue("Summary", CheckBoxSummary.Checked)
            ' ReportText on the parcel subreport is set to an empty string so that the parameter
            ' holds a value when the report runs.
            If Me.Text = "Mail Parcel Payments" Or Me.Text = "Customer Mail Parcel" Then rptDoc.SetParameterValue("ReportText", "", "SubReportParcel")
            ' Every report is printed on A4 whatever the layout file specifies.
            rptDoc.PrintOptions.PaperSize = PaperSize.PaperA4
            ' The viewer form is built in both modes. In export mode it is disposed without being
            ' shown.
            Dim ReportForm As Report
            ReportForm = New Report()
            ReportForm.CrystalReportViewer1.ReportSource = rptDoc
            ReportForm.CrystalReportViewer1.Refresh()
            ReportForm.WindowState = FormWindowState.Maximized
            ' Making the viewer an MDI child of this form's parent keeps it inside the same main
            ' window.
            ReportForm.MdiParent = Me.MdiParent
            If OperationType = "Show" Then
                ReportForm.Show()
                ' rptDoc must outlive this method while the viewer shows it, so it is closed and
                ' disposed only when the viewer form closes.
                AddHandler ReportForm.FormClosed, Sub(s As Object, a As FormClosedEventArgs)
                                                      rptDoc.Close()
                                                      rptDoc.Dispose()
                                                  End Sub
            Else
                ' The PDF goes to a fixed folder, and the file name is the report title.
                ' Send_PMS_Report_EMail rebuilds this same path to find the attachment.
                Dim diskOpts As New DiskFileDestinationOptions()
                Dim pdfFormatOpts As New PdfRtfWordFormatOptions()
                If Not System.IO.Directory.Exists("D:\Belnelor\ERPReports\OperationReports\") Then
                    System.IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\OperationReports\")
                End If
                diskOpts.DiskFileName = "D:\Belnelor\ERPReports\OperationReports\" & Me.Text & ".pdf"
                With rptDoc.ExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = diskOpts
                    .FormatOptions = pdfFormatOpts
                End With
                ' File.Delete does nothing when the file is absent. Removing any earlier copy
                ' means a failed export leaves no stale file that the mailer would attach.
                System.IO.File.Delete(diskOpts.DiskFileName)
                ' The Finally releases the document and the unused viewer even when Export throws.
                ' That exception still reaches the outer Catch.
                Try
                    rptDoc.Export()
                Finally
                    ReportForm.Dispose()
                    rptDoc.Close()
                    rptDoc.Dispose()
                End Try
            End If
        Catch ex As Exception
            ' Any load, subreport, parameter or export error is only shown. The cursor reset below
            ' still runs.
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Combines the date part of each date picker with the time of its time picker by going through
    ''' text. For example, day D with 08:30:00 gives D at 08:30:00 as the range start.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SingleQuoteReplace(Me)
        dFromDateTime = CDate(CStr(DTPFrom.Value.Date) & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        dToDateTime = CDate(CStr(DTPTo.Value.Date) & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
        ReportOperation(dFromDateTime, dToDateTime, "Show")
    End Sub
    ''' <summary>
    ''' Runs the stored procedure and returns False only when the first cell of its first row equals
    ''' 1.
    ''' </summary>
    Private Function FilterExit() As Boolean
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("LicenseSecurity") Is Nothing Then ds.Tables("LicenseSecurity").Clear()
            da.Fill(ds, "LicenseSecurity")
            ' Defaults to True before the comparison, so any value other than 1 keeps it True.
            FilterExit = True
            If ds.Tables("LicenseSecurity").Rows(0).Item(0) = 1 Then
                FilterExit = False
            End If
        Catch ex As Exception
            ' An empty result makes Rows(0) throw, which also lands here and returns True.
            FilterExit = True
        End Try

    End Function
    ''' <summary>
    ''' Loads the list of reports this user may run into the grid and selects the first one by
    ''' copying its name into Me.Text.
    ''' </summary>
    Private Sub FilterAirlineManagement_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            WindowState = FormWindowState.Maximized
            ' Sets the start time to midnight, so the default range begins at the start of the
            ' chosen day.
            DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
            ' Drops every table in the shared DataSet, so each table used here is rebuilt by its
            ' first Fill.
            ds.Tables.Clear()
            ' Administrators see every active Airline Management report. "Advance User" sees all
            ' except those marked for Administrator, and any other user type sees only those
            ' marked 'Normal User'.
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Airline Management' order by ReportOrder"
            ElseIf UserType = "Advance User" Then
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor<>'Administrator' and ReportForModule='Airline Management' order by ReportOrder"
            Else
                SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor='Normal User' and ReportForModule='Airline Management' order by ReportOrder"
            End If
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The table name stands as written. Only this handler uses it for the report list.
            If Not ds.Tables("PatientManagementReports") Is Nothing Then ds.Tables("PatientManagementReports").Clear()
            da.Fill(ds, "PatientManagementReports")
            DataGridView1.Rows.Clear()
            If ds.Tables("PatientManagementReports").Rows.Count > 0 Then
                With ds.Tables("PatientManagementReports")
                    ' iCounter is the grid row index. It advances only for added rows, because
                    ' rows skipped by the access check would leave i ahead of the grid.
                    Dim iCounter As Integer = 0
                    For i = 0 To .Rows.Count - 1
                        ' A report is listed only when UserReportAccess.IndexOf finds its name,
                        ' that is, when the result is not -1.
                        If UserReportAccess.IndexOf(.Rows(i)("ReportName")) <> -1 Then
                            DataGridView1.Rows.Add()
                            DataGridView1.Item("ReportName", iCounter).Value = .Rows(i)("ReportName")
                            DataGridView1.Item("ReportTitle", iCounter).Value = .Rows(i)("ReportTitle")
                            iCounter = iCounter + 1
                        End If
                    Next
                End With
            End If
            If DataGridView1.Rows.Count > 0 Then
                ' Me.Text is the key that ReportOperation and the mailer branch on, so the first
                ' listed report becomes the default selection.
                Me.Text = DataGridView1.Item("ReportName", 0).Value
            End If
            RedesignControls()
            TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Management Report'")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub RedesignControls()

    End Sub
    ''' <summary>
    ''' Keeps Me.Text in step with the highlighted grid row, which changes which report the buttons
    ''' will run.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow.Index < 0 Then Exit Sub
        Me.Text = DataGridView1.Item("ReportName", DataGridView1.CurrentRow.Index).Value
        RedesignControls()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then saves the address list from TextBoxEmailTo into the Airline
    ''' Management Report settings row that the mailers read from.
    ''' </summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        Dim cmd As OleDb.OleDbCommand
        ' The command is created with whatever SqlText last held, but its CommandText is replaced
        ' below before it runs.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)
        Dim SqlUpdateText As String, iAffectedRows As Integer
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ' The single "?" is bound by position to the one parameter added next.
        SqlUpdateText = "Update [EmailCommunication] set MailTo=? Where EmailFor='Airline Management Report'"
        With cmd
            .CommandType = CommandType.Text
            .CommandText = SqlUpdateText
            .Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)
        End With
        ' ExecuteNonQuery needs an open connection. Fill in the other methods opens and closes
        ' Conn on its own, so this is the only place that opens it explicitly.
        Conn.Open()
        Try
            iAffectedRows = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Closes the connection before leaving on error, so the next Fill elsewhere finds Conn
            ' closed as it expects.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        ' Sending is allowed only when EMailModule is True. Otherwise a message is shown instead.
        If EMailModule = False Then
            MessageBox.Show("You have to purchase mail server and domain space from Belnelor Ltd.", "Belnelor Ltd.")
            Me.Cursor = Cursors.Default
        Else
            Send_PMS_Report_EMail()
        End If
    End Sub
    ''' <summary>
    ''' Exports each report ticked in the grid's EMail column to PDF and mails it to every valid
    ''' address in TextBoxEmailTo, one message per address.
    ''' </summary>
    Private Sub Send_PMS_Report_EMail()
        Try
            Dim e_mail As MailMessage
            ' Only the first matching settings row is used. Its MailTo column is read but not used
            ' here, because recipients come from the text box.
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Management Report'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("EmailCommunicationTable") Is Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' With no settings row there is nothing to send through, so the method stops before
            ' touching any report.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Smtp_Server As New SmtpClient
            Dim UserName, Password, SMTPHost, MailFrom, MailSubject, MailBody As String, MailPort As Integer
            UserName = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Password = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            SMTPHost = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim
            MailPort = CInt(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
            MailFrom = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            MailSubject = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            MailBody = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

            ' One particular host value gets a client built from the host name alone, so that
            ' client keeps the default port and SSL setting. Any other host uses SSL, the explicit
            ' credentials and the port from the settings.
            If SMTPHost = "mail.belnelor.com" Then
                Smtp_Server = New SmtpClient(SMTPHost)
                Smtp_Server.Credentials = New System.Net.NetworkCredential(UserName, Password)
            Else
                Smtp_Server = New SmtpClient
                Smtp_Server.EnableSsl = True
                Smtp_Server.UseDefaultCredentials = False
                Smtp_Server.Credentials = New System.Net.NetworkCredential(UserName, Password)

                Smtp_Server.Host = SMTPHost
                Smtp_Server.Port = MailPort

                Smtp_Server.DeliveryMethod = SmtpDeliveryMethod.Network
            End If
            Dim iRowAffected As Integer = 0
            Dim objRegex As New RegexUtilities
            ' Loops over every grid row. Each ticked row is exported and mailed before the next
            ' row starts.
            For i = 0 To DataGridView1.Rows.Count - 1
                ' Changing Me.Text here also changes the window title, and Me.Text keeps the last
                ' mailed report name after the loop.
                If DataGridView1.Item("EMail", i).Value = True Then
                    Me.Text = DataGridView1.Item("ReportName", i).Value
                    If CheckBoxAutoSend.Checked = True Then
                        ' Automatic sends cover today from midnight up to the current time. Manual
                        ' sends use the four picker values.
                        ReportOperation(CDate(Now.ToShortDateString & " 00:00:00 AM"), CDate(Now.ToShortDateString & " " & Now.ToShortTimeString), "Mail")
                    Else
                        ReportOperation(CDate(DTPFrom.Value.ToShortDateString & " " & DateTimePickerTimeFrom.Value.ToLongTimeString), CDate(DTPTo.Value.ToShortDateString & " " & DateTimePickerTimeTo.Value.ToLongTimeString), "Mail")
                    End If
                    'sending email 
                    For Each otherEmail In TextBoxEmailTo.Text.ToString.Split(",")
                        If objRegex.IsValidEmail(otherEmail.Trim) Then
                            e_mail = New MailMessage(MailFrom, otherEmail.Trim, Me.Text, Me.Text)
                            If CheckBoxAutoSend.Checked = True Then
                                ' A missing PDF means the export failed. Exit Sub then ends the
                                ' whole method, so the remaining recipients and reports are not
                                ' mailed.
                                If Not System.IO.File.Exists("D:\Belnelor\ERPReports\OperationReports\" & Me.Text & ".pdf") Then Exit Sub
                                e_mail.Attachments.Add(New System.Net.Mail.Attachment("D:\Belnelor\ERPReports\OperationReports\" & Me.Text & ".pdf"))
                            Else
                                If Not System.IO.File.Exists("D:\Belnelor\ERPReports\OperationReports\" & Me.Text & ".pdf") Then Exit Sub
                                e_mail.Attachments.Add(New System.Net.Mail.Attachment("D:\Belnelor\ERPReports\OperationReports\" & Me.Text & ".pdf"))
                            End If


                            ' Disposing the message also releases its attachment's file handle,
                            ' which the next export needs in order to delete and rewrite the same
                            ' PDF.
                            Try
                                Smtp_Server.Send(e_mail)
                            Finally
                                e_mail.Dispose()
                            End Try
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ' The full exception text is shown. Any send or settings error stops all remaining
            ' reports.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs four passes, one per guarantee slot 1 to 4. Each pass mails the agencies whose expiry
    ''' date equals the date part of dateadd(month,1,getdate()) evaluated on the server.
    ''' </summary>
    Private Sub Send_Airline_Agent_Guarantee_Expire_Notice()
        ' Reads the same first settings row as the report mailer. The subject and body built below
        ' replace the values read from that row.
        Try
            Dim e_mail As MailMessage
            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Management Report'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("EmailCommunicationTable") Is Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Smtp_Server As New SmtpClient
            Dim UserName, Password, SMTPHost, MailFrom, MailTo, MailSubject, MailBody As String, MailPort As Integer
            UserName = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
            Password = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
            SMTPHost = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim

            MailPort = CInt(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))

            MailFrom = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
            MailSubject = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
            MailBody = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

            ' Chooses the SMTP client the same way as Send_PMS_Report_EMail.
            If SMTPHost = "mail.belnelor.com" Then
                Smtp_Server = New SmtpClient(SMTPHost)
                Smtp_Server.Credentials = New System.Net.NetworkCredential(UserName, Password)
            Else
                Smtp_Server = New SmtpClient
                Smtp_Server.EnableSsl = True
                Smtp_Server.UseDefaultCredentials = False
                Smtp_Server.Credentials = New System.Net.NetworkCredential(UserName, Password)

                Smtp_Server.Host = SMTPHost
                Smtp_Server.Port = MailPort

                Smtp_Server.DeliveryMethod = SmtpDeliveryMethod.Network
            End If
            Dim iRowAffected As Integer = 0
            Dim objRegex As New RegexUtilities

            ' Compares date parts only, so an agency matches when its slot-1 expiry falls exactly
            ' one calendar month after the server's current day.
            SqlText = "select AGENCY_CODE, AGENCY_NAME, AGENCY_EMAIL from Airline_Agency Where cast(Bank1GuaranteeExpireDate as date)=cast(dateadd(month,1,getdate()) as date)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BankGuarantee") Is Nothing Then ds.Tables("BankGuarantee").Clear()
            da.Fill(ds, "BankGuarantee")
            ' One pass per matching agency. Each agency's address list is built afresh and then
            ' mailed.
            For i = 0 To ds.Tables("BankGuarantee").Rows.Count - 1
                ' A NULL AGENCY_EMAIL becomes an empty string, which fails IsValidEmail and is
                ' skipped.
                MailTo = ds.Tables("BankGuarantee").Rows(i)("AGENCY_EMAIL").ToString
                Dim MailToList As String() = (MailTo & "," & TextBoxEmailTo.Text).ToString.Split(",")
                MailSubject = "Bank Guarantee 1 Expire Note"
                MailBody = ds.Tables("BankGuarantee").Rows(i)("AGENCY_NAME") & vbNewLine & "Bank Guarantee 1 will be expire on next month"
                For Each otherEmail In MailToList
                    If objRegex.IsValidEmail(otherEmail.Trim) Then
                        e_mail = New MailMessage(MailFrom, otherEmail.Trim, MailSubject, MailBody)
                        ' There is no per-message Try, so a failed send skips the rest of this
                        ' pass and every later slot.
                        Smtp_Server.Send(e_mail)
                        e_mail.Dispose()
                    End If
                Next otherEmail
            Next
            ' Slot 2 repeats the slot-1 pass, with only the column name, subject and body changed.
            SqlText = "select AGENCY_CODE, AGENCY_NAME, AGENCY_EMAIL from Airline_Agency Where cast(Bank2GuaranteeExpireDate as date)=cast(dateadd(month,1,getdate()) as date)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BankGuarantee") Is Nothing Then ds.Tables("BankGuarantee").Clear()
            da.Fill(ds, "BankGuarantee")
            For i = 0 To ds.Tables("BankGuarantee").Rows.Count - 1
                MailTo = ds.Tables("BankGuarantee").Rows(i)("AGENCY_EMAIL").ToString
                Dim MailToList As String() = (MailTo & "," & TextBoxEmailTo.Text).ToString.Split(",")
                MailSubject = "Bank Guarantee 2 Expire Note"
                MailBody = ds.Tables("BankGuarantee").Rows(i)("AGENCY_NAME") & vbNewLine & "Bank Guarantee 2 will be expire on next month"
                For Each otherEmail In MailToList
                    If objRegex.IsValidEmail(otherEmail.Trim) Then
                        e_mail = New MailMessage(MailFrom, otherEmail.Trim, MailSubject, MailBody)
                        Smtp_Server.Send(e_mail)
                        e_mail.Dispose()
                    End If
                Next otherEmail
            Next
            ' Slot 3 pass, the same as slot 1 apart from its column and texts.
            SqlText = "select AGENCY_CODE, AGENCY_NAME, AGENCY_EMAIL from Airline_Agency Where cast(Bank3GuaranteeExpireDate as date)=cast(dateadd(month,1,getdate()) as date)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BankGuarantee") Is Nothing Then ds.Tables("BankGuarantee").Clear()
            da.Fill(ds, "BankGuarantee")
            For i = 0 To ds.Tables("BankGuarantee").Rows.Count - 1
                MailTo = ds.Tables("BankGuarantee").Rows(i)("AGENCY_EMAIL").ToString
                Dim MailToList As String() = (MailTo & "," & TextBoxEmailTo.Text).ToString.Split(",")
                MailSubject = "Bank Guarantee 3 Expire Note"
                MailBody = ds.Tables("BankGuarantee").Rows(i)("AGENCY_NAME") & vbNewLine & "Bank Guarantee 3 will be expire on next month"
                For Each otherEmail In MailToList
                    If objRegex.IsValidEmail(otherEmail.Trim) Then
                        e_mail = New MailMessage(MailFrom, otherEmail.Trim, MailSubject, MailBody)
                        Smtp_Server.Send(e_mail)
                        e_mail.Dispose()
                    End If
                Next otherEmail
            Next
            ' Slot 4 pass, the same as slot 1 apart from its column and texts.
            SqlText = "select AGENCY_CODE, AGENCY_NAME, AGENCY_EMAIL from Airline_Agency Where cast(Bank4GuaranteeExpireDate as date)=cast(dateadd(month,1,getdate()) as date)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BankGuarantee") Is Nothing Then ds.Tables("BankGuarantee").Clear()
            da.Fill(ds, "BankGuarantee")
            For i = 0 To ds.Tables("BankGuarantee").Rows.Count - 1
                MailTo = ds.Tables("BankGuarantee").Rows(i)("AGENCY_EMAIL").ToString
                Dim MailToList As String() = (MailTo & "," & TextBoxEmailTo.Text).ToString.Split(",")
                MailSubject = "Bank Guarantee 4 Expire Note"
                MailBody = ds.Tables("BankGuarantee").Rows(i)("AGENCY_NAME") & vbNewLine & "Bank Guarantee 4 will be expire on next month"
                For Each otherEmail In MailToList
                    If objRegex.IsValidEmail(otherEmail.Trim) Then
                        e_mail = New MailMessage(MailFrom, otherEmail.Trim, MailSubject, MailBody)
                        Smtp_Server.Send(e_mail)
                        e_mail.Dispose()
                    End If
                Next otherEmail
            Next
        Catch ex As Exception
            ' Any failure here is only displayed, and dGuaranteeNoticeDate has already been set
            ' for today, so this tick does not retry.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each tick refreshes the clock label, sends the reports when the current minute matches the
    ''' chosen sending time, and runs the guarantee notice at most once per calendar day.
    ''' </summary>
    Private Sub TimerEmailSend_Tick(sender As Object, e As EventArgs) Handles TimerEmailSend.Tick
        ' Turning the timer off stops this message repeating on every later tick.
        If EMailModule = False Then
            TimerEmailSend.Enabled = False
            MessageBox.Show("You have to purchase mail server and domain space from Belnelor Ltd.", "Belnelor Ltd.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
        ' Compares short time strings, so a match is at minute resolution and holds for each tick
        ' that falls inside that minute.
        If CheckBoxAutoSend.Checked = True And Now.ToShortTimeString = Me.DateTimePickerEmailSendingTime.Value.ToShortTimeString Then
            Send_PMS_Report_EMail()
        End If
        ' The guarantee notice has no time check. It runs on the first tick of each day while its
        ' box is checked, and the box is checked by default.
        If CheckBoxAgentBankGuaranteeExpireNotice.Checked = True AndAlso dGuaranteeNoticeDate <> Now.Date Then
            dGuaranteeNoticeDate = Now.Date
            Send_Airline_Agent_Guarantee_Expire_Notice()
        End If
    End Sub
    Private Sub CheckBoxAutoSend_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoSend.CheckedChanged
        TimerEmailSend.Enabled = False
        ' Setting Enabled to False first and then reassigning it restarts the interval. The timer
        ' stays on while either checkbox is ticked, because both features run from the same tick.
        TimerEmailSend.Enabled = CheckBoxAutoSend.Checked Or CheckBoxAgentBankGuaranteeExpireNotice.Checked
        LabelSendingTime.Visible = CheckBoxAutoSend.Checked
        LabelTime.Visible = CheckBoxAutoSend.Checked
        Me.DateTimePickerEmailSendingTime.Visible = CheckBoxAutoSend.Checked
        ' Auto-send mode hides the filters and the report grid and shows only the timing controls.
        ' The grid's EMail ticks still decide which reports are sent.
        GroupBox1.Visible = Not CheckBoxAutoSend.Checked
        DataGridView1.Visible = Not CheckBoxAutoSend.Checked
        ' Shrinks the form to 300 in auto-send mode and restores the height captured when the form
        ' was shown.
        Me.Height = IIf(CheckBoxAutoSend.Checked, 300, formHeight)
        ' Each toggle moves the sending time to five minutes from now, so the first automatic send
        ' comes after that delay.
        DateTimePickerEmailSendingTime.Value = Now.AddMinutes(5)
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    ''' <summary>
    ''' Clears every table from the shared DataSet when the form closes.
    ''' </summary>
    Private Sub FilterPatientManagement_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ds.Tables.Clear()
    End Sub

    ''' <summary>
    ''' Fallback height, replaced by the real height once the form is shown.
    ''' </summary>
    Private formHeight As Integer = 500
    ''' <summary>
    ''' Captures the height after the form is first laid out, so that switching auto-send off
    ''' returns to it.
    ''' </summary>
    Private Sub FilterPatientManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        formHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Keeps the label's "Next Email Time" in step with manual edits to the sending time.
    ''' </summary>
    Private Sub DateTimePickerEmailSendingTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerEmailSendingTime.ValueChanged
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    ''' <summary>
    ''' Applies the same timer rule as the auto-send checkbox, so either feature alone keeps the
    ''' timer running.
    ''' </summary>
    Private Sub CheckBoxAgentBankGuaranteeExpireNotice_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAgentBankGuaranteeExpireNotice.CheckedChanged
        TimerEmailSend.Enabled = False
        TimerEmailSend.Enabled = CheckBoxAutoSend.Checked Or CheckBoxAgentBankGuaranteeExpireNotice.Checked
    End Sub
End Class
