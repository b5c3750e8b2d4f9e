Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Net.Mail
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class CommunicationSMSEmail
    Inherits System.Windows.Forms.Form

    ''' <summary>The members' contacts, as the grid and the contact boxes show them.</summary>
    Private Const ContactList As String = "select LoginName, MemberName, MobileNumber, EmailAddress, AddressLine1, AddressLine2, City, Zipcode, Country, PhoneNumber, FaxNumber, MemberImage from Members "

    Private Sub CommunicationSMSEmail_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The port list is rebuilt from the serial ports present now; with none, nothing is
        ' selected and cboPortName.Text stays empty unless the user types a name.
        cboPortName.Items.Clear()
        cboPortName.Items.AddRange(SerialPort.GetPortNames())
        If cboPortName.Items.Count > 0 Then cboPortName.SelectedIndex = 0
        If ComboBoxCommunicationWith.Text = "" Then ComboBoxCommunicationWith.Text = "Members"
        ' An empty search makes each pattern "%%", which lists every member whose ID, name, mobile
        ' or e-mail is not null.
        LoadContacts("")
    End Sub

    Private Sub CommunicationSMSEmail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
        ' Focus goes to the search box, since each keystroke there refilters the list.
        TextBoxSearchValue.Focus()
    End Sub

    ''' <summary>Lists the members whose ID, name, mobile or e-mail holds the search text.</summary>
    Private Sub LoadContacts(ByVal Search As String)
        ' OleDb binds "?" markers by position, so the loop adds exactly four parameters, one per
        ' marker; for Search "017" each receives "%017%".
        cmd = New OleDbCommand(ContactList & "where LoginName like ? or MemberName like ? or MobileNumber like ? or EmailAddress like ? order by LoginName", Conn)
        For i As Integer = 1 To 4
            cmd.Parameters.AddWithValue("?", "%" & Search & "%")
        Next
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so the old result is cleared first; otherwise each
        ' search would pile onto the last.
        If ds.Tables("CommunicationContacts") IsNot Nothing Then ds.Tables("CommunicationContacts").Clear()
        da.Fill(ds, "CommunicationContacts")
        ' The grid is filled by hand rather than bound, so clearing it also wipes the SelectMember
        ' ticks and CommunicationStatus texts of the previous list.
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("CommunicationContacts").Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            For Each Column As String In {"LoginName", "MemberName", "MobileNumber", "EmailAddress", "AddressLine1", "AddressLine2", "City", "Zipcode", "Country", "PhoneNumber", "FaxNumber"}
                DataGridView1.Item(Column, i).Value = row(Column)
            Next
        Next
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        LoadContacts(TextBoxSearchValue.Text)
    End Sub

    ''' <summary>The contact of the ID typed or picked is shown in the boxes.</summary>
    Private Sub TextBoxID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxID.TextChanged
        ' Exact match on the trimmed ID, read into its own table so the list table in ds is
        ' untouched.
        cmd = New OleDbCommand(ContactList & "where LoginName=?", Conn)
        cmd.Parameters.AddWithValue("@LoginName", Trim(TextBoxID.Text))
        da.SelectCommand = cmd
        If ds.Tables("CommunicationContact") IsNot Nothing Then ds.Tables("CommunicationContact").Clear()
        da.Fill(ds, "CommunicationContact")
        ' An ID with no match leaves the boxes and picture showing the previous contact.
        If ds.Tables("CommunicationContact").Rows.Count = 0 Then Exit Sub
        With ds.Tables("CommunicationContact").Rows(0)
            ' Appending "" turns a DBNull field into an empty string instead of an error.
            TextBoxMemberName.Text = .Item("MemberName") & ""
            TextBoxMobile.Text = .Item("MobileNumber") & ""
            TextBoxEmail.Text = .Item("EmailAddress") & ""
            TextBoxAddress1.Text = .Item("AddressLine1") & ""
            TextBoxAddress2.Text = .Item("AddressLine2") & ""
            ComboBoxDistrict.Text = .Item("City") & ""
            TextBoxZipCode.Text = .Item("Zipcode") & ""
            ComboBoxCountry.Text = .Item("Country") & ""
            TextBoxPhone.Text = .Item("PhoneNumber") & ""
            TextBoxFax.Text = .Item("FaxNumber") & ""
            PictureBoxMember.Image = ConvertBytesToImage(.Item("MemberImage"))
        End With
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As EventArgs) Handles DataGridView1.CellClick, DataGridView1.DoubleClick, DataGridView1.RowHeaderMouseClick, DataGridView1.RowHeaderMouseDoubleClick
        ' One handler serves cell and row-header clicks and double-clicks; the new row has no
        ' member and is skipped.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        ' Setting TextBoxID runs TextBoxID_TextChanged, which loads the contact; picking the same
        ' ID again changes no text and reloads nothing.
        TextBoxID.Text = DataGridView1.Item("LoginName", DataGridView1.CurrentRow.Index).Value & ""
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then row.Cells("SelectMember").Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then row.Cells("SelectMember").Value = False
        Next
    End Sub

    ''' <summary>The operator's number prefix: the modem's service centre is set to that network's.</summary>
    Private Sub ComboBoxMobileOperator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxMobileOperator.SelectedIndexChanged
        ' Choose is 1-based, so SelectedIndex 0 picks "6" and yields "+8801600000000"; with no
        ' selection the index -1 becomes 0, Choose returns Nothing and the prefix is empty. The
        ' first and seventh entries give the same number.
        Dim Prefix As String = Choose(ComboBoxMobileOperator.SelectedIndex + 1, "6", "9", "1", "7", "8", "5", "6")
        ' Read by btnSendSMS_Click when it sets the modem's service centre.
        mobileOperator = "+8801" & Prefix & "00000000"
    End Sub

    Private Sub ButtonAddUpdatePicture_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdatePicture.Click
        Using fldlg As New OpenFileDialog
            fldlg.CheckFileExists = True
            fldlg.Filter = "Image Files (*)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            If fldlg.ShowDialog() = Windows.Forms.DialogResult.OK Then PictureBoxMember.Image = Image.FromFile(fldlg.FileName)
        End Using
    End Sub

    Private Sub ButtonDeleteImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteImage.Click
        PictureBoxMember.Image = Nothing
    End Sub

    ''' <summary>Saves the contact boxes over the member's row.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' A blank ID, or one for which NoRecordExists holds, stops the save before any update.
        If Trim(TextBoxID.Text) = "" OrElse NoRecordExists("Members", "LoginName", Trim(TextBoxID.Text), "", "") Then
            MessageBox.Show("Select Member", belnelor)
            Exit Sub
        End If
        cmd = New OleDbCommand("update Members set MemberName=?, MobileNumber=?, EmailAddress=?, AddressLine1=?, AddressLine2=?, City=?, Zipcode=?, Country=?, PhoneNumber=?, FaxNumber=?, MemberImage=? where LoginName=?", Conn)
        ' Twelve values in the order of the twelve markers, with the ID last for the where clause;
        ' when ConvertImagetoBytes gives Nothing, If falls back to DBNull so the image column is
        ' cleared.
        For Each Value As Object In New Object() {TextBoxMemberName.Text, TextBoxMobile.Text, TextBoxEmail.Text, TextBoxAddress1.Text, TextBoxAddress2.Text, ComboBoxDistrict.Text, TextBoxZipCode.Text, ComboBoxCountry.Text, TextBoxPhone.Text, TextBoxFax.Text, If(ConvertImagetoBytes(PictureBoxMember.Image), CObj(DBNull.Value)), Trim(TextBoxID.Text)}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        ' The connection is opened only for the update and is closed on both the failure and
        ' success paths before any message box.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        ' Refreshes the list under the current search so the grid shows the saved values.
        LoadContacts(TextBoxSearchValue.Text)
        MessageBox.Show("Record saved properly.", belnelor)
    End Sub

    ''' <summary>The ticked rows (their column) and the extra numbers or addresses typed, comma or line separated.</summary>
    Private Function Recipients(ByVal Column As String, ByVal More As String) As List(Of KeyValuePair(Of Integer, String))
        ' Key is the grid row index so senders can write a status back; typed entries get -1
        ' because they have no row.
        Dim List As New List(Of KeyValuePair(Of Integer, String))
        ' Commits a tick still being edited so its Value is read below.
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' A SelectMember cell never set is Nothing, which If turns into False; ticked rows
            ' with an empty target column are left out.
            If Not row.IsNewRow AndAlso CBool(If(row.Cells("SelectMember").Value, False)) AndAlso Trim(row.Cells(Column).Value & "") <> "" Then List.Add(New KeyValuePair(Of Integer, String)(row.Index, Trim(row.Cells(Column).Value)))
        Next
        For Each Value As String In More.Split({","c, ";"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If Trim(Value) <> "" Then List.Add(New KeyValuePair(Of Integer, String)(-1, Trim(Value)))
        Next
        Return List
    End Function

    ''' <summary>Sends an AT command to the modem and waits for its answer (or the timeout); the dialogue goes to the monitor.</summary>
    Private Function ModemCommand(ByVal Command As String, ByVal Expect As String) As String
        ' The command is written as given; callers add the CR or Ctrl-Z that ends it.
        SerialPortSMS.Write(Command)
        Dim Answer As String = ""
        Dim Till As Date = Now.AddSeconds(10)
        ' Polls every 20 ms until the expected text or "ERROR" has arrived or ten seconds pass; on
        ' timeout the partial answer is returned and callers judge it by its content.
        Do While Now < Till And Not Answer.Contains(Expect) And Not Answer.Contains("ERROR")
            Answer &= SerialPortSMS.ReadExisting()
            Threading.Thread.Sleep(20)
        Loop
        ' Ctrl-Z is trimmed from the echo so the monitor shows only the text.
        TextBoxSMSMonitor.AppendText(Command.TrimEnd(ChrW(26)) & vbCrLf & Answer.Trim & vbCrLf)
        Return Answer
    End Function

    ''' <summary>Sends the message to every recipient through the GSM modem on the chosen port (text mode).</summary>
    Private Sub btnSendSMS_Click(sender As Object, e As EventArgs) Handles btnSendSMS.Click
        Dim Numbers As List(Of KeyValuePair(Of Integer, String)) = Recipients("MobileNumber", TextBoxMoreNumbers.Text)
        If Numbers.Count = 0 Or Trim(TextBoxMessage.Text) = "" Then
            MessageBox.Show("Select recipients and write the message.", belnelor)
            Exit Sub
        End If
        Dim Sent As Integer = 0
        Try
            ' The port is reopened on the chosen name at 9600 baud for each send and is closed in
            ' Finally on every path.
            If SerialPortSMS.IsOpen Then SerialPortSMS.Close()
            SerialPortSMS.PortName = cboPortName.Text
            SerialPortSMS.BaudRate = 9600
            SerialPortSMS.Open()
            ' Answers to these set-up commands are not checked, so sending goes on after an ERROR
            ' or timeout.
            ModemCommand("AT" & vbCr, "OK")
            ModemCommand("AT+CMGF=1" & vbCr, "OK")
            ' The service centre is set only when an operator is chosen; otherwise it is left
            ' unchanged.
            If ComboBoxMobileOperator.Text <> "" Then ModemCommand("AT+CSCA=""" & mobileOperator & """" & vbCr, "OK")
            ProgressBar1.Maximum = Numbers.Count
            ProgressBar1.Value = 0
            For Each Number As KeyValuePair(Of Integer, String) In Numbers
                Dim Answer As String = ""
                ' AT+CMGS waits for the modem's ">" prompt, and only then is the text sent, ended
                ' by ChrW(26). Without the prompt, Answer stays empty and the number counts as
                ' failed.
                If ModemCommand("AT+CMGS=""" & Number.Value & """" & vbCr, ">").Contains(">") Then Answer = ModemCommand(TextBoxMessage.Text & ChrW(26), "OK")
                ' Success is judged by the "+CMGS" reply that follows a sent message.
                Dim Status As String = If(Answer.Contains("+CMGS"), "SMS Sent", "SMS Failed")
                If Status = "SMS Sent" Then Sent += 1
                If Number.Key >= 0 Then DataGridView1.Item("CommunicationStatus", Number.Key).Value = Status
                ProgressBar1.Value += 1
                LabelProgress.Text = ProgressBar1.Value & " / " & Numbers.Count
                ' The loop runs on the UI thread; DoEvents lets the progress bar and status cells
                ' repaint between messages.
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' An exception, such as a port that cannot be opened, ends the whole run; the total
            ' below still reports the messages sent before it.
            MessageBox.Show(ex.Message, belnelor)
        Finally
            If SerialPortSMS.IsOpen Then SerialPortSMS.Close()
        End Try
        MessageBox.Show(Sent & " of " & Numbers.Count & " SMS sent.", belnelor)
    End Sub

    ''' <summary>Mails the subject, message and attachment to every recipient through the SMTP server of EmailCommunication.</summary>
    Private Sub ButtonSendMail_Click(sender As Object, e As EventArgs) Handles ButtonSendMail.Click
        Dim Addresses As List(Of KeyValuePair(Of Integer, String)) = Recipients("EmailAddress", TextBoxMoreNumbers.Text)
        ' The extra box is shared with SMS, so anything without "@", phone numbers included, is
        ' dropped here.
        Addresses.RemoveAll(Function(a) Not a.Value.Contains("@"))
        If Addresses.Count = 0 Then
            MessageBox.Show("Select recipients with e-mail address.", belnelor)
            Exit Sub
        End If
        ' Both markers get ComboBoxMailFor.Text: a blank choice makes "?=''" true for every row,
        ' and top 1 takes the first settings row returned.
        cmd = New OleDbCommand("select top 1 NetworkCredentialUserName, NetworkCredentialPassword, SMTPHost, SMTPPort, MailFrom from EmailCommunication where EmailFor=? or ?=''", Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxMailFor.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxMailFor.Text)
        da.SelectCommand = cmd
        If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
        da.Fill(ds, "EmailCommunicationTable")
        If ds.Tables("EmailCommunicationTable").Rows.Count = 0 Then
            MessageBox.Show("E-mail is not set up.", belnelor)
            Exit Sub
        End If
        Dim Sent As Integer = 0
        With ds.Tables("EmailCommunicationTable").Rows(0)
            Dim Smtp_Server As New SmtpClient(CStr(.Item("SMTPHost") & ""), CInt(.Item("SMTPPort")))
            Smtp_Server.UseDefaultCredentials = False
            Smtp_Server.Credentials = New System.Net.NetworkCredential(CStr(.Item("NetworkCredentialUserName") & ""), CStr(.Item("NetworkCredentialPassword") & ""))
            Smtp_Server.DeliveryMethod = SmtpDeliveryMethod.Network
            ' One client and one settings row serve all recipients.
            For Each Address As KeyValuePair(Of Integer, String) In Addresses
                Dim Status As String = "Mail Sent"
                ' Each recipient has its own Try, so a failure is logged to the monitor box and
                ' the rest are still sent; Using disposes the message and its attachment, which is
                ' reopened for every recipient.
                Try
                    Using e_mail As New MailMessage(CStr(.Item("MailFrom") & ""), Address.Value, TextBoxMailSubject.Text, TextBoxMessage.Text)
                        If TextBoxMailAttachment.Text <> "" Then e_mail.Attachments.Add(New Attachment(TextBoxMailAttachment.Text))
                        Smtp_Server.Send(e_mail)
                    End Using
                    Sent += 1
                Catch ex As Exception
                    Status = "Mail Failed"
                    TextBoxSMSMonitor.AppendText(Address.Value & ": " & ex.Message & vbCrLf)
                End Try
                ' Typed addresses have no row, so their result shows only in the total and, on
                ' failure, in the monitor.
                If Address.Key >= 0 Then DataGridView1.Item("CommunicationStatus", Address.Key).Value = Status
            Next
        End With
        MessageBox.Show(Sent & " of " & Addresses.Count & " mail sent.", belnelor)
    End Sub
End Class
