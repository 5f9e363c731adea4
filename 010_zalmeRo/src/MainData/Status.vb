' Works out the current state of one piece of equipment for one control strip and stores it in the
' EquipmentIndex table. The constructor records the two IDs and calls getStatus. That method reads
' the first row from GetDataTop1 for the pair (date, status, score) and the count of result rows,
' then writes all four values into the matching EquipmentIndex row. The reads use a connection
' string built from pubSettings.FileName, while the write uses pubDataConnect.oleConnection. The
' property setters are private, so only getStatus changes them.
Imports zalmeRo.MainData

Namespace MainData
Public Class Status


#Region "Properties"
    Private iRecords As Integer
    ''' <summary>
    ''' Number of result rows for the equipment and control strip pair; 0 when the count query
    ''' returns null.
    ''' </summary>
    Public Property Monitors() As Integer
        Get
            Return iRecords
        End Get
        Private Set(ByVal Value As Integer)
            iRecords = Value
        End Set
    End Property

    Private iEqID As Integer

    Private icsid As Integer

    Private dtDate As Nullable(Of Date)
    Public Property LastDate() As Nullable(Of Date)
        Get
            Return dtDate
        End Get
        Private Set(ByVal Value As Nullable(Of Date))
            dtDate = Value
        End Set
    End Property

    Private shStatus As Short
    ''' <summary>
    ''' Status code from the result row, or 3 when there is none.
    ''' </summary>
    Public Property m() As Short
        Get
            Return shStatus
        End Get
        Private Set(ByVal Value As Short)
            shStatus = Value
        End Set
    End Property

    Private iScore As Integer
    Public Property Score() As Integer
        Get
            Return iScore
        End Get
        Private Set(ByVal Value As Integer)
            iScore = Value
        End Set
    End Property

#End Region

#Region "Methods"
    Public Function getStatus() As Boolean

        Using adapter As New dsMainTableAdapters.ResultsSourceStatusTableAdapter
            Dim myConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" _
            + "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" & pubSettings.FileName & """"

            adapter.Connection.ConnectionString = myConnString

            Using dtResultsSource As dsMain.ResultsSourceStatusDataTable = adapter.GetDataTop1(icsid, iEqID)

                If dtResultsSource.Rows.Count > 0 Then
                    With CType(dtResultsSource.Rows(0), dsMain.ResultsSourceStatusRow)
                        LastDate = .DateTime
                        m = CType(.Status, Short)
                        Score = .Score
                    End With
                Else
                    ' With no result row only the status changes: LastDate stays Nothing and Score
                    ' keeps 0, which EquipmentIndex then writes as null and 0.
                    m = 3
                End If

            End Using

            Dim iMon As Nullable(Of Integer) = adapter.ScalarQueryCount(icsid, iEqID)
            If iMon.HasValue Then
                Monitors = iMon.Value
            Else
                Monitors = 0
            End If
        End Using

        Return EquipmentIndex(iEqID, icsid)
    End Function

    ''' <summary>
    ''' Runs the same count query again without changing Monitors or writing to EquipmentIndex.
    ''' </summary>
    Public Function MonitorCount() As Integer
        Using adapter As New dsMainTableAdapters.ResultsSourceStatusTableAdapter
            Dim myConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                        + "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" & pubSettings.FileName & """"

            adapter.Connection.ConnectionString = myConnString
            Dim iMon As Nullable(Of Integer) = adapter.ScalarQueryCount(icsid, iEqID)
            If iMon.HasValue Then
                Return iMon.Value
            Else
                Return 0
            End If
        End Using
    End Function
#End Region

#Region "Constructors"
    Public Sub New(ByVal iEquipID As Integer, ByVal CSID As Integer)

        iEqID = iEquipID
        icsid = CSID
        ' The Boolean result of getStatus is discarded, so a failed index write is not visible to
        ' code that creates a Status.
        getStatus()

    End Sub


#End Region

    Private Function EquipmentIndex(ByVal iEquipID As Integer, ByVal iCSID As Integer) As Boolean
        Dim bOK As Boolean = True
        Using oleConn As New OleDb.OleDbConnection(pubDataConnect.oleConnection)
            ' Only the two integer IDs go into the SQL text. The four values are parameters, added
            ' below in the same order as the ? placeholders because OLE DB binds by position.
            Dim commandString As String = "UPDATE EquipmentIndex SET score=?, status=?, lastmondate=?, Monitors=? WHERE Equipmentid=" _
                & iEquipID.ToString() & " AND ControlStripID=" & iCSID.ToString
            Dim oleCommand As New OleDb.OleDbCommand(commandString, oleConn)
            oleCommand.Parameters.Add(New OleDb.OleDbParameter("score", Score))
            oleCommand.Parameters.Add(New OleDb.OleDbParameter("status", m))

            If LastDate.HasValue Then
                oleCommand.Parameters.Add(New OleDb.OleDbParameter("lastmondate", LastDate))
            Else
                oleCommand.Parameters.Add(New OleDb.OleDbParameter("lastmondate", DBNull.Value))
            End If

            oleCommand.Parameters.Add(New OleDb.OleDbParameter("Monitors", Monitors))

            oleConn.Open()

            ' Failures only set the returned flag, and getStatus passes that flag back.
            Try
                ' If no EquipmentIndex row matches the pair, nothing is written and the method
                ' still returns True.
                Dim iRecs As Integer = oleCommand.ExecuteNonQuery
            Catch ex As Exception
                bOK = False
            Finally
                oleCommand.Dispose()
                oleConn.Close()
            End Try
        End Using

        Return bOK
    End Function

End Class
End Namespace
