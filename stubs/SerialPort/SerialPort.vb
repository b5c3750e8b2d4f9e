' Stands in for: System.IO.Ports.SerialPort of the framework (Mono's System.dll). Mono's Open
' sets the DTR and RTS modem lines with an ioctl that a pseudo-terminal refuses ("Inappropriate
' ioctl for device"), and Mono never raises DataReceived, so an analyser's peer on this machine
' (one end of a socat pty pair) could not be reached. This one opens the port's device file
' (PortName: /dev/ttyS0, /dev/pts/3 or a socat link), reads it on a background thread and raises
' DataReceived after each block read, as the framework does. The line settings (BaudRate,
' Parity, DataBits, StopBits, DtrEnable, RtsEnable) are kept; the device is used as it is set up
' (socat's "raw,echo=0" pty). Text goes out and comes in as ASCII, the framework's default.
Imports System.ComponentModel
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Mono.Unix.Native

Namespace Global.System.IO.Ports

    Public Enum SerialData
        Chars = 1
        Eof = 2
    End Enum

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
        Public ReadOnly Property EventType As SerialData
        Public Sub New(ByVal eventType As SerialData)
            Me.EventType = eventType
        End Sub
    End Class

    Public Delegate Sub SerialDataReceivedEventHandler(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property StopBits As StopBits = StopBits.One
        Public Property DataBits As Integer = 8
        Public Property DtrEnable As Boolean
        Public Property RtsEnable As Boolean

        Private fd As Integer = -1
        Private reader As Thread
        Private ReadOnly received As New StringBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return fd >= 0
            End Get
        End Property

        ' The serial devices of this machine.
        Public Shared Function GetPortNames() As String()
            If Not Directory.Exists("/dev") Then Return New String() {}
            Return {"ttyS*", "ttyUSB*", "ttyACM*"}.SelectMany(Function(p) Directory.GetFiles("/dev", p)).ToArray()
        End Function

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            Dim handle As Integer = Syscall.open(PortName, OpenFlags.O_RDWR Or OpenFlags.O_NOCTTY Or OpenFlags.O_NONBLOCK)
            If handle < 0 Then Throw New IOException("The port '" & PortName & "' does not exist or can't be opened (" & Stdlib.GetLastError().ToString() & ").")
            fd = handle
            reader = New Thread(AddressOf ReadLoop) With {.IsBackground = True}
            reader.Start(handle)
        End Sub

        Public Sub Close()
            If Not IsOpen Then Return
            Dim handle As Integer = fd
            fd = -1
            If reader IsNot Nothing AndAlso reader.ManagedThreadId <> Thread.CurrentThread.ManagedThreadId Then reader.Join(1000)
            Syscall.close(handle)
        End Sub

        ' What has come in and not yet been read.
        Public Function ReadExisting() As String
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            SyncLock received
                Dim s As String = received.ToString()
                received.Clear()
                Return s
            End SyncLock
        End Function

        Public Sub Write(ByVal text As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(If(text, ""))
            Dim sent As Integer = 0
            While sent < bytes.Length
                Dim pin As GCHandle = GCHandle.Alloc(bytes, GCHandleType.Pinned)
                Dim n As Long
                Try
                    n = Syscall.write(fd, pin.AddrOfPinnedObject() + sent, CULng(bytes.Length - sent))
                Finally
                    pin.Free()
                End Try
                If n < 0 AndAlso Stdlib.GetLastError() <> Errno.EAGAIN Then Throw New IOException("Writing to '" & PortName & "' failed (" & Stdlib.GetLastError().ToString() & ").")
                If n > 0 Then sent += CInt(n) Else Thread.Sleep(5)
            End While
        End Sub

        Private Sub ReadLoop(ByVal state As Object)
            Dim handle As Integer = CInt(state)
            Dim buffer(4095) As Byte
            While fd = handle
                Dim poll() As Pollfd = {New Pollfd With {.fd = handle, .events = PollEvents.POLLIN}}
                If Syscall.poll(poll, 1UI, 50) <= 0 OrElse fd <> handle Then Continue While
                Dim pin As GCHandle = GCHandle.Alloc(buffer, GCHandleType.Pinned)
                Dim n As Long
                Try
                    n = Syscall.read(handle, pin.AddrOfPinnedObject(), CULng(buffer.Length))
                Finally
                    pin.Free()
                End Try
                If n <= 0 Then
                    Thread.Sleep(20)
                    Continue While
                End If
                SyncLock received
                    received.Append(Encoding.ASCII.GetString(buffer, 0, CInt(n)))
                End SyncLock
                RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs(SerialData.Chars))
            End While
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
