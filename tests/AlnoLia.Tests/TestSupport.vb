Imports System.IO
Imports System.Reflection

''' <summary>
''' Each test gets a fresh SQLite database made from src/Database/AlnoLia.sql, set as the program's
''' own Conn, and the globals that LogIn fills.
''' </summary>
Public Module TestDatabase
    Public Function Fresh() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "alnolia-test-" & Guid.NewGuid().ToString("N") & ".db")
        Dim script As String = System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "AlnoLia.sql"))
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(script, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
        If Conn.State = ConnectionState.Open Then Conn.Close()
        ' The program keeps Conn closed and opens it only around ExecuteNonQuery, as LogIn leaves it.
        Conn.ConnectionString = "Provider=SQLOLEDB;Data Source=" & file
        CurrentFile = file
        ds = New DataSet
        UserName = "admin"
        UserType = "Administrator"
        UserFullName = "Administrator"
        UserDesignation = "Administrator"
        ResourcePath = Path.GetTempPath()
        Return file
    End Function

    Public CurrentFile As String

    ''' <summary>Reads the test's database file directly (not through the program's connection).</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & CurrentFile)
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function
End Module

''' <summary>
''' Answers the program's message boxes: while a test runs, every message box that opens is recorded
''' and closed with the given answer.
''' </summary>
Public Class Prompts
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        Me.answer = answer
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name = "MessageBoxForm" Then
                Dim field As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(field Is Nothing, form.Text, CStr(field.GetValue(form))))
                form.DialogResult = answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class
