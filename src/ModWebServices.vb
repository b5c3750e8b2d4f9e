' Runs a TCP listener that receives HL7 text and answers each message with an acknowledgement, and
' offers helpers for loading fonts from embedded resources. HL7Control binds and starts listening
' in its constructor, then a background thread accepts one client at a time, reads ASCII chunks
' and passes each one to HandleMessage. HandleMessage parses the chunk, raises MessageReceived and
' returns a framed ACK. The listener thread then also sends any frames queued in the shared fields
' gFrameENQ and gFrameOrder0, clearing each field after it is sent.
Imports System.Net
Imports System.Threading
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Text
Imports System.IO
Imports HL7Messaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Threading.Thread
Imports System.Reflection
Imports ClassLibraryMicrosoftVisualStudio

Public Class FontUtil
    <DllImport("gdi32.dll", EntryPoint:="RemoveFontResource")>
    Private Shared Function RemoveFontResource(lpFileName As String) As Boolean
    End Function

    <DllImport("gdi32.dll", EntryPoint:="AddFontMemResourceEx")>
    Private Shared Function AddFontMemResourceEx(pbFont As IntPtr,
          cbFont As UInteger, pdv As IntPtr, <[In]> ByRef pcFonts As UInteger) As IntPtr
    End Function

    ''' <summary>
    ''' Matches family names exactly and case-sensitively, and only against the fonts installed on
    ''' the system.
    ''' </summary>
    Public Shared Function FontExists(fontName As String) As Boolean

        Dim installedFontCollection As New Drawing.Text.InstalledFontCollection()
        For Each fontFamily As FontFamily In
            installedFontCollection.Families

            If fontFamily.Name = fontName Then
                Return True
            End If

        Next

        Return False

    End Function
    ''' <summary>
    ''' Copies the embedded resource into unmanaged memory and registers it with GDI for this
    ''' process; fontCount receives the number of fonts added. An unknown resource name makes
    ''' GetManifestResourceStream return Nothing, so the Length access throws.
    ''' </summary>
    Public Sub AddFontResource(resourceName As String)
        Dim fontStream As Stream = Me.GetType().Assembly.GetManifestResourceStream((resourceName))
        Dim data As IntPtr = Marshal.AllocCoTaskMem(CInt(fontStream.Length))
        Dim fontdata As Byte() = New Byte((fontStream.Length) - 1) {}
        fontStream.Read(fontdata, 0, CInt(fontStream.Length))
        Marshal.Copy(fontdata, 0, data, CInt(fontStream.Length))
        Dim fontCount As UInteger = 0
        AddFontMemResourceEx(data, CUInt(fontdata.Length), IntPtr.Zero, fontCount)
        fontStream.Close()
        Marshal.FreeCoTaskMem(data)
    End Sub

    ''' <summary>
    ''' Each name is prefixed to form a manifest resource name, so "Report.ttf" is looked up as
    ''' "MyAssembly.ReportLib.Report.ttf".
    ''' </summary>
    Public Shared Sub InstallFontFiles(fontFileNameList As List(Of String))
        ' embedded font resource prefix
        Dim FontPrefix As String = "MyAssembly.ReportLib."
        Dim util As New FontUtil
        For Each fontFileName As String In fontFileNameList
            util.AddFontResource(FontPrefix & fontFileName)
        Next
    End Sub

    ''' <summary>
    ''' Names are passed to RemoveFontResource unchanged, as file names rather than resource names,
    ''' and each result is discarded.
    ''' </summary>
    Public Shared Sub RemoveFontFiles(fontFileNameList As List(Of String))
        For Each fontFileName As String In fontFileNameList
            Dim result As Boolean = RemoveFontResource(fontFileName)
        Next
    End Sub

End Class

Public Class HL7Control
    Public Event MessageReceived(ByVal sender As HL7Control, ByVal data As String)

    ''' <summary>
    ''' Field initializers read the shared address and port before the constructor runs, so an
    ''' invalid IP string throws when the object is created.
    ''' </summary>
    Public ServerIP As System.Net.IPAddress = System.Net.IPAddress.Parse(RegisterMicrosoftVisualStudio.IP)
    Public ServerPort As Integer = RegisterMicrosoftVisualStudio.port
    Public Server As TcpListener
    Public CommThread As System.Threading.Thread
    ''' <summary>
    ''' Both loops in Listening test this flag, but a Read that is blocking only sees the change
    ''' after it returns.
    ''' </summary>
    Public IsListening As Boolean = True

    ''' <summary>
    ''' Binding and listening start in the constructor, so a port already in use throws here. The
    ''' thread is a background thread, so it does not keep the process alive.
    ''' </summary>
    Public Sub New()
        Server = New TcpListener(ServerIP, ServerPort)
        Server.Start()
        CommThread = New Thread(New ThreadStart(AddressOf Listening))
        CommThread.IsBackground = True
        CommThread.Start()
    End Sub

    Private Client As TcpClient
    Private stream As NetworkStream
    Private Sub Listening()
        ' The inner loop ends when IsListening is False or on an exception. The client is then
        ' closed, and after a 50 ms pause listening restarts; MessageSave keeps the error.
        RegisterMicrosoftVisualStudio.MessageSave = ""
        While IsListening
            Try
                ' A VB array bound is the upper index, so this buffer holds 2049 bytes.
                Dim bytes(1024 * 2) As Byte
                Dim data As String = Nothing
                Dim i As Int32
                Do While IsListening
                    ' Pending is polled, so a new connection closes and replaces the current
                    ' client.
                    If Server.Pending() Then
                        If Client IsNot Nothing Then Client.Close()
                        Client = Server.AcceptTcpClient()
                        stream = Client.GetStream()

                    End If
                    data = Nothing
                    If Not stream Is Nothing Then
                        ' Read blocks until data arrives and returns 0 when the peer closes. When
                        ' it returns 0 the inner loop is skipped and the outer loop goes back to
                        ' polling.
                        i = stream.Read(bytes, 0, bytes.Length)
                    End If
                    While (i <> 0)
                        ' Each chunk is treated as one whole message, so a message split across
                        ' two reads is handled as two messages.
                        data = System.Text.Encoding.ASCII.GetString(bytes, 0, i)
                        ' Text is uppercased before parsing, so lowercase content in the message
                        ' is changed.
                        data = data.ToUpper()
                        Dim buffer As Byte() = Encoding.ASCII.GetBytes(HandleMessage(data, True))
                        stream.Write(buffer, 0, buffer.Length)

                        ' These frames are queued elsewhere and go out after the ACK. Clearing
                        ' them afterwards means each one is sent only once.
                        If RegisterMicrosoftVisualStudio.gFrameENQ <> "" Then
                            Dim buffer1 As Byte() = Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameENQ.ToString())
                            stream.Write(buffer1, 0, buffer1.Length)
                            RegisterMicrosoftVisualStudio.gFrameENQ = ""
                        End If
                        If RegisterMicrosoftVisualStudio.gFrameOrder0 <> "" Then
                            Dim buffer1 As Byte() = Encoding.ASCII.GetBytes(RegisterMicrosoftVisualStudio.gFrameOrder0.ToString())
                            stream.Write(buffer1, 0, buffer1.Length)
                            RegisterMicrosoftVisualStudio.gFrameOrder0 = ""

                        End If
                        i = stream.Read(bytes, 0, bytes.Length)
                    End While

                Loop
            Catch ex As Exception
                RegisterMicrosoftVisualStudio.MessageSave = ex.Message
            Finally
                ' Client is closed here but not set to Nothing, so the next accepted connection
                ' closes it a second time.
                If Client IsNot Nothing Then
                    Client.Close()
                End If
                stream = Nothing
            End Try
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Exceptions thrown by MessageReceived handlers are shown in a modal box, which blocks the
    ''' listener thread until it is dismissed. The ACK itself does not depend on the incoming
    ''' message.
    ''' </summary>
    Private Function HandleMessage(ByVal data As String, ByVal RaisEvent As Boolean) As String
        Try
            Dim tempMes As New HL7Messaging.Message

            tempMes.Parse(data)
            Try
                If (RaisEvent) Then

                    RaiseEvent MessageReceived(Me, tempMes.Serialize())
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Dim response As String = ""

            ' The default reply is a 2.3.1 ACK with a fixed timestamp and control ID 1. It is
            ' replaced when Hl7Version is "2.5.1" or "2.5".
            response = "MSH|^~\&|||||20170718110131||ACK^R01|1|P|2.3.1|||P|||ASCII|||" & vbCr
            response &= "MSA|AA|1|Message accepted|||0|" & vbCr
            If (ModUpdateDatabase.Hl7Version = "2.5.1") Then
                response = "MSH|^~\&|||||20170718110131||ACK^R22^ACK|1|P|2.5.1||||||UNICODE UTF-8|||" & vbCr
                response &= "MSA|AA|1|Message accepted|||0|" & vbCr
            End If
            If (ModUpdateDatabase.Hl7Version = "2.5") Then
                response = "MSH|^~\&|||||20170718110131||ORL^O22^ORL_O22|1|P|2.5||||||UNICODE UTF-8|||" & vbCr
                response &= "MSA|AA|1|Message accepted|||0|" & vbCr
            End If




            ' The reply is wrapped in MLLP framing: 0x0B before the message, then 0x1C and 0x0D
            ' after it.
            Dim s As New StringBuilder

            s.Append(Chr(&HB))
            s.Append(response)
            s.Append(Chr(&H1C))
            s.Append(Chr(&HD))

            Return s.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
            ' A parse failure returns an empty string, so the listener writes zero bytes in place
            ' of an ACK.
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Builds the reply from Segment objects. MSA-2 echoes the incoming MessageControlId and MSH-10
    ''' carries a new GUID. A Parse error is not caught here.
    ''' </summary>
    Private Function HandleMessage1(ByVal data As String, ByVal RaisEvent As Boolean) As String
        Dim m As New HL7Messaging.Message

        m.Parse(data)



        Try
            If (RaisEvent) Then

                RaiseEvent MessageReceived(Me, m.Serialize())
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Dim response As New HL7Messaging.Message

        Dim mshSeg As New Segment("MSH")
        mshSeg.Field(1, "|")
        mshSeg.Field(2, "^~\&")
        mshSeg.Field(9, "ORU^R01")
        mshSeg.Field(10, Guid.NewGuid.ToString)
        mshSeg.Field(11, "P")
        mshSeg.Field(12, "2.3.1")
        response.Add(mshSeg)

        Dim msaSeg As New Segment("MSA")
        msaSeg.Field(1, "AA")
        msaSeg.Field(2, m.MessageControlId)
        response.Add(msaSeg)

        Dim s As New StringBuilder

        s.Append(Chr(&HB))
        s.Append(response.Serialize())
        s.Append(Chr(&H1C))
        s.Append(Chr(&HD))

        Return s.ToString
    End Function

    ''' <summary>
    ''' Only an exact "TEST" gives query status OK in the QAK segment; every other value, including
    ''' lowercase, gives NF.
    ''' </summary>
    Private Function HL7_QCK_Q02(ByVal val As String) As String
        Try

            Dim Order1 As String = ""

            Order1 = "MSH|^~\&|||||20170718110131||QCK^Q02|1|P|2.3.1|||P|||ASCII|||" & vbCr
            Order1 &= "MSA|AA|1|Message accepted|||0|" & vbCr
            Order1 &= "ERR|0|" & vbCr
            If val = "TEST" Then
                Order1 &= "QAK|SR|OK|" & vbCr
            Else
                Order1 &= "QAK|SR|NF|" & vbCr
            End If

            Dim s1 As New StringBuilder

            s1.Append(Chr(&HB))
            s1.Append(Order1)
            s1.Append(Chr(&H1C))
            s1.Append(Chr(&HD))

            Return s1.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
            Return ""
        End Try
    End Function

End Class
