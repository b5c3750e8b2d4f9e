' Stands in for: System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection and
' OleDbDataAdapter (System.Data.dll), with the members the program calls. A command hands its
' T-SQL text and its parameter values (bound to the ? markers in order, names ignored, as OLE DB
' does) to TSqlBatch, which runs it on SQLite. Any failure comes back as OleDbException.
' The data adapter is the framework's DbDataAdapter, so Fill(ds, "Name") and Fill(table) work
' as usual on the result sets (one table per SELECT; a stored procedure gives its last one).
Imports System.Collections
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout is kept but never passed to TSqlBatch, so no time limit applies, unlike
        ''' OleDbCommand, which hands it on to the provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is not consulted: the text goes to TSqlBatch as written, while OleDbCommand
        ''' turns a StoredProcedure name into a call with one ? per parameter.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Run("ExecuteNonQuery").RowsAffected
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim results As List(Of DataTable) = Run("ExecuteScalar").Results
            If results.Count = 0 OrElse results(0).Rows.Count = 0 Then Return Nothing
            Return results(0).Rows(0)(0)
        End Function

        ''' <summary>
        ''' behavior is ignored, so CommandBehavior.CloseConnection does not close the connection
        ''' when the reader closes. Every result set is also read in full before the reader is
        ''' returned.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim results As List(Of DataTable) = Run("ExecuteReader").Results
            Return New DataTableReader(If(results.Count = 0, {New DataTable()}, results.ToArray()))
        End Function

        Private Function Run(method As String) As TSqlBatch
            If _connection Is Nothing Then Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            If _transaction IsNot Nothing AndAlso _transaction.Finished Then _transaction = Nothing
            If _connection.CurrentTransaction IsNot Nothing AndAlso _transaction Is Nothing Then Throw New InvalidOperationException(method & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
            Dim batch As New TSqlBatch(_connection.Lite, If(_transaction Is Nothing, Nothing, _transaction.Lite), _connection.DataSource)
            Try
                ' Only each parameter's Value is passed, in collection order. Direction is
                ' ignored, so output and return-value parameters are never filled in, unlike with
                ' OleDbCommand.
                batch.Run(CommandText, _parameters.Cast(Of OleDbParameter)().Select(Function(p) p.Value).ToList())
            Catch ex As OleDbException
                Throw
            Catch ex As Exception
                Throw New OleDbException(ex.Message, ex)
            End Try
            Return batch
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Property OleDbType As OleDbType
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly items As New List(Of OleDbParameter)

        Friend Sub New()
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            items.Add(value)
            Return value
        End Function

        Public Overloads Overrides Function Add(value As Object) As Integer
            items.Add(CType(value, OleDbParameter))
            Return items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            items.Clear()
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return items
            End Get
        End Property

        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return items.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        ''' <summary>
        ''' A name not found gives -1, so RemoveAt, GetParameter and SetParameter by that name throw
        ''' ArgumentOutOfRangeException, where OleDbParameterCollection throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(index As Integer)
            items.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return items(index)
        End Function

        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            Return items(IndexOf(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class
End Namespace
