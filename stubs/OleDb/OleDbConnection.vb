' Stands in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0) of System.Data.OleDb: the lab and
' template .mdb files are SQLite files, reached through Mono.Data.Sqlite. Only the members the code calls.
'
' Connection string: Data Source (quoted or not, "\" turned into "/", |DataDirectory| expanded) names
' the SQLite file, which must exist; Provider, password and Jet OLEDB:* keys are ignored.
'
' Declared SQLite column type -> .NET type given back (Jet type):
'   INTEGER, INT, LONG, COUNTER, AUTOINCREMENT -> Int32 (Long, AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT)
'   SMALLINT, SHORT -> Int16 (Integer)           TINYINT, BYTE -> Byte (Byte)
'   REAL, SINGLE -> Single (Single)              DOUBLE, FLOAT -> Double (Double)
'   CURRENCY, MONEY, DECIMAL, NUMERIC -> Decimal  DATETIME, DATE, TIME -> DateTime (Date/Time)
'   BIT, BOOLEAN, YESNO -> Boolean (Yes/No)      TEXT, VARCHAR(n), CHAR, MEMO -> String (Text, Memo)
'   BLOB -> Byte()                               no declared type (expressions): as SQLite gives, Int64 -> Int32
' Dates are stored and bound as text "yyyy-MM-dd HH:mm:ss" (OleDbType.DBDate: the date part only), so
' SQLite compares them in order; Yes/No as 1/0. Jet SQL translations: see JetSql.vb.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                Dim oValue As Object = Nothing
                If Not builder.TryGetValue("Data Source", oValue) Then Return ""
                Dim sPath As String = CStr(oValue).Trim().Trim(""""c)
                If sPath.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                    Dim sDir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                    If String.IsNullOrEmpty(sDir) Then sDir = AppDomain.CurrentDomain.BaseDirectory
                    sPath = sDir.TrimEnd("\"c, "/"c) & "/" & sPath.Substring("|DataDirectory|".Length).TrimStart("\"c, "/"c)
                End If
                Return sPath.Replace("\"c, "/"c)
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim sFile As String = DataSource
            If sFile = "" OrElse Not IO.File.Exists(sFile) Then
                Throw New OleDbException("Could not find file '" & sFile & "'.", Nothing)
            End If
            JetSql.RegisterFunctions()
            Dim oConnection As New SqliteConnection("Data Source=" & sFile & ";FailIfMissing=True;Version=3")
            Try
                oConnection.Open()
            Catch ex As SqliteException
                oConnection.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            Inner = oConnection
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If Inner Is Nothing Then Return
            Inner.Dispose()
            Inner = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ' The user tables, in the columns of Jet's TABLES rowset; restrictions {catalog, schema, name, type}.
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim tTables As New DataTable("Tables")
            For Each sColumn As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE", "DESCRIPTION"}
                tTables.Columns.Add(sColumn, GetType(String))
            Next
            Using oCommand As New SqliteCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY name", Inner)
                Using oReader As SqliteDataReader = oCommand.ExecuteReader()
                    While oReader.Read()
                        Dim sType As String = If(oReader.GetString(1) = "view", "VIEW", "TABLE")
                        If restrictions IsNot Nothing Then
                            If restrictions.Length > 2 AndAlso restrictions(2) IsNot Nothing AndAlso Not String.Equals(CStr(restrictions(2)), oReader.GetString(0), StringComparison.OrdinalIgnoreCase) Then Continue While
                            If restrictions.Length > 3 AndAlso restrictions(3) IsNot Nothing AndAlso CStr(restrictions(3)) <> sType Then Continue While
                        End If
                        tTables.Rows.Add(Nothing, Nothing, oReader.GetString(0), sType, Nothing)
                    End While
                End Using
            End Using
            Return tTables
        End Function

        Public Overrides Function GetSchema(ByVal collectionName As String) As DataTable
            If Not String.Equals(collectionName, "Tables", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException(collectionName)
            Return GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
        End Function
    End Class

    Friend NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Friend NotInheritable Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
            HResult = &H80004005
        End Sub
    End Class

End Namespace
