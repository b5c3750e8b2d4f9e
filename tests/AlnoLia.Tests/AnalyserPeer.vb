Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' A lab analyser's line on this machine. Serial: a socat pseudo-terminal pair; the program opens
''' PortName (one end), the test writes the analyser's message to the other end and reads what the
''' program answers. TCP: the test connects to the program's listener on 127.0.0.1 and sends.
''' </summary>
Public Class AnalyserPeer
    Implements IDisposable

    Private ReadOnly socat As Process
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "alnolia-pty-" & Guid.NewGuid().ToString("N"))
    Private line As FileStream

    Public Sub New()
        Directory.CreateDirectory(folder)
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=" & Path.Combine(folder, "analyser")) With {.UseShellExecute = False})
        Dim waited As Integer = 0
        While Not (File.Exists(PortName) AndAlso File.Exists(Path.Combine(folder, "analyser"))) AndAlso waited < 5000
            Threading.Thread.Sleep(50)
            waited += 50
        End While
        line = New FileStream(Path.Combine(folder, "analyser"), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim reader As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        reader.Start()
    End Sub

    Private ReadOnly written As New StringBuilder

    ' Keeps what the program writes on the line.
    Private Sub Listen()
        Dim buffer(1023) As Byte
        Try
            Do
                Dim n As Integer = line.Read(buffer, 0, buffer.Length)
                If n <= 0 Then Exit Do
                SyncLock written
                    written.Append(Encoding.ASCII.GetString(buffer, 0, n))
                End SyncLock
            Loop
        Catch
        End Try
    End Sub

    ''' <summary>What the program has written on the line, once it holds the text (or after 10 s).</summary>
    Public Function Received(ByVal until As String) As String
        For i As Integer = 1 To 200
            Application.DoEvents()
            SyncLock written
                If written.ToString().Contains(until) Then Return written.ToString()
            End SyncLock
            Threading.Thread.Sleep(50)
        Next
        Return written.ToString()
    End Function

    ''' <summary>The end the program opens (typed in its port list).</summary>
    Public ReadOnly Property PortName As String
        Get
            Return Path.Combine(folder, "host")
        End Get
    End Property

    ''' <summary>Writes the analyser's message on the line.</summary>
    Public Sub Send(ByVal message As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(message)
        line.Write(bytes, 0, bytes.Length)
        line.Flush()
    End Sub

    ''' <summary>Sends a message to the program's listener on 127.0.0.1 and returns what came back.</summary>
    Public Shared Function SendTcp(ByVal port As Integer, ByVal message As String) As String
        Using client As New TcpClient("127.0.0.1", port)
            Dim stream As NetworkStream = client.GetStream()
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(message)
            stream.Write(bytes, 0, bytes.Length)
            stream.ReadTimeout = 5000
            Dim reply(1023) As Byte
            Return Encoding.ASCII.GetString(reply, 0, stream.Read(reply, 0, reply.Length))
        End Using
    End Function

    ''' <summary>Waits (pumping the form's messages) until the database query gives a value.</summary>
    Public Shared Function WaitFor(ByVal sql As String) As Object
        Dim value As Object = Nothing
        For i As Integer = 1 To 200
            Application.DoEvents()
            value = TestDatabase.Scalar(sql)
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then Return value
            Threading.Thread.Sleep(50)
        Next
        Return value
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        line.Dispose()
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit(2000)
        Directory.Delete(folder, True)
    End Sub
End Class
