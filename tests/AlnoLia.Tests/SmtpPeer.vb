Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports System.Threading

''' <summary>
''' An SMTP peer on this machine (127.0.0.1, a free port) that the program's System.Net.Mail sends to in
''' tests: it answers the SMTP dialogue, accepts any login and keeps each message's envelope and text.
''' No mail server is rebuilt; nothing is delivered.
''' </summary>
Public Class SmtpPeer
    Implements IDisposable

    ''' <summary>
    ''' One SMTP transaction. MAIL replaces `current` with a new instance, each RCPT appends to
    ''' `Recipients`, and the end of DATA fills `Data` and files the instance into `Messages`.
    ''' </summary>
    Public Class Message
        ''' <summary>
        ''' Holds the text after the first colon of the MAIL line, trimmed. For "MAIL
        ''' FROM:&lt;a@b&gt; SIZE=10" it is "&lt;a@b&gt; SIZE=10", with the angle brackets and any
        ''' parameters kept.
        ''' </summary>
        Public From As String
        Public ReadOnly Recipients As New List(Of String)
        Public Data As String
    End Class

    ''' <summary>
    ''' The worker thread adds to this list inside SyncLock on the list itself. A reader that takes
    ''' the same lock sees only whole entries, each added after its DATA ended.
    ''' </summary>
    Public ReadOnly Messages As New List(Of Message)
    ''' <summary>
    ''' Read after Start: binding to port 0 lets the operating system pick a free port, and only the
    ''' started listener knows which one.
    ''' </summary>
    Public ReadOnly Port As Integer
    Private ReadOnly listener As TcpListener
    Private ReadOnly worker As Thread

    ''' <summary>With a certificate the peer also offers STARTTLS, as the servers the forms that set EnableSsl reach.</summary>
    Private ReadOnly certificate As System.Security.Cryptography.X509Certificates.X509Certificate2

    ''' <summary>
    ''' With no certificate, EHLO does not advertise STARTTLS, so the client talks in plain text.
    ''' </summary>
    Public Sub New(Optional ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate2 = Nothing)
        Me.certificate = certificate
        listener = New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        ' A background thread does not keep the test process alive. Connections are served one
        ' after another, never in parallel.
        worker = New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>
    ''' Accepts clients in turn and runs each session until QUIT or end of stream. An IOException
    ''' ends only the current session. A SocketException or ObjectDisposedException, as raised once
    ''' Dispose stops the listener, ends the whole loop and the thread.
    ''' </summary>
    Private Sub Serve()
        Try
            Do
                Try
                    Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                        Dim reader As New StreamReader(stream)
                        ' SMTP lines end in CRLF. AutoFlush sends each reply before the next read,
                        ' otherwise the client would wait on a buffered answer.
                        Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                        writer.WriteLine("220 localhost SMTP peer")
                        ' Created before any MAIL so that a RCPT arriving first still has
                        ' somewhere to go.
                        Dim current As New Message
                        Do
                            Dim line As String = reader.ReadLine()
                            If line Is Nothing Then Exit Do
                            ' The verb is the text before the first space, upper-cased. "ehlo
                            ' host" gives "EHLO", and "MAIL FROM:<x>" gives "MAIL".
                            Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                            Select Case verb
                                Case "EHLO", "HELO"
                                    ' A multiline reply: each "250-" line continues the list, and
                                    ' the "250 " line without a dash ends it.
                                    writer.WriteLine("250-localhost")
                                    If certificate IsNot Nothing Then writer.WriteLine("250-STARTTLS")
                                    writer.WriteLine("250 AUTH LOGIN PLAIN")
                                Case "STARTTLS"
                                    ' This reply goes out on the plain stream before the
                                    ' handshake. Afterwards, reader and writer are rebuilt over
                                    ' the SslStream, and the client's next EHLO comes through the
                                    ' same case over TLS.
                                    writer.WriteLine("220 Ready to start TLS")
                                    Dim secure As New System.Net.Security.SslStream(stream, False)
                                    ' No client certificate is requested and no revocation check
                                    ' is made. TLS 1.0 to 1.2 are accepted.
                                    secure.AuthenticateAsServer(certificate, False, System.Security.Authentication.SslProtocols.Tls Or System.Security.Authentication.SslProtocols.Tls11 Or System.Security.Authentication.SslProtocols.Tls12, False)
                                    reader = New StreamReader(secure)
                                    writer = New StreamWriter(secure) With {.AutoFlush = True, .NewLine = vbCrLf}
                                Case "AUTH"
                                    ' AUTH LOGIN gets two 334 challenges, and the line after each
                                    ' is read and discarded. Any other AUTH form, such as PLAIN
                                    ' with its credentials on the same line, is accepted at once.
                                    If line.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                                        writer.WriteLine("334 VXNlcm5hbWU6")
                                        reader.ReadLine()
                                        writer.WriteLine("334 UGFzc3dvcmQ6")
                                        reader.ReadLine()
                                    End If
                                    writer.WriteLine("235 Authenticated")
                                Case "MAIL"
                                    ' If the line has no colon, IndexOf returns -1, so
                                    ' Substring(0) keeps the whole line.
                                    current = New Message With {.From = line.Substring(line.IndexOf(":"c) + 1).Trim()}
                                    writer.WriteLine("250 OK")
                                Case "RCPT"
                                    current.Recipients.Add(line.Substring(line.IndexOf(":"c) + 1).Trim())
                                    writer.WriteLine("250 OK")
                                Case "DATA"
                                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                                    Dim text As New Text.StringBuilder
                                    ' Reads until a line that is exactly "." or the end of the
                                    ' stream. Lines are kept as sent, so a dot-stuffed line keeps
                                    ' its extra leading dot, and each is re-joined with
                                    ' Environment.NewLine.
                                    Do
                                        Dim dataLine As String = reader.ReadLine()
                                        If dataLine Is Nothing OrElse dataLine = "." Then Exit Do
                                        text.AppendLine(dataLine)
                                    Loop
                                    current.Data = text.ToString()
                                    SyncLock Messages
                                        Messages.Add(current)
                                    End SyncLock
                                    writer.WriteLine("250 OK queued")
                                ' Exit Do leaves only the session loop. The Using then closes the
                                ' connection, and the outer loop waits for the next client.
                                Case "QUIT"
                                    writer.WriteLine("221 Bye")
                                    Exit Do
                                Case Else
                                    ' Verbs not handled above, such as NOOP or RSET, get 250 and
                                    ' change no state.
                                    writer.WriteLine("250 OK")
                            End Select
                        Loop
                    End Using
                Catch ex As IOException
                End Try
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>A self-signed certificate for localhost, made with openssl in a form Mono reads.</summary>
    Public Shared Function SelfSignedCertificate() As System.Security.Cryptography.X509Certificates.X509Certificate2
        ' A GUID in "N" format (32 hex digits, no hyphens) gives each call its own folder, so
        ' concurrent or repeated calls never overwrite each other's files.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "alnolia-smtp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The two openssl runs must go in this order. The first writes an unencrypted key and a
        ' two-day certificate for CN=localhost. The second packs both into cert.pfx with the
        ' password used to load it below.
        For Each Arguments As String In {"req -x509 -newkey rsa:2048 -nodes -keyout key.pem -out cert.pem -days 2 -subj /CN=localhost", "pkcs12 -export -in cert.pem -inkey key.pem -out cert.pfx -passout pass:peer -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1"}
            Using openssl As Process = Process.Start(New ProcessStartInfo("openssl", Arguments) With {.WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardError = True})
                ' Standard error is drained before WaitForExit so that a full pipe cannot stall
                ' openssl. The output is discarded, so a failure shows up only when loading
                ' cert.pfx.
                openssl.StandardError.ReadToEnd()
                openssl.WaitForExit()
            End Using
        Next
        Return New System.Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(folder, "cert.pfx"), "peer")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener makes the blocked AcceptTcpClient throw, which ends Serve's
        ' thread. A session already running is not cut.
        listener.Stop()
    End Sub
End Class
