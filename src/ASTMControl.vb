Imports ClassLibraryMicrosoftVisualStudio
''' <summary>
''' TCP listener for ASTM analysers other than the Erba (ASTMControl1 serves those). Each block read
''' from the analyser is acknowledged with ACK and handed to PMS_DataImport through MessageReceived;
''' the frames queued in gFrame* are sent before the acknowledgement, each once.
''' </summary>
Public Class ASTMControl
    ''' <summary>
    ''' Handlers run on the listener thread, not the UI thread, because RaiseEvent calls them
    ''' synchronously on the thread that raises the event.
    ''' </summary>
    Public Event MessageReceived(ByVal sender As ASTMControl, ByVal data As String)
    ''' <summary>
    ''' Field initializers run before the body of Sub New, so the listener binds to whatever IP and
    ''' port the register holds when the object is created.
    ''' </summary>
    Public ServerIP As System.Net.IPAddress = System.Net.IPAddress.Parse(RegisterMicrosoftVisualStudio.IP)
    Public ServerPort As Integer = RegisterMicrosoftVisualStudio.port
    Public Server As System.Net.Sockets.TcpListener
    Public CommThread As System.Threading.Thread
    ''' <summary>
    ''' Both loops in Listening check this flag. Stream.Read blocks, so a False value is seen only
    ''' after a read returns or an exception is thrown.
    ''' </summary>
    Public IsListining As Boolean = True

    ''' <summary>
    ''' Only one analyser connection is held at a time. A newer pending connection closes the
    ''' current one.
    ''' </summary>
    Private Client As System.Net.Sockets.TcpClient
    Private stream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' A VB array bound of 2048 gives 2049 bytes. One TCP read may carry part of an analyser block
    ''' or several blocks.
    ''' </summary>
    Private bytes(2048) As Byte

    Sub New()
        Server = New System.Net.Sockets.TcpListener(ServerIP, ServerPort)
        Server.Start()
        CommThread = New System.Threading.Thread(AddressOf Listening)
        CommThread.IsBackground = True
        CommThread.Start()
    End Sub

    ''' <summary>
    ''' Returns the first non-empty queued frame in the order ENQ, STX, Order0 to Order3, ETX, EOT,
    ''' and empties it so it is sent once. When every slot is empty it returns ACK. For example,
    ''' with ENQ and STX queued, three calls return ENQ, then STX, then ACK.
    ''' </summary>
    Private Function NextFrame() As String
        Dim frame As String = Chr(6)
        If RegisterMicrosoftVisualStudio.gFrameENQ <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameENQ : RegisterMicrosoftVisualStudio.gFrameENQ = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameSTX <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameSTX : RegisterMicrosoftVisualStudio.gFrameSTX = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameOrder0 <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameOrder0 : RegisterMicrosoftVisualStudio.gFrameOrder0 = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameOrder1 <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameOrder1 : RegisterMicrosoftVisualStudio.gFrameOrder1 = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameOrder2 <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameOrder2 : RegisterMicrosoftVisualStudio.gFrameOrder2 = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameOrder3 <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameOrder3 : RegisterMicrosoftVisualStudio.gFrameOrder3 = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameETX <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameETX : RegisterMicrosoftVisualStudio.gFrameETX = ""
        ElseIf RegisterMicrosoftVisualStudio.gFrameEOT <> "" Then
            frame = RegisterMicrosoftVisualStudio.gFrameEOT : RegisterMicrosoftVisualStudio.gFrameEOT = ""
        End If
        Return frame
    End Function

    Private Sub Listening()
        Dim i As Int32
        ' The catch below writes errors here, so each run starts with no stored error.
        RegisterMicrosoftVisualStudio.MessageSave = ""
        While IsListining
            Try
                While IsListining
                    ' Pending does not block, so the loop polls for new connections between reads.
                    If Server.Pending Then
                        If Not IsNothing(Client) Then Client.Close()
                        Client = Server.AcceptTcpClient
                        stream = Client.GetStream()
                    End If
                    ' Zero skips the read loop when there is no connected stream.
                    i = 0
                    If Not IsNothing(stream) Then
                        ' Read returns 0 once the analyser closes the connection.
                        i = stream.Read(bytes, 0, bytes.Length)
                    Else
                        System.Threading.Thread.Sleep(50)
                    End If
                    Do While (i <> 0)
                        ' The reply goes out before handlers see this block. A frame that a
                        ' handler queues is therefore sent as the reply to the next block.
                        Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes(NextFrame())
                        stream.Write(msg, 0, msg.Length)
                        RaiseEvent MessageReceived(Me, System.Text.Encoding.ASCII.GetString(bytes, 0, i))
                        i = stream.Read(bytes, 0, bytes.Length)
                    Loop
                    ' The remote side has closed. The TcpClient stays open until the next accepted
                    ' connection closes it.
                    stream = Nothing
                End While
            Catch ex As Exception
                ' After an error the stream is dropped, and the outer loop waits 50 ms before it
                ' polls the same listener again.
                RegisterMicrosoftVisualStudio.MessageSave = "ASTM Control Error" & ex.Message
                stream = Nothing
            End Try
            System.Threading.Thread.Sleep(50)
        End While
    End Sub
End Class
