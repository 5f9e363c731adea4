' Decides whether an OLE DB database is a QC file by checking, at construction, that it has a
' table named LabDetails. A failed open stores the exception message in ErrorMessage and leaves
' IsQcFile False.
Imports System.Data.OleDb

Public Class DBCheck


    Public Sub New(ByVal sConnection As String)
        Me.IsQcFile = False
        ' Need to check whether this is a QC file.
        ' make sure tables exist


        Dim dtTables As DataTable

        Using cnConnection As New OleDbConnection(sConnection)
            Try
                cnConnection.Open()
            Catch ex As Exception
                _ErrorMessage = ex.Message
                Exit Sub
            End Try

            ' The "TABLE" restriction limits the schema rows to ordinary tables, leaving out views
            ' and system tables.
            dtTables = cnConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
                                                       New Object() {Nothing, Nothing, Nothing, "TABLE"})
        End Using

        For index As Integer = 0 To dtTables.Rows.Count - 1
            ' The name is compared in upper case, so LabDetails is found whatever its
            ' capitalisation.
            If dtTables.Rows(index)("TABLE_NAME").ToString.ToUpper = "LABDETAILS" Then
                IsQcFile = True
                Exit For
            End If

        Next

    End Sub

    Private _IsQcFile As Boolean
    Public Property IsQcFile() As Boolean
        Get
            Return _IsQcFile
        End Get
        Set(ByVal value As Boolean)
            _IsQcFile = value
        End Set
    End Property

    Private _ErrorMessage As String
    Public Property ErrorMessage() As String
        Get
            Return _ErrorMessage
        End Get
        Set(ByVal value As String)
            _ErrorMessage = value
        End Set
    End Property
End Class
