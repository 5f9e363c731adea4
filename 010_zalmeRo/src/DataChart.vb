Imports System.Data.OleDb
''' <summary>
''' Holds the chart rows for one equipment ID, strip ID and strip step, loaded once by the
''' constructor. It hands out windows of those rows as Y55 plot tables and answers per-row lookups
''' by offset.
''' </summary>
Public Class DataChart
    ''' <summary>
    ''' Holds the query result plus one blank row appended by SetupData, so the last real row sits
    ''' at Count - 2.
    ''' </summary>
    Private tableChartData As zalmeRo.DataSetChartData.DataTableChartDataDataTable
    Private locRecordCount As Integer
    Private Title As String
    Private eqID As Integer
    Private CStep As Int16
    Private CSID As Integer
    Private locStartRow As Integer
    Private myChartAims As ChartAims
    Private myConn As String
    Private _OKSetup As Integer
    Public Sub New(ByVal filename As String, ByVal ChartTitle As String, ByVal EquipmentID As Integer, ByVal CStripID As Integer, ByVal CStripStep As Int16)
        ' The file name is wrapped in quotes so paths with spaces survive; SetupData copies this
        ' string into its table adapter, so it must be set first.
        myConn = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & filename & """"
        eqID = EquipmentID
        CStep = CStripStep
        CSID = CStripID
        Title = ChartTitle
        ' The instance exists even when this returns 0, so callers should test okSetup before
        ' calling GetData or ChartAims.
        okSetup = SetupData(eqID, CSID, CStep)
        If okSetup = 0 Then
            MessageBox.Show("No data to show", "No data", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Property okSetup() As Integer
        Get
            Return _OKSetup
        End Get
        Set(ByVal Value As Integer)
            _OKSetup = Value
        End Set
    End Property
    ''' <summary>
    ''' Copies a window of rows into a new table named after the chart title. The loop is inclusive,
    ''' so RowCount + 1 rows come back, and the window is shifted so it never passes the final
    ''' index. Example: 10 rows (9 data plus the blank), StartRow 5, RowCount 6 gives 11 &gt;= 10,
    ''' so StartRow becomes 3 and rows 3 to 9 are copied.
    ''' </summary>
    Default Public ReadOnly Property GetData(ByVal StartRow As Integer, ByVal RowCount As Integer) As ChartPlotY55.DataSetY55.DataTableY55DataTable
        Get
            Dim dataTable As ChartPlotY55.DataSetY55.DataTableY55DataTable
            Dim myRow As ChartPlotY55.DataSetY55.DataTableY55Row

            Dim count As Integer
            ' Keeps the start as passed in, before the adjustment below; the offset properties add
            ' their offset to this value.
            locStartRow = StartRow
            dataTable = New ChartPlotY55.DataSetY55.DataTableY55DataTable
            dataTable.TableName = Title
            count = tableChartData.Rows.Count()
            ' Asking for at least as many rows as exist returns the whole table from row 0, blank
            ' row included.
            If RowCount >= count Then
                RowCount = count - 1
                StartRow = 0
            Else
                If StartRow + RowCount >= count Then
                    StartRow = count - RowCount - 1
                End If
            End If
            For i As Integer = StartRow To StartRow + RowCount
                Dim ChartData As DataSetChartData.DataTableChartDataRow = tableChartData.Rows(i)
                myRow = dataTable.NewDataTableY55Row()
                ' Nullable columns are copied only when set, leaving the target at its default;
                ' SDate is always copied.
                If Not ChartData.IsDPointNull Then myRow.DPoint = ChartData.DPoint
                If Not ChartData.IsRPointNull Then myRow.RPoint = ChartData.RPoint
                If Not ChartData.IsGPointNull Then myRow.GPoint = ChartData.GPoint
                If Not ChartData.IsBPointNull Then myRow.BPoint = ChartData.BPoint
                If Not ChartData.IsCommentNull Then myRow.Comment = ChartData.Comment
                If Not ChartData.IsDiagnosticNull Then myRow.Diagnostic = ChartData.Diagnostic
                myRow.SDate = ChartData.SDate
                If Not ChartData.IslongDateNull Then myRow.DateTime = ChartData.longDate
                If Not ChartData.IsCodeNull Then
                    myRow.Code = ChartData.Code
                End If
                dataTable.AddDataTableY55Row(myRow)
            Next
            Return dataTable
        End Get
    End Property
    ReadOnly Property RecordCount() As Integer
        Get
            Return locRecordCount
        End Get
    End Property
    ReadOnly Property StartRow() As Integer
        Get
            Return locStartRow
        End Get
    End Property
    ReadOnly Property MonID(ByVal offset As Integer) As Integer
        Get
            ' The row index is the start of the latest GetData call plus the offset; an index
            ' outside the table throws from the Rows indexer.
            Return CType(tableChartData.Rows(locStartRow + offset), DataSetChartData.DataTableChartDataRow).id
        End Get
    End Property
    ReadOnly Property AimID(ByVal offset As Integer) As Integer
        Get
            Return CType(tableChartData.Rows(locStartRow + offset), DataSetChartData.DataTableChartDataRow).AimsSourceID
        End Get
    End Property
    ReadOnly Property ChartDate(ByVal offset As Integer) As String
        Get
            Return CType(tableChartData.Rows(locStartRow + offset), DataSetChartData.DataTableChartDataRow).SDate
        End Get
    End Property
    ReadOnly Property ChartLongDate(ByVal offset As Integer) As Date
        Get
            Return CType(tableChartData.Rows(locStartRow + offset), DataSetChartData.DataTableChartDataRow).longDate
        End Get
    End Property
    ReadOnly Property ChartAims() As Integer()
        Get
            Return myChartAims.Aims
        End Get
    End Property
    ReadOnly Property comment(ByVal offset As Integer) As String
        Get
            Dim myRow As DataSetChartData.DataTableChartDataRow = tableChartData.Rows(locStartRow + offset)
            If (myRow.IsCommentNull()) Then
                Return ""
            Else
                Return myRow.Comment
            End If
        End Get
    End Property
    ReadOnly Property diagnostic(ByVal offset As Integer) As String
        Get
            Dim myRow As DataSetChartData.DataTableChartDataRow = tableChartData.Rows(locStartRow + offset)
            If (myRow.IsDiagnosticNull()) Then
                Return ""
            Else
                Return myRow.Diagnostic
            End If
        End Get
    End Property
    ReadOnly Property lastComment() As String
        Get
            ' Count - 2 skips the blank row appended by SetupData and reads the last row returned
            ' by the query.
            Dim myRow As DataSetChartData.DataTableChartDataRow = tableChartData.Rows(tableChartData.Rows.Count - 2)
            If (myRow.IsCommentNull()) Then
                Return ""
            Else
                Return myRow.Comment
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns the row count including the appended blank row, or 0 when the query is empty or
    ''' loading the aims fails.
    ''' </summary>
    Private Function SetupData(ByVal eqID As Integer, ByVal CSID As Integer, ByVal stripStep As Int16) As Integer
        Dim pTableAdapter As DataSetChartDataTableAdapters.DataTableChartDataTableAdapter = New DataSetChartDataTableAdapters.DataTableChartDataTableAdapter
        pTableAdapter.Connection.ConnectionString = myConn
        tableChartData = pTableAdapter.GetData(eqID, CSID, stripStep)

        ' An empty result returns before anything is appended, and myChartAims stays Nothing.
        If tableChartData.Rows.Count = 0 Then
            Return 0
        End If

        ' Every non-nullable column gets an empty or zero value so the typed add succeeds;
        ' longDate and Code are set null, so GetData skips them.
        Dim rw As DataSetChartData.DataTableChartDataRow = tableChartData.NewDataTableChartDataRow
        rw.SDate = ""
        rw.Comment = ""
        rw.Diagnostic = ""
        rw.DPoint = 0
        rw.RPoint = 0
        rw.GPoint = 0
        rw.BPoint = 0
        rw.AimsSourceID = 0
        rw.id = 0
        rw.SetlongDateNull()
        rw.SetCodeNull()
        tableChartData.AddDataTableChartDataRow(rw)

        ' A non-empty table plus the blank row always has at least 2 rows here.
        locRecordCount = tableChartData.Rows.Count
        If locRecordCount > 1 Then
            Try
                ' The aims come from the last real row's AimsSourceID. Any failure here, including
                ' the open error that ChartAims rethrows, zeroes the count.
                myChartAims = New ChartAims(tableChartData.Rows(locRecordCount - 2)("AimsSourceID"), stripStep)
            Catch ex As System.Exception
                locRecordCount = 0
                Return 0
            End Try
        Else
            Return 0
        End If

        Return locRecordCount
    End Function
End Class

Public Class ChartAims
    ''' <summary>
    ''' Four slots, indexes 0 to 3, that start at 0 and keep their value for any null column.
    ''' </summary>
    Private iChartAims(3) As Integer
    Private chaimDataTable As System.Data.DataTable
    Public ReadOnly Property Aims() As Integer()
        Get
            Return iChartAims
        End Get
    End Property

    Public Sub New(ByVal nAimID As Integer, ByVal istep As Integer)
        GetAims(nAimID, istep)
    End Sub

    ''' <summary>
    ''' Queries Aims for one source ID and step. When several rows match, each overwrites the last,
    ''' so the final row read wins; when none match, the array is unchanged.
    ''' </summary>
    Public Sub GetAims(ByVal nAimID As Integer, ByVal iStep As Integer)
        Dim DBValue As Object
        Dim strSQL As String

        strSQL = "SELECT Density,Red,Green,Blue"
        strSQL = strSQL & " FROM Aims "
        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must stay
        ' in this order.
        strSQL = strSQL & " WHERE (AimsSourceID)=? AND Step=?"

        Dim cnMaster As System.Data.OleDb.OleDbConnection
        Dim cmdMaster As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        Dim strConnString As String

        strConnString = pubDataConnect.oleConnection
        cnMaster = New System.Data.OleDb.OleDbConnection(strConnString)
        'Command Object
        Try

            cmdMaster = New System.Data.OleDb.OleDbCommand(strSQL, cnMaster)
            cmdMaster.Parameters.AddWithValue("@AimsSourceID", nAimID)
            cmdMaster.Parameters.AddWithValue("@Step", iStep)
            Try
                cnMaster.Open()
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "File error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Shows the error and rethrows it, so SetupData's catch turns it into a zero
                ' result.
                Throw
            End Try
            Dim iAim As Integer
            rs = cmdMaster.ExecuteReader()
            Try
                Do While (rs.Read())
                    For iAim = 1 To 5
                        DBValue = rs("Density")
                        If (Not IsDBNull(DBValue)) Then
                            ' The string is converted back to Integer on assignment; non-numeric
                            ' text throws and is rethrown below.
                            iChartAims(0) = DBValue.ToString
                        End If

                        DBValue = rs("Red")
                        If (Not IsDBNull(DBValue)) Then
                            iChartAims(1) = DBValue.ToString
                        End If

                        DBValue = rs("Green")
                        If (Not IsDBNull(DBValue)) Then
                            iChartAims(2) = DBValue.ToString
                        End If

                        DBValue = rs("Blue")
                        If (Not IsDBNull(DBValue)) Then
                            iChartAims(3) = DBValue.ToString
                        End If
                    Next
                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                ' The nested Finally blocks close both the reader and the connection even when
                ' reading throws.
                If (Not rs Is Nothing) Then rs.Dispose()
            End Try

        Finally
            If (Not cnMaster Is Nothing) Then cnMaster.Dispose()
        End Try
    End Sub

End Class
