Imports System.Data.OleDb

Namespace ControlStrips
''' <summary>
''' Lists the control strip types and their variants in a lab file, for choosing the strip type
''' and variant of an aim.
''' </summary>
Public Class CSTypes

    Private myConnString As String

    Public Sub New(ByVal fileName As String)
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;" & _
        "Data Source=""" & fileName & """"
    End Sub

    ''' <summary>
    ''' Every strip type that is not hidden, with all its columns (Index, Name, NPR, Description, ...).
    ''' </summary>
    Public ReadOnly Property ControlStripTypes() As DataTable
        Get
            Return getTable("SELECT * FROM ControlStrips WHERE Hidden = False ORDER BY Name")
        End Get
    End Property

    ''' <summary>
    ''' Every variant of every strip type; callers filter it on ControlStripID.
    ''' </summary>
    Public ReadOnly Property VariantTypes() As DataTable
        Get
            Return getTable("SELECT * FROM ControlStripVariants ORDER BY Sort")
        End Get
    End Property

    Public Function VariantName(ByVal variantID As Integer) As String
        Using myTable As New dsInputsTableAdapters.ControlStripVariantsTableAdapter
            myTable.Connection.ConnectionString = myConnString
            Return myTable.ScalarQueryNamebyIndex(variantID)
        End Using
    End Function

    Private Function getTable(ByVal sSQL As String) As DataTable
        Dim dt As New DataTable
        Using conn As New OleDbConnection(myConnString)
            Using myAdapter As New OleDbDataAdapter()
                myAdapter.SelectCommand = New OleDbCommand(sSQL, conn)
                myAdapter.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

End Class

End Namespace
