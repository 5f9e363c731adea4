''' <summary>
''' Builds Jet OLE DB connection strings. The one for the chosen database file is rebuilt whenever
''' FileName changes, so oleConnection stays in step. The one for a fixed master database in the
''' application folder is recomputed on each read.
''' </summary>
Public Class DataConnect
    Private locFName As String
    Private sConnection As String
    Public Sub New(ByVal sFileName As String)
        locFName = sFileName
        sConnection = getOleDBConnection()
    End Sub
    Public Property FileName() As String
        Get
            Return locFName
        End Get
        Set(ByVal Value As String)
            locFName = Value
            sConnection = getOleDBConnection()
        End Set
    End Property
    ReadOnly Property oleConnection() As String
        Get
            Return sConnection
        End Get
    End Property

    ReadOnly Property oleMasterConnection() As String
        Get
            Return oleMasterDBConnection()
        End Get
    End Property

    Private Function getOleDBConnection() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & locFName & """"
    End Function

    Private Function oleMasterDBConnection() As String
        Dim result As String
        result = My.Application.Info.DirectoryPath
        ' A separator is added only when missing, so a folder C:\App yields
        ' C:\App\QMMaster220.mdb.
        If Not result.EndsWith("\") Then
            result = result & "\"
        End If
        result = result & "QMMaster220.mdb"
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & result & """"
    End Function

End Class
