' Stands in for the Jet OLE DB provider of System.Data.OleDb: commands and their parameters, run on the
' connection's SQLite file after JetSql.Translate; ? parameters are bound by position, names are ignored.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only a subset of the members of System.Data.OleDb's OleDbType, with the same numeric values;
    ''' any other type name does not exist in this stub.
    ''' </summary>
    Friend Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        UnsignedTinyInt = 17
        WChar = 130
        DBDate = 133
        VarChar = 200
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Friend NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _transaction As DbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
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

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing in this stub, whereas System.Data.OleDb asks the provider to cancel a
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, whereas System.Data.OleDb prepares the command on the
        ''' provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' CommandType, CommandTimeout and the stored transaction are never passed on, so every
        ''' command runs as plain text with SQLite's own defaults and outside any transaction,
        ''' unlike System.Data.OleDb, which honours all three.
        ''' </summary>
        Private Function CreateInner() As SqliteCommand
            If _connection Is Nothing OrElse _connection.Inner Is Nothing Then
                Throw New InvalidOperationException("The command needs an open and available Connection. The connection's current state is closed.")
            End If
            Dim oCommand As New SqliteCommand(JetSql.Translate(CommandText), _connection.Inner)
            For Each oParameter As OleDbParameter In _parameters
                ' Output and ReturnValue parameters are skipped and never receive a value after
                ' execution, unlike System.Data.OleDb, which fills them in.
                If oParameter.Direction = ParameterDirection.Input OrElse oParameter.Direction = ParameterDirection.InputOutput Then
                    Dim oInner As New SqliteParameter()
                    oInner.Value = JetSql.ToSqlite(oParameter.Value, oParameter.OleDbType)
                    oCommand.Parameters.Add(oInner)
                End If
            Next
            Return oCommand
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using oCommand As SqliteCommand = CreateInner()
                Try
                    Return oCommand.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using oReader As OleDbDataReader = ExecuteReader()
                If oReader.Read() AndAlso oReader.FieldCount > 0 Then Return oReader.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim oCommand As SqliteCommand = CreateInner()
            Try
                Dim oReader As SqliteDataReader = oCommand.ExecuteReader(behavior And Not CommandBehavior.CloseConnection)
                Return New OleDbDataReader(oReader, oCommand, If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing))
            Catch ex As SqliteException
                oCommand.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    Friend NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, sourceColumn)
            Me.Direction = direction
            Me.Precision = precision
            Me.Scale = scale
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are separate in this stub, so setting one leaves the other as it
        ''' was, while in System.Data.OleDb each sets the other; ResetDbType likewise leaves
        ''' OleDbType alone.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Overrides Property Precision As Byte
        Public Overrides Property Scale As Byte

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Friend NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)()

        ''' <summary>
        ''' Accepts Nothing, or a parameter already held by this or another collection, without
        ''' complaint, unlike System.Data.OleDb, which throws for both.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
                Return _items(i)
            End Get
            Set(ByVal value As OleDbParameter)
                _items(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each oValue As Object In values
                Add(oValue)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

End Namespace
