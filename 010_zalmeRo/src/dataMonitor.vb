''' <summary>
''' Counts, once at construction, the result rows recorded for one equipment ID in the given Jet
''' database file, and exposes that number read-only.
''' </summary>
Public Class DataMonitor

    Private iMonitorCount As Integer

    Private Sub OpenMonitors(ByVal EqID As Integer, ByVal fileName As String)
        Dim myConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                    + "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" & fileName & """"

        Using adp As New datasetResultsTableAdapters.ResultsSourceTableAdapter
            adp.Connection.ConnectionString = myConnString
            Dim iCount As Nullable(Of Integer)
            Try
                iCount = adp.ScalarQueryCountByEqID(EqID)
            Catch ex As Exception
                Throw
            End Try

            ' A null count becomes 0; query errors are rethrown out of the constructor.
            If iCount.HasValue Then
                iMonitorCount = iCount.Value
            Else
                iMonitorCount = 0
            End If
        End Using

    End Sub

    Public Sub New(ByVal EqID As Integer, ByVal fileName As String)
        OpenMonitors(EqID, fileName)
    End Sub

    Public ReadOnly Property MonitorCount() As Integer
        Get
            Return iMonitorCount
        End Get
    End Property
End Class
