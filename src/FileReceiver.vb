Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Drawing.Imaging
Imports ClassLibraryMicrosoftVisualStudio
''' <summary>
''' Create an instance of received file
''' </summary>
Public Class FileReceiver
    Public Event MessageReceived(ByVal sender As FileReceiver, ByVal data As String)
    Public ServerIP As System.Net.IPAddress = System.Net.IPAddress.Parse(RegisterMicrosoftVisualStudio.IP)
    Public ServerPort As Integer = RegisterMicrosoftVisualStudio.port
    Public Server As System.Net.Sockets.TcpListener
    Public CommThread As System.Threading.Thread
    Public IsListining As Boolean = True
    Private Client As System.Net.Sockets.TcpClient
    Private ClientData As System.IO.StreamReader
    ''' <summary>
    ''' Received files are written directly under this folder; ResolveImagePath rejects names that
    ''' would land elsewhere.
    ''' </summary>
    Public IMAGE_DIR As String = "D:\Images\"
    ''' <summary>
    ''' Used only as the listener thread's name.
    ''' </summary>
    Public AE_Title As String = "ALNOLIA"

    ''' <summary>
    ''' A buffer of this size is allocated for each connection.
    ''' </summary>
    Private Const BUFFER_SIZE As Integer = 10240000

    ''' <summary>
    ''' This is a foreground thread, so the process stays alive while it blocks in AcceptTcpClient.
    ''' </summary>
    Sub New()
        Server = New System.Net.Sockets.TcpListener(ServerIP, ServerPort)
        Server.Start()
        CommThread = New System.Threading.Thread(AddressOf Listining)
        CommThread.Name = AE_Title
        CommThread.Start()
    End Sub

    ''' <summary>
    ''' Per connection, the peer sends one byte with the name's byte length, then the UTF-16 name,
    ''' then file content until it closes. Example: "a.png" is 5 characters, 10 bytes, so the first
    ''' byte is 10. A name can therefore be at most 255 bytes long.
    ''' </summary>
    Private Sub Listining()
        While IsListining
            Try
                While True
                    Dim tcpClient As TcpClient = Server.AcceptTcpClient()
                    Using networkStream As NetworkStream = tcpClient.GetStream()
                        ' read file name from client 
                        Dim fileNameByteLength As Integer = networkStream.ReadByte()
                        Dim fileNameBytes As Byte() = New Byte(fileNameByteLength - 1) {}
                        Dim nameRead As Integer = 0
                        ' Read may return fewer bytes than asked, so this loops until the whole
                        ' name has arrived. Zero means the peer hung up early, and the connection
                        ' is dropped without writing a file.
                        Do While nameRead < fileNameByteLength
                            Dim n As Integer = networkStream.Read(fileNameBytes, nameRead, fileNameByteLength - nameRead)
                            If n = 0 Then
                                tcpClient.Close()
                                Continue While
                            End If
                            nameRead += n
                        Loop

                        Dim filename As String = Encoding.Unicode.GetString(fileNameBytes)
                        Dim targetPath As String = ResolveImagePath(filename)
                        ' Nothing means the name resolved outside IMAGE_DIR or to the folder
                        ' itself.
                        If targetPath Is Nothing Then
                            tcpClient.Close()
                            Continue While
                        End If
                        ' File.Create overwrites any existing file with the same name.
                        Using fileStream As FileStream = File.Create(targetPath)
                            Try
                                Dim buffer As Byte() = New Byte(BUFFER_SIZE - 1) {}
                                While True
                                    Dim bytesRead As Integer = networkStream.Read(buffer, 0, BUFFER_SIZE)
                                    If bytesRead = 0 Then
                                        Exit While
                                    End If
                                    fileStream.Write(buffer, 0, bytesRead)
                                End While
                            Catch
                                ' A failed read deletes the partial file before rethrowing; the
                                ' handlers below decide whether listening continues.
                                fileStream.Close()
                                File.Delete(targetPath)
                                Throw
                            End Try
                        End Using

                    End Using
                    tcpClient.Close()

                End While
            Catch ex As SocketException
                ' SocketException or InvalidOperationException ends listening for good; any other
                ' exception is swallowed and the outer loop accepts again.
                Exit While
            Catch ex As InvalidOperationException
                Exit While
            Catch ex As Exception
            End Try
        End While

    End Sub

    ''' <summary>
    ''' Joins the name onto IMAGE_DIR and normalises it with GetFullPath, so ".." segments are
    ''' resolved. The result is accepted only if it lies strictly below the folder. Example:
    ''' "..\x.png" resolves to D:\x.png, which lacks the D:\Images\ prefix, so Nothing is returned.
    ''' </summary>
    Private Function ResolveImagePath(ByVal filename As String) As String
        Dim targetPath As String = Path.GetFullPath(IMAGE_DIR & filename)
        ' Appending "x" and taking the directory gives IMAGE_DIR's full path whether or not it
        ' ends in a separator.
        Dim baseDir As String = Path.GetDirectoryName(Path.GetFullPath(IMAGE_DIR & "x"))
        If Not baseDir.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            baseDir &= Path.DirectorySeparatorChar
        End If
        ' The prefix compare ignores case, and the length check excludes the folder itself.
        If targetPath.Length > baseDir.Length AndAlso targetPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
            Return targetPath
        End If
        Return Nothing
    End Function
End Class
