' Keeps an overall version number and a list of registered names in a database table named
' Version, accessed through OleDb. The constructor loads both via GetVersion: the row named global
' supplies the version, and every other name whose DBVersion is 999 is collected. Setting Version
' writes the Global row back through UpdateItem, which edits a matching row or appends one.
' Setting Register appends a 999 row through AddItem and then reloads, so the new name becomes
' what Register returns. Failures opening the connection or reading rows go to a message box,
' while write failures reach the caller.
Imports System
Imports System.Xml.XPath
Imports System.Data
Imports System.Data.OleDb

Public Class dataVersion
    Private myConnString As String
    ''' <summary>
    ''' Names read from rows whose DBVersion is 999, in reader order; Register exposes only the last
    ''' one.
    ''' </summary>
    Private sRegister As New List(Of String)
    ''' <summary>
    ''' Set to -1 when the connection cannot be opened.
    ''' </summary>
    Private sVersion As Single

    Private Sub GetVersion()
        Dim aStr As String = ""
        Dim myQuery As String = "select * from Version"
        Dim FValue As Single

        Dim myConn As New OleDb.OleDbConnection(myConnString)
        Using myConn
            Using myCmd As New OleDb.OleDbCommand(myQuery, myConn)
                Try
                    ' On failure this exits before sRegister is reset, so names from an earlier
                    ' load are kept.
                    myConn.Open()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sVersion = -1
                    Exit Sub
                End Try
                ' A fresh list on each reload stops names from earlier loads being counted twice.
                sRegister = New List(Of String)
                ' CloseConnection makes the connection close together with the reader.
                Using myReader As OleDbDataReader = myCmd.ExecuteReader(CommandBehavior.CloseConnection)
                    Try
                        Dim bHasRow As Boolean
                        ' With three or more columns, rows are read by name. With fewer, each
                        ' row's DBVersion overwrites sVersion, so the last row read wins.
                        If myReader.FieldCount >= 3 Then
                            bHasRow = True
                        Else
                            bHasRow = False
                            While myReader.Read()
                                sVersion = myReader("DBVersion")
                            End While
                        End If
                        While bHasRow AndAlso myReader.Read()
                            aStr = myReader("TableName").ToString
                            FValue = myReader("DBVersion")
                            If aStr.ToLower = "global" Then
                                sVersion = FValue
                            Else
                                ' 999 is the marker the Register setter writes, so only those rows
                                ' count as registered names.
                                If FValue = 999 Then
                                    sRegister.Add(aStr)
                                End If
                            End If
                        End While
                        myReader.Close()
                        myReader.Dispose()
                    Catch ex As Exception
                        ' Read errors are only shown. sVersion and sRegister keep whatever was
                        ' read before the failure.
                        MessageBox.Show(ex.Message)
                    End Try
                    myConn.Close()
                    myConn.Dispose()
                    myCmd.Dispose()
                End Using
            End Using
        End Using
    End Sub

    Public Function UpdateItem(ByVal dbVersion As Single, ByVal sName As String, ByVal dDate As DateTime) As Boolean
        Dim aStr As String = ""
        Dim bStr As String = ""

        Dim myConn As New OleDb.OleDbConnection(myConnString)
        Using thisAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from Version", myConn)
            Dim thisBuilder As OleDbCommandBuilder
            Dim thisTable As New DataTable

            thisBuilder = New OleDbCommandBuilder(thisAdapter)
            With thisBuilder
                .QuotePrefix = "["
                .QuoteSuffix = "]"
            End With

            Try
                ' The builder derives commands from the select, so Update below sends an edited
                ' row as an UPDATE and a new row as an INSERT.
                thisAdapter.UpdateCommand = thisBuilder.GetUpdateCommand()
                thisAdapter.Fill(thisTable)
            Catch ex As Exception
                Throw (ex)
            End Try
            Dim bFound As Boolean
            bFound = False
            ' Only the first row whose TableName matches is changed; if there is none, a new row
            ' is appended below.
            For x As Integer = 0 To thisTable.Rows.Count - 1
                If thisTable.Rows(x).Item("TableName").ToString = sName Then
                    thisTable.Rows(x).Item("DateTimeVersion") = dDate
                    thisTable.Rows(x).Item("DBVersion") = dbVersion
                    bFound = True
                    Exit For
                End If
            Next
            If Not bFound Then
                Dim thisRow As DataRow = thisTable.NewRow
                thisRow.Item("TableName") = sName
                thisRow.Item("DateTimeVersion") = dDate
                thisRow.Item("DBVersion") = dbVersion
                thisTable.Rows.Add(thisRow)
            End If
            Try
                thisAdapter.Update(thisTable)
            Catch ex As Exception
                Throw (ex)
            End Try
            thisAdapter.Dispose()
        End Using
        ' Returns True on every path that does not throw.
        Return True
    End Function

    ''' <summary>
    ''' Unlike UpdateItem, this appends without looking for an existing row with the same name.
    ''' </summary>
    Public Function AddItem(ByVal dbVersion As Single, ByVal sName As String, ByVal dDate As DateTime) As Boolean
        Dim thisRow As DataRow
        Dim aStr As String = ""
        Dim bStr As String = ""

        Dim myConn As New OleDb.OleDbConnection(myConnString)
        Dim thisAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from Version", myConn)
        Dim thisTable As New DataTable
        Dim thisBuilder As OleDbCommandBuilder

        thisBuilder = New OleDbCommandBuilder(thisAdapter)
        With thisBuilder
            .QuotePrefix = "["
            .QuoteSuffix = "]"
        End With

        Try
            thisAdapter.UpdateCommand = thisBuilder.GetUpdateCommand()
            thisAdapter.Fill(thisTable)
        Catch ex As Exception
            Throw (ex)
        End Try
        thisRow = thisTable.NewRow
        thisRow.Item("TableName") = sName
        thisRow.Item("DateTimeVersion") = dDate
        thisRow.Item("DBVersion") = dbVersion
        thisTable.Rows.Add(thisRow)
        Try
            thisAdapter.Update(thisTable)
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    Public Property Register() As String
        Get
            If sRegister.Count = 0 Then
                Return ""
            Else
                ' For example, if rows for two 999 names are read, this returns the one read
                ' second.
                Return sRegister(sRegister.Count - 1)
            End If
        End Get
        Set(ByVal Value As String)
            ' Values not exactly 8 characters long are ignored silently, with no row written and
            ' no reload.
            If Value.Length = 8 Then

                Try
                    AddItem(999, Value, Now)

                Catch ex As Exception
                    Throw (ex)
                End Try
                ' The reload puts the new name into sRegister, so the getter can return it.
                GetVersion()
            End If
        End Set
    End Property


    Public Property Version() As Single
        Get
            Return sVersion
        End Get
        Set(ByVal Value As Single)
            sVersion = Value
            ' The field is set before the write, so it keeps the new value even if UpdateItem
            ' throws.
            UpdateItem(sVersion, "Global", Now)
        End Set
    End Property

    Public Sub New(ByVal connectionString As String)
        myConnString = connectionString
        ' Loads at construction, so Version and Register hold table values from the start.
        GetVersion()
    End Sub

End Class
