Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' SMS and e-mail (CommunicationSMSEmail): the GSM modem is a pseudo-terminal pair made by socat, whose
''' far end answers the AT commands as a modem does; the mail goes to the SMTP peer on this machine.
''' </summary>
Public Class CommunicationTests
    ''' <summary>
    ''' Reads a control by its property name through reflection, public or not. An unknown name
    ''' makes GetProperty return Nothing, so GetValue throws. A control of another type fails the
    ''' DirectCast.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>The modem's side of the pty pair: OK to each command, "> " to AT+CMGS, +CMGS when the text ends with Ctrl-Z.</summary>
    Private Class ModemPeer
        Implements IDisposable
        ''' <summary>
        ''' Each finished message is held as "number: text", in the order the modem saw them. The
        ''' worker thread adds entries under a lock on this list.
        ''' </summary>
        Public ReadOnly Sent As New List(Of String)
        ''' <summary>
        ''' The resolved device path of the program's end, which the test types into the form's port
        ''' box.
        ''' </summary>
        Public ReadOnly PortName As String
        ''' <summary>
        ''' Owns both pseudo-terminals. Killing it in Dispose closes them, which ends the worker's
        ''' reads.
        ''' </summary>
        Private ReadOnly socat As Process
        ''' <summary>
        ''' Bytes received since the last carriage return or Ctrl-Z. Only the worker thread touches
        ''' it.
        ''' </summary>
        Private ReadOnly line As New Text.StringBuilder

        Public Sub New()
            ' A fresh folder per peer keeps the two link names apart when several peers exist at
            ' once.
            Dim folder As String = Path.Combine(Path.GetTempPath(), "modem-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(folder)
            ' Raw mode with echo off passes each byte unchanged and does not send commands back to
            ' their writer. The program therefore reads only the replies that Serve writes.
            socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={folder}/program pty,raw,echo=0,link={folder}/modem") With {.UseShellExecute = False})
            Dim till As Date = Now.AddSeconds(10)
            ' And binds tighter than Or, so the loop waits until both links exist or ten seconds
            ' have passed. On timeout it carries on, and the later opens fail.
            Do Until File.Exists(folder & "/program") And File.Exists(folder & "/modem") Or Now > till
                Thread.Sleep(50)
            Loop
            ' readlink -f follows the link to the real terminal device, so the port name is that
            ' device path rather than the link in the temp folder.
            Using readlink As Process = Process.Start(New ProcessStartInfo("readlink", "-f " & folder & "/program") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                PortName = readlink.StandardOutput.ReadToEnd().Trim()
            End Using
            ' The stream is handed to the worker and is not closed here; it lives as long as the
            ' thread reads from it.
            Dim stream As New FileStream(folder & "/modem", FileMode.Open, FileAccess.ReadWrite)
            ' A background thread does not keep the test process alive while it is blocked in
            ' ReadByte.
            Dim worker As New Thread(Sub() Serve(stream)) With {.IsBackground = True}
            worker.Start()
        End Sub

        Private Sub Serve(ByVal stream As FileStream)
            ' number holds the recipient of the latest AT+CMGS. count gives each message its
            ' reference, 1 for the first.
            Dim number As String = "", count As Integer = 0
            Try
                Do
                    Dim b As Integer = stream.ReadByte()
                    ' End of stream stops serving. A read that throws once the pair is gone lands
                    ' in the empty Catch, so the thread stops quietly either way.
                    If b < 0 Then Exit Do
                    Dim answer As String = Nothing
                    ' Ctrl-Z closes the text. After AT+CMGS="0123" and the bytes of Hi, Sent gains
                    ' "0123: Hi" and the reply carries +CMGS: 1.
                    If b = 26 Then
                        count += 1
                        SyncLock Sent
                            Sent.Add(number & ": " & line.ToString())
                        End SyncLock
                        answer = vbCrLf & "+CMGS: " & count & vbCrLf & vbCrLf & "OK" & vbCrLf
                        line.Clear()
                    ElseIf b = 13 Then
                        Dim command As String = line.ToString().Trim()
                        line.Clear()
                        If command.StartsWith("AT+CMGS=") Then
                            ' Substring(8) skips the eight characters of AT+CMGS= and the quotes
                            ' are trimmed, so AT+CMGS="0123" gives 0123.
                            number = command.Substring(8).Trim(""""c)
                            ' The prompt invites the message text, which then collects in line
                            ' until Ctrl-Z.
                            answer = vbCrLf & "> "
                        ElseIf command.StartsWith("AT") Then
                            ' Every other AT command is simply acknowledged; lines that do not
                            ' start with AT get no answer at all.
                            answer = vbCrLf & "OK" & vbCrLf
                        End If
                    Else
                        ' ChrW maps each byte to one character, so only single-byte text comes
                        ' through as written.
                        line.Append(ChrW(b))
                    End If
                    If answer IsNot Nothing Then
                        Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(answer)
                        stream.Write(bytes, 0, bytes.Length)
                        ' Flushing pushes the reply out before the next byte is read.
                        stream.Flush()
                    End If
                Loop
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Kills the process only if it is still running; Dispose then releases the process
            ' handle.
            If Not socat.HasExited Then socat.Kill()
            socat.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub AnSmsAndAnEmailGoToThePickedRecipientsAndAContactIsSaved()
        TestDatabase.Fresh()
        Using modem As New ModemPeer, smtp As New SmtpPeer
            ' Member M2 has an empty address, so of the members ticked later only M1 can be
            ' mailed. The mail row points at this machine and the peer's port, under the key that
            ' ButtonSendMail uses below.
            TestDatabase.Scalar("insert into Members (LoginName, MemberName, MobileNumber, EmailAddress) values ('M1', 'Rahim', '01711111111', 'rahim@example.org'), ('M2', 'Karim', '01822222222', ''), ('M3', 'Salma', '01633333333', 'salma@example.org');" &
                $"insert into EmailCommunication (EmailFor, SMTPHost, SMTPPort, MailFrom, NetworkCredentialUserName, NetworkCredentialPassword) values ('General Purpose', '127.0.0.1', {smtp.Port}, 'office@example.org', 'office', 'secret')")
            Using prompts As New Prompts, form As New CommunicationSMSEmail
                form.Show()
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' The new-row placeholder is not counted, which leaves the three inserted members.
                Assert.Equal(3, grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                ' The select-all handler is private, so it is called through reflection with the
                ' form as sender.
                form.GetType().GetMethod("LabelSelectAl_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
                ' Unticking row 2 leaves M1 and M2, plus the typed extra number, as the three SMS
                ' recipients.
                grid("SelectMember", 2).Value = False
                Part(Of TextBox)(form, "TextBoxMoreNumbers").Text = "01933333333"
                Part(Of TextBox)(form, "TextBoxMessage").Text = "Meeting at 10"
                Part(Of ComboBox)(form, "cboPortName").Text = modem.PortName
                Part(Of Button)(form, "btnSendSMS").PerformClick()
                ' The ticked rows go first in grid order, then the extra number, each with the
                ' same text.
                Assert.Equal({"01711111111: Meeting at 10", "01822222222: Meeting at 10", "01933333333: Meeting at 10"}, modem.Sent.ToArray())
                ' Only the two ticked rows get a status. Row 2 stays empty, which leaves the
                ' trailing space in the joined text.
                Assert.Equal("SMS Sent SMS Sent ", grid("CommunicationStatus", 0).Value & " " & grid("CommunicationStatus", 1).Value & " " & grid("CommunicationStatus", 2).Value)

                ' Clearing the extra number keeps the mail to the ticked grid rows.
                Part(Of TextBox)(form, "TextBoxMoreNumbers").Text = ""
                Part(Of ComboBox)(form, "ComboBoxMailFor").Text = "General Purpose"
                Part(Of TextBox)(form, "TextBoxMailSubject").Text = "Meeting"
                Part(Of Button)(form, "ButtonSendMail").PerformClick()
                ' Only one recipient arrives, because M2's empty address is skipped; the angle
                ' brackets around the address are trimmed away.
                Assert.Equal("rahim@example.org", String.Join(",", smtp.Messages.SelectMany(Function(m) m.Recipients)).Trim("<"c, ">"c))
                Assert.Contains("Meeting at 10", smtp.Messages(0).Data)

                ' Karim's contact is picked, given an address and saved.
                grid.CurrentCell = grid("MemberName", 1)
                ' The handler works from the current cell set just above, so plain EventArgs is
                ' passed.
                form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
                Assert.Equal("Karim", Part(Of TextBox)(form, "TextBoxMemberName").Text)
                Part(Of TextBox)(form, "TextBoxEmail").Text = "karim@example.org"
                Part(Of Button)(form, "ButtonSave").PerformClick()
                ' Pending window messages are pumped so that every prompt from the save is
                ' recorded before the check.
                Application.DoEvents()
                ' Each count reads as sent out of tried: three texts and one mail.
                Assert.Equal({"3 of 3 SMS sent.", "1 of 1 mail sent.", "Record saved properly."}, prompts.Messages.ToArray())
            End Using
            ' Checked after the form is disposed, straight from the database.
            Assert.Equal("karim@example.org", TestDatabase.Scalar("select EmailAddress from Members where LoginName = 'M2'"))
        End Using
    End Sub

    <Fact>
    Public Sub NothingIsSentWithoutRecipientsAModemOrAMailServer()
        TestDatabase.Fresh()
        ' One member and no mail row, so each send below fails for its own reason.
        TestDatabase.Scalar("insert into Members (LoginName, MemberName, MobileNumber, EmailAddress) values ('M1', 'Rahim', '01711111111', 'rahim@example.org')")
        Using prompts As New Prompts, form As New CommunicationSMSEmail
            form.Show()
            ' Nothing is ticked and there is no text yet, which gives the first prompt.
            Part(Of Button)(form, "btnSendSMS").PerformClick()
            form.GetType().GetMethod("LabelSelectAl_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
            Part(Of TextBox)(form, "TextBoxMessage").Text = "Hello"
            ' A port that does not exist makes the open fail, and the failure message names the
            ' port.
            Part(Of ComboBox)(form, "cboPortName").Text = "/dev/no-such-modem"
            Part(Of Button)(form, "btnSendSMS").PerformClick()
            ' No EmailCommunication row exists, so the mail step stops with the set-up message.
            Part(Of Button)(form, "ButtonSendMail").PerformClick()
            Application.DoEvents()
            ' Four prompts: the empty selection, the port failure, the SMS count and the missing
            ' mail set-up.
            Assert.Equal(4, prompts.Messages.Count)
            Assert.Equal("Select recipients and write the message.", prompts.Messages(0))
            Assert.Contains("/dev/no-such-modem", prompts.Messages(1))
            Assert.Equal({"0 of 1 SMS sent.", "E-mail is not set up."}, prompts.Messages.Skip(2).ToArray())
        End Using
    End Sub
End Class
