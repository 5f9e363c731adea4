' Stands in for the Jet OLE DB provider of System.Data.OleDb: turns the Jet SQL the code uses into SQLite
' SQL, registers the Jet functions SQLite lacks, and maps values between Jet's .NET types and SQLite.
'   [Table!Column] -> [Table].[Column]     &  -> ||             bare Index -> [Index]
'   DELETE * FROM -> DELETE FROM           @@IDENTITY -> last_insert_rowid()
'   IsNull(x) -> JetIsNull(x)              Format(x, 'jet format') -> JetFormat(...)   Last(x) -> JetLast(x)
'   #m/d/yyyy# -> 'yyyy-MM-dd HH:mm:ss'    SELECT TOP n ... -> SELECT ... LIMIT n     trailing ; dropped
' String literals and [bracketed] names are left as they are; ? placeholders are bound by position.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql
        Private Shared _registered As Boolean

        Friend Shared Sub RegisterFunctions()
            If _registered Then Return
            SqliteFunction.RegisterFunction(GetType(JetIsNull))
            SqliteFunction.RegisterFunction(GetType(JetFormat))
            SqliteFunction.RegisterFunction(GetType(JetLast))
            _registered = True
        End Sub

        Friend Shared Function Translate(ByVal sql As String) As String
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            Dim iStart As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    sb.Append(TranslatePart(sql.Substring(iStart, i - iStart)))
                    Dim cEnd As Char = If(c = "["c, "]"c, c)
                    Dim j As Integer = sql.IndexOf(cEnd, i + 1)
                    If j < 0 Then j = sql.Length - 1
                    Dim sQuoted As String = sql.Substring(i, j - i + 1)
                    If c = "["c AndAlso sQuoted.Contains("!") Then sQuoted = sQuoted.Replace("!", "].[")
                    sb.Append(sQuoted)
                    i = j + 1
                    iStart = i
                Else
                    i += 1
                End If
            End While
            sb.Append(TranslatePart(sql.Substring(iStart)))
            Dim s As String = sb.ToString().Trim().TrimEnd(";"c).TrimEnd()
            Dim mTop As Match = Regex.Match(s, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            ' Jet's TOP n also returns rows tied with the last one under ORDER BY, whereas LIMIT n
            ' here stops at exactly n rows.
            If mTop.Success Then s = mTop.Groups(1).Value & s.Substring(mTop.Length) & " LIMIT " & mTop.Groups(2).Value
            Return s
        End Function

        Private Shared Function TranslatePart(ByVal s As String) As String
            If s = "" Then Return s
            s = s.Replace("&", "||")
            s = Regex.Replace(s, "\bDELETE\s*\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "@@IDENTITY\b", "last_insert_rowid()", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bIndex\b", "[Index]", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bIsNull\s*\(", "JetIsNull(", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bFormat\s*\(", "JetFormat(", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bLast\s*\(", "JetLast(", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "#([^#]+)#", Function(m) "'" & Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'")
            Return s
        End Function

        ' A parameter value as SQLite should store it.
        Friend Shared Function ToSqlite(ByVal oValue As Object, ByVal oType As OleDbType) As Object
            If oValue Is Nothing OrElse TypeOf oValue Is DBNull Then Return DBNull.Value
            If TypeOf oValue Is Date Then
                Dim dValue As Date = CDate(oValue)
                If oType = OleDbType.DBDate Then dValue = dValue.Date
                Return dValue.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            ' Booleans are stored as 1 here, whereas Jet stores a Yes/No True as -1, so SQL that
            ' compares a flag with -1 finds no rows.
            If TypeOf oValue Is Boolean Then Return If(CBool(oValue), 1, 0)
            ' Decimal and Currency values become Double here, so digits beyond double precision
            ' are lost, unlike Jet's exact Currency and Decimal columns.
            If TypeOf oValue Is Decimal Then Return Convert.ToDouble(oValue)
            Return oValue
        End Function

        ' The .NET type Jet gives for a declared SQLite column type; Nothing for no declared type.
        Friend Shared Function JetType(ByVal sDeclared As String) As Type
            If String.IsNullOrEmpty(sDeclared) Then Return Nothing
            Dim sName As String = sDeclared.ToUpperInvariant()
            Dim iParen As Integer = sName.IndexOf("("c)
            If iParen >= 0 Then sName = sName.Substring(0, iParen)
            sName = sName.Trim()
            Select Case sName
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "IDENTITY", "BIGINT", "INT32"
                    Return GetType(Integer)
                Case "SMALLINT", "SHORT", "INT16"
                    Return GetType(Short)
                Case "TINYINT", "BYTE"
                    Return GetType(Byte)
                Case "REAL", "SINGLE"
                    Return GetType(Single)
                Case "DOUBLE", "FLOAT"
                    Return GetType(Double)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC"
                    Return GetType(Decimal)
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP"
                    Return GetType(Date)
                Case "BIT", "BOOLEAN", "BOOL", "YESNO", "LOGICAL"
                    Return GetType(Boolean)
                Case "BLOB", "BINARY", "VARBINARY", "IMAGE", "OLEOBJECT"
                    Return GetType(Byte())
                Case Else
                    Return GetType(String)
            End Select
        End Function

        ' A value read from SQLite in the .NET type Jet gives.
        Friend Shared Function FromSqlite(ByVal oValue As Object, ByVal tType As Type) As Object
            If oValue Is Nothing OrElse TypeOf oValue Is DBNull Then Return DBNull.Value
            If tType Is GetType(Object) AndAlso TypeOf oValue Is Long Then Return CInt(oValue)
            If tType Is Nothing OrElse oValue.GetType() Is tType OrElse tType Is GetType(Object) Then Return oValue
            If tType Is GetType(Date) Then
                If TypeOf oValue Is String Then Return Date.Parse(CStr(oValue), CultureInfo.InvariantCulture)
                If TypeOf oValue Is Double Then Return Date.FromOADate(CDbl(oValue))
                Return oValue
            End If
            If tType Is GetType(Boolean) AndAlso TypeOf oValue Is String Then
                Dim sValue As String = CStr(oValue)
                Return sValue <> "" AndAlso sValue <> "0" AndAlso Not sValue.Equals("false", StringComparison.OrdinalIgnoreCase)
            End If
            If tType Is GetType(Byte()) Then Return oValue
            If tType Is GetType(String) AndAlso TypeOf oValue Is Date Then Return CDate(oValue).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Try
                Return Convert.ChangeType(oValue, tType, CultureInfo.InvariantCulture)
            Catch ex As FormatException
                Return oValue
            End Try
        End Function
    End Class

    <SqliteFunction(Name:="JetIsNull", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetIsNull
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            ' This returns 1 for true, while Jet's IsNull gives -1.
            Return If(args(0) Is Nothing OrElse TypeOf args(0) Is DBNull, 1, 0)
        End Function
    End Class

    ' Jet's Format(value, format) for dates (d, dd, ddd, m, mm, mmm, mmmm, yy, yyyy, h, hh, n, nn, s, ss) and numbers.
    <SqliteFunction(Name:="JetFormat", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Dim sFormat As String = CStr(args(1))
            Dim dValue As Date
            If TypeOf args(0) Is String AndAlso Date.TryParse(CStr(args(0)), CultureInfo.InvariantCulture, DateTimeStyles.None, dValue) Then
                Dim sNet As String = Regex.Replace(sFormat, "m+|n+|h+|d+|y+|s+", Function(m)
                    Dim sPart As String = m.Value.ToLowerInvariant()
                    Select Case sPart(0)
                        Case "m"c
                            Return sPart.Replace("m", "M")
                        Case "n"c
                            Return sPart.Replace("n", "m")
                        Case "h"c
                            Return sPart.Replace("h", "H")
                        Case Else
                            Return sPart
                    End Select
                End Function, RegexOptions.IgnoreCase)
                Return dValue.ToString(sNet, CultureInfo.CurrentCulture)
            End If
            If TypeOf args(0) Is Long OrElse TypeOf args(0) Is Double Then Return CDbl(args(0)).ToString(sFormat, CultureInfo.CurrentCulture)
            Return CStr(args(0))
        End Function
    End Class

    <SqliteFunction(Name:="JetLast", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetLast
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args As Object(), ByVal stepNumber As Integer, ByRef contextData As Object)
            contextData = args(0)
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return If(contextData, DBNull.Value)
        End Function
    End Class

End Namespace
