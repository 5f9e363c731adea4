' Stands in for the Jet OLE DB provider of System.Data.OleDb: reads SQLite rows and gives every value in the
' .NET type Jet gives for the column (see the type mapping in OleDbConnection.vb).
Imports System.Collections
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _reader As SqliteDataReader
        Private ReadOnly _command As SqliteCommand
        Private ReadOnly _closeConnection As OleDbConnection
        Private _types As Type()

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal command As SqliteCommand, ByVal closeConnection As OleDbConnection)
            _reader = reader
            _command = command
            _closeConnection = closeConnection
        End Sub

        ' The Jet type of each column: from the declared type, else what SQLite gives (Int64 -> Int32).
        Private Function ColumnType(ByVal i As Integer) As Type
            If _types Is Nothing Then
                Dim aTypes(_reader.FieldCount - 1) As Type
                For j As Integer = 0 To aTypes.Length - 1
                    aTypes(j) = JetSql.JetType(_reader.GetDataTypeName(j))
                    If aTypes(j) Is Nothing Then
                        aTypes(j) = _reader.GetFieldType(j)
                        If aTypes(j) Is GetType(Long) Then aTypes(j) = GetType(Integer)
                    End If
                Next
                _types = aTypes
            End If
            Return _types(i)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return ColumnType(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return JetSql.FromSqlite(_reader.GetValue(ordinal), ColumnType(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim iCount As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To iCount - 1
                values(i) = GetValue(i)
            Next
            Return iCount
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetSchemaTable() As DataTable
            Dim tSchema As DataTable = _reader.GetSchemaTable()
            For Each oRow As DataRow In tSchema.Rows
                oRow("DataType") = ColumnType(CInt(oRow("ColumnOrdinal")))
                oRow("ColumnName") = GetName(CInt(oRow("ColumnOrdinal")))
            Next
            Return tSchema
        End Function

        Public Overrides Function Read() As Boolean
            Try
                Return _reader.Read()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            _types = Nothing
            Return _reader.NextResult()
        End Function

        Public Overrides Sub Close()
            If _reader.IsClosed Then Return
            _reader.Close()
            _command.Dispose()
            If _closeConnection IsNot Nothing Then _closeConnection.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _reader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _reader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _reader.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _reader.RecordsAffected
            End Get
        End Property

        ' SQLite names a column of a flattened join group "Name:1"; Jet names it "Name".
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Text.RegularExpressions.Regex.Replace(_reader.GetName(ordinal), ":\d+$", "")
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To FieldCount - 1
                If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        ''' <summary>
        ''' Gives the column's type name as SQLite reports it, where the System.Data.OleDb reader
        ''' gives an OLE DB type name such as DBTYPE_I4.
        ''' </summary>
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _reader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _reader.IsDBNull(ordinal)
        End Function

        ''' <summary>
        ''' Typed getters here convert the value with Convert, so GetBoolean or GetInt32 on a column
        ''' of another type succeeds when the value converts; the OleDbDataReader of
        ''' System.Data.OleDb throws an InvalidCastException when the column's type differs from the
        ''' getter's.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _reader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _reader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return DirectCast(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        ''' <summary>
        ''' A null value gives an empty string here, since Convert.ToString turns DBNull into one,
        ''' while the System.Data.OleDb reader throws for it.
        ''' </summary>
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

End Namespace
