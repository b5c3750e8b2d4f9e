' Stands in for: System.Data.OleDb.OleDbConnection, OleDbTransaction, OleDbException and
' OleDbType (System.Data.dll). Mono's OleDb throws NotImplementedException and SQL Server
' can't run here, so the connection opens the SQLite file named by "Data Source=" in the
' OleDb-style connection string (Provider=, User ID= and the rest are ignored) through
' Mono.Data.Sqlite. A missing file fails to open, as a missing database would.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Lite As SqliteConnection
        Friend CurrentTransaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        ' The file after "Data Source=".
        Public Overrides ReadOnly Property DataSource As String
            Get
                For Each part As String In _connectionString.Split(";"c)
                    Dim kv As String() = part.Split(New Char() {"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Replace(" ", "").Equals("DataSource", StringComparison.OrdinalIgnoreCase) Then Return kv(1).Trim().Trim(""""c)
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A closed connection gives an empty string in this stub, unlike the real
                ' OleDbConnection, which throws InvalidOperationException.
                Return If(Lite Is Nothing, "", Lite.ServerVersion)
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            TSqlFunction.Register()
            Try
                Lite = New SqliteConnection("Data Source=" & DataSource & ";Version=3;FailIfMissing=True")
                Lite.Open()
            Catch ex As Exception
                Lite = Nothing
                Throw New OleDbException(ex.Message, ex)
            End Try
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Lite IsNot Nothing Then Lite.Dispose()
            Lite = Nothing
            CurrentTransaction = Nothing
            _state = ConnectionState.Closed
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored, because the SQLite transaction is begun
        ''' without it, where OleDb hands the level to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            CurrentTransaction = New OleDbTransaction(Me, Lite.BeginTransaction())
            Return CurrentTransaction
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            ' This stub always throws, unlike OleDb, which switches the open connection to the
            ' named database.
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Friend ReadOnly Lite As SqliteTransaction
        ' Set by Commit and Rollback: a command drops a finished transaction, as OleDb does.
        Friend Finished As Boolean

        Friend Sub New(connection As OleDbConnection, lite As SqliteTransaction)
            _connection = connection
            Me.Lite = lite
        End Sub

        Public Overrides Sub Commit()
            Lite.Commit()
            Finished = True
            _connection.CurrentTransaction = Nothing
        End Sub

        Public Overrides Sub Rollback()
            Lite.Rollback()
            Finished = True
            _connection.CurrentTransaction = Nothing
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                ' This stub always reports Serializable, whatever level was requested, while the
                ' real OleDbTransaction reports the level it was begun with.
                Return IsolationLevel.Serializable
            End Get
        End Property
    End Class

    ' Carries the message of the SQLite error (or of the stand-in's own, e.g. a missing procedure).
    <Serializable>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Enum OleDbType
        [Date] = 7
        LongVarBinary = 205
    End Enum
End Namespace
