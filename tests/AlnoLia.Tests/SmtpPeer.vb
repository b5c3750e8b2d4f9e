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

    Public Class Message
        Public From As String
        Public ReadOnly Recipients As New List(Of String)
        Public Data As String
    End Class

    Public ReadOnly Messages As New List(Of Message)
    Public ReadOnly Port As Integer
    Private ReadOnly listener As TcpListener
    Private ReadOnly worker As Thread

    Public Sub New()
        listener = New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        worker = New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Serve()
        Try
            Do
                Try
                    Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                        Dim reader As New StreamReader(stream)
                        Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                        writer.WriteLine("220 localhost SMTP peer")
                        Dim current As New Message
                        Do
                            Dim line As String = reader.ReadLine()
                            If line Is Nothing Then Exit Do
                            Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                            Select Case verb
                                Case "EHLO", "HELO"
                                    writer.WriteLine("250-localhost")
                                    writer.WriteLine("250 AUTH LOGIN PLAIN")
                                Case "AUTH"
                                    If line.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                                        writer.WriteLine("334 VXNlcm5hbWU6")
                                        reader.ReadLine()
                                        writer.WriteLine("334 UGFzc3dvcmQ6")
                                        reader.ReadLine()
                                    End If
                                    writer.WriteLine("235 Authenticated")
                                Case "MAIL"
                                    current = New Message With {.From = line.Substring(line.IndexOf(":"c) + 1).Trim()}
                                    writer.WriteLine("250 OK")
                                Case "RCPT"
                                    current.Recipients.Add(line.Substring(line.IndexOf(":"c) + 1).Trim())
                                    writer.WriteLine("250 OK")
                                Case "DATA"
                                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                                    Dim text As New Text.StringBuilder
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
                                Case "QUIT"
                                    writer.WriteLine("221 Bye")
                                    Exit Do
                                Case Else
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

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class
