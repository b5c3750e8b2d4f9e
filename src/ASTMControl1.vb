Imports ClassLibraryMicrosoftVisualStudio
''' <summary>
''' Accepts one TCP peer at a time on a background thread and answers every chunk it reads. The
''' reply is the first pending outgoing frame held in the shared RegisterMicrosoftVisualStudio
''' fields, or a single byte 6 when none is pending. After replying it raises MessageReceived1 with
''' the chunk as text.
''' </summary>
Public Class ASTMControl1
    ''' <summary>
    ''' Raised on the listener thread, not the UI thread, so handlers that touch controls must
    ''' marshal back to the UI themselves.
    ''' </summary>
    Public Event MessageReceived1(ByVal sender As ASTMControl1, ByVal data As String)
    ''' <summary>
    ''' Parsed when the instance is built, so an invalid shared IP string makes constructing an
    ''' instance throw.
    ''' </summary>
    Public ServerIP As System.Net.IPAddress = System.Net.IPAddress.Parse(RegisterMicrosoftVisualStudio.IP)
    Public ServerPort As Integer = RegisterMicrosoftVisualStudio.port
    Public Server As System.Net.Sockets.TcpListener
    Public CommThread As System.Threading.Thread
    ''' <summary>
    ''' Clearing this ends both loops in Listening once the current read returns; the thread then
    ''' closes the client and stops the server.
    ''' </summary>
    Public IsListining As Boolean = True

    Private Client As System.Net.Sockets.TcpClient
    Private stream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 2049 bytes; each read passes at most that many
    ''' bytes to one event.
    ''' </summary>
    Private bytes(2048) As Byte

    ''' <summary>
    ''' The port is bound here, so a second instance on the same address and port fails at Start.
    ''' The thread is background, so it does not keep the process alive.
    ''' </summary>
    Sub New()
        Server = New System.Net.Sockets.TcpListener(ServerIP, ServerPort)
        Server.Start()
        CommThread = New System.Threading.Thread(AddressOf Listening)
        CommThread.IsBackground = True
        CommThread.Start()
    End Sub

    Private Sub Listening()
        Dim i As Int32
        ' Cleared at start so the shared error text only reflects failures of this run.
        RegisterMicrosoftVisualStudio.MessageSave = ""
        While IsListining
            Try
                Try
                    'Loop to receive all the data
                    While IsListining
                        ' Pending is polled instead of blocking on AcceptTcpClient. A newly
                        ' waiting peer replaces the current one, which is closed first.
                        If Server.Pending Then
                            If Not IsNothing(Client) Then Client.Close()
                            Client = Server.AcceptTcpClient
                            stream = Client.GetStream()
                        End If
                        ' Until a peer connects, stream is Nothing and i keeps its last value
                        ' (zero at start or after an error), so the reply loop is skipped.
                        If Not IsNothing(stream) Then
                            i = stream.Read(bytes, 0, bytes.Length)
                        End If
                        ' Read returns 0 only when the peer closes its side; the loop then ends
                        ' and polling resumes. Each nonzero chunk gets exactly one reply before
                        ' its event.
                        Do While (i <> 0)
                            ' Only one frame is sent per received chunk, in the fixed order ACK,
                            ' ENQ, STX, Order0 to Order3, ETX, EOT. Each field is cleared after it
                            ' is sent, so it goes out once. Example: with STX and ETX both set,
                            ' the first chunk is answered with STX and the next with ETX.
                            If RegisterMicrosoftVisualStudio.gFrameACK <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameACK.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameACK = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameENQ <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameENQ.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameENQ = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameSTX <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameSTX.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameSTX = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameOrder0 <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameOrder0.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameOrder0 = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameOrder1 <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameOrder1.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameOrder1 = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameOrder2 <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameOrder2.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameOrder2 = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameOrder3 <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameOrder3.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameOrder3 = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameETX <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameETX.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameETX = ""
                            ElseIf RegisterMicrosoftVisualStudio.gFrameEOT <> "" Then
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameEOT.ToString)
                                stream.Write(msg, 0, msg.Length)
                                RegisterMicrosoftVisualStudio.gFrameEOT = ""
                            Else
                                ' With no frame pending, the reply is byte 6, the ASCII ACK
                                ' control character.
                                Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(Chr(6))
                                stream.Write(msg, 0, msg.Length)
                            End If

                            ' Decoded as ASCII, so bytes above 127 become '?'. A message split
                            ' across reads arrives as several events.
                            RaiseEvent MessageReceived1(Me, System.Text.Encoding.ASCII.GetString(bytes, 0, i))
                            i = stream.Read(bytes, 0, bytes.Length)
                        Loop
                    End While
                Catch ex As Exception
                    ' Any read or write failure drops the current peer and resets the connection
                    ' state. The error text goes to the shared field instead of being rethrown.
                    RegisterMicrosoftVisualStudio.MessageSave = "ASTM Control 1 Error" & ex.Message
                    If Not IsNothing(Client) Then Client.Close()
                    Client = Nothing
                    stream = Nothing
                    i = 0
                End Try
            Finally

            End Try

            ' Reached only after an error or at shutdown; the inner loop itself polls without
            ' pausing.
            System.Threading.Thread.Sleep(50)
        End While
        ' Runs only once IsListining is False.
        If Not IsNothing(Client) Then Client.Close()
        Server.Stop()
    End Sub
End Class
