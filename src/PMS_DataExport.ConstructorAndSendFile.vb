Imports System.Data.SqlClient

Partial Public Class PMS_DataExport
    Inherits System.Windows.Forms.Form

    Dim col As Integer = 0
    Dim Checker As Integer = 0
    Dim ExportFile1 As String = ""
    Dim InitialTestList As String = ""

    Dim workingstate As Integer = 0
    ''' <summary>
    ''' Chunk size handed to CopyTo in SendFile, about 10 MB per read from the file.
    ''' </summary>
    Dim BUFFER_SIZE As Integer = 10240000

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base Form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one file to a FileReceiver: a byte giving the length of the file name, the name in
    ''' UTF-16, then the file's bytes. Returns "File Sent", or the error message.
    ''' </summary>
    Public Function SendFile(ByVal ServerName As String, ByVal ServerPort As Integer, ByVal FilePath As String) As String
        Try
            ' The connection closes when this block ends; no file length is written.
            Using Client As New System.Net.Sockets.TcpClient(ServerName, ServerPort), Stream As System.Net.Sockets.NetworkStream = Client.GetStream()
                Dim FileNameBytes As Byte() = System.Text.Encoding.Unicode.GetBytes(System.IO.Path.GetFileName(FilePath))
                ' UTF-16 uses two bytes per character, so "a.txt" gives 10; a name over 127
                ' characters exceeds 255 and CByte throws OverflowException, which the Catch
                ' returns as its message.
                Stream.WriteByte(CByte(FileNameBytes.Length))
                Stream.Write(FileNameBytes, 0, FileNameBytes.Length)
                Using File As System.IO.FileStream = System.IO.File.OpenRead(FilePath)
                    File.CopyTo(Stream, BUFFER_SIZE)
                End Using
            End Using
            Return "File Sent"
        Catch ex As Exception
            ' Connection, file-open and copy failures all end here, so callers must compare the
            ' result with "File Sent" to detect success.
            Return ex.Message
        End Try
    End Function
End Class
