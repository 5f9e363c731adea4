' Loads and edits the lab's details in the LabDetails table of an OLE DB database, using the
' connection string given to the constructor. OpenLabData copies the columns of the rows it reads
' into private fields. On an empty table it inserts a row through NewLab and reads again. Each
' property setter writes its value through Update first and changes the cached field only when
' that write succeeds. OpenLabData and Update set bErrorFlag True on entry, any failure sets it
' False, and Status reports it.
Imports System.Data.OleDb
Imports cLabSettings.QCLabGroups

Public Class DataLabDetails

    Private locLabID As String
    Private locLabName As String
    Private sLabAddress As String
    Private sEmailAddress As String
    Private sPhone As String
    Private sContactName As String
    Private sFax As String

    Private labDataSet As DataSet
    Private iAgentID As Integer = -1
    Private sAgentID As String = ""
    Private bAgentFlag As Boolean = False

    Private sMyConnection As String
    Private bErrorFlag As Boolean

    Private _FileName As String

    Public Function OpenLabData() As Boolean
        Dim bCreateFlag As Boolean = False
        bErrorFlag = True
        Dim dataString As String = "SELECT * from LabDetails"
        Using dataConnection As New OleDbConnection(sMyConnection)
            Dim dataCommand As New OleDbCommand(dataString, dataConnection)

            Try
                dataConnection.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "File error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                bErrorFlag = False
                Return False
            End Try

            Dim nFieldCount As Integer

            Dim sLab As String
            Try
                ' CloseConnection ties the connection to the reader, so disposing the reader at
                ' End Using also closes the connection.
                Using myReader As OleDbDataReader = dataCommand.ExecuteReader(CommandBehavior.CloseConnection)
                    ' An empty table prompts for a lab name and inserts it with LabID "labid".
                    ' After the reader closes, the method calls itself to read the new row back.
                    ' If the insert fails, no re-read is made and False is returned.
                    If Not myReader.HasRows Then
                        bErrorFlag = False
                        sLab = InputBox("A Lab name is required." & Environment.NewLine & "Input your lab name", "Lab name required")
                        bCreateFlag = NewLab(sLab, "labid")
                    End If
                    ' On an empty table Read returns False at once, so the loop below is skipped
                    ' and the fields keep their previous values.
                    nFieldCount = myReader.FieldCount

                    ' Every row is read in turn, so with more than one row the fields end up
                    ' holding the last row's values.
                    While myReader.Read()

                        For i As Integer = 0 To nFieldCount - 1
                            Dim sName As String = myReader.GetName(i)
                            ' Columns are matched by name rather than position, so columns in
                            ' other orders are still found and unknown ones are ignored.
                            Select Case sName
                                Case "LabID"
                                    locLabID = myReader.Item(i).ToString
                                Case "LabName"
                                    locLabName = myReader.Item(i).ToString

                                Case "Email"
                                    sEmailAddress = myReader.Item(i).ToString
                                Case "LabAddress"
                                    sLabAddress = myReader.Item(i).ToString
                                Case "Phone"
                                    sPhone = myReader.Item(i).ToString
                                Case "Fax"
                                    sFax = myReader.Item(i).ToString
                                Case "ContactName"
                                    sContactName = myReader.Item(i).ToString
                                Case "AgentID"
                                    bAgentFlag = True
                                    If Not myReader.IsDBNull(i) Then
                                        ' GetInt16 expects AgentID to be stored as a 16-bit
                                        ' integer; any other type throws and is caught below as a
                                        ' read failure.
                                        iAgentID = myReader.GetInt16(i)
                                        pubSettings.agentID = iAgentID
                                    End If
                            End Select
                        Next
                    End While
                End Using
            Catch ex As Exception
                bErrorFlag = False
            End Try
            dataConnection.Close()
        End Using

        ' The recursive call sets bErrorFlag True again on entry, so a successful re-read replaces
        ' the False set on the empty-table path.
        If bCreateFlag Then
            Return OpenLabData()
        Else
            Return bErrorFlag
        End If

    End Function

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Public Property LabID() As String
        Get
            Return locLabID
        End Get
        Set(ByVal Value As String)
            ' For LabType above 1 the lab list entry for this FileName is changed and saved first;
            ' if SetID returns False, neither the list nor the database is updated.
            If pubSettings.LabType > 1 Then
                If IsNothing(myLabList) Then myLabList = New LabsList
                If myLabList.SetID(locLabID, Value, FileName) Then
                    myLabList.SaveLabSettings()
                    If Update(False, "LabID", Value) Then
                        locLabID = Value
                    End If
                End If
            Else
                If Update(False, "LabID", Value) Then
                    locLabID = Value
                End If
            End If
        End Set
    End Property

    Public Property LabName() As String
        Get
            Return locLabName
        End Get
        Set(ByVal Value As String)
            ' Same order as LabID: lab list entry, saved list, then database, with locLabName
            ' changed only at the end.
            If pubSettings.LabType > 1 Then
                If IsNothing(myLabList) Then myLabList = New LabsList
                If myLabList.SetLabName(locLabName, Value, FileName) Then
                    myLabList.SaveLabSettings()
                    If Update(False, "LabName", Value) Then
                        locLabName = Value
                    End If
                End If
            Else
                If Update(False, "LabName", Value) Then
                    locLabName = Value
                End If
            End If
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return sEmailAddress
        End Get
        Set(ByVal Value As String)
            If Update(False, "Email", Value) Then
                sEmailAddress = Value
            End If
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return sPhone
        End Get
        Set(ByVal Value As String)
            If Update(False, "Phone", Value) Then
                sPhone = Value
            End If
        End Set
    End Property

    Public Property ContactName() As String
        Get
            Return sContactName
        End Get
        Set(ByVal Value As String)
            ' Values longer than 50 characters are cut to their first 50 before being written and
            ' cached.
            Value = Left(Value, 50)
            If Update(False, "ContactName", Value) Then
                sContactName = Value
            End If
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return sFax
        End Get
        Set(ByVal Value As String)
            If Update(False, "Fax", Value) Then
                sFax = Value
            End If
        End Set
    End Property

    Public Property LabAddress() As String
        Get
            Return sLabAddress
        End Get
        Set(ByVal Value As String)
            If Update(False, "LabAddress", Value) Then
                sLabAddress = Value
            End If
        End Set
    End Property

    Public ReadOnly Property AgentIDEnabled() As Boolean
        Get
            Return bAgentFlag
        End Get
    End Property

    Public Property AgentID() As String
        Get
            ' A stored value n is shown as four digits of n times 10, for example 5 becomes
            ' "0050"; -1 is returned unformatted.
            If iAgentID = -1 Then
                Return iAgentID.ToString
            Else
                Return Format(iAgentID * 10, "0000")
            End If
        End Get
        Set(ByVal Value As String)
            Dim iNewID As Integer
            ' "-1" clears the agent ID. Any other value must be four characters, numeric and at
            ' most 9999, otherwise the setter returns without writing.
            If Value = "-1" Then
                iNewID = -1
            Else
                If Value.Length <> 4 Then
                    Exit Property
                End If
                If Not IsNumeric(Value) Then
                    Exit Property
                End If
                If CType(Value, Integer) > 9999 Then
                    Exit Property
                End If
                ' Only the third character is kept, the inverse of the getter's times-ten format:
                ' "0050" stores 5, and "1234" stores 3, which reads back as "0030".
                iNewID = CInt(Value.Substring(2, 1))
            End If

            If Update(False, "AgentID", iNewID) Then
                iAgentID = iNewID
            End If
        End Set
    End Property

    Public ReadOnly Property Status() As Boolean
        Get
            Return bErrorFlag
        End Get
    End Property

    ''' <summary>
    ''' Returns a new table filled with every LabDetails row. On a fill error it shows the message
    ''' and returns the table empty or partly filled, never Nothing.
    ''' </summary>
    Public Function LabDetailsTable() As System.Data.DataTable
        Dim c_mySelectQuery As String = "SELECT * from LabDetails"
        Dim myDataAdapter As New OleDbDataAdapter

        Using oleConnection As New OleDbConnection(sMyConnection)
            myDataAdapter.SelectCommand = New OleDbCommand(c_mySelectQuery, oleConnection)
            Dim oleBuilder As New OleDbCommandBuilder(myDataAdapter)
            Dim dtLabDetails As New DataTable

            Try
                labDataSet = New DataSet()
                myDataAdapter.Fill(dtLabDetails)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
            Return dtLabDetails
        End Using
    End Function


    Public Sub New(ByVal sConnection As String)
        sMyConnection = sConnection
    End Sub

    Public Sub New(ByVal sConnection As String, ByVal sFileName As String)
        sMyConnection = sConnection
        FileName = sFileName
    End Sub

    ''' <summary>
    ''' Inserts one row holding only LabName and LabID, storing null arguments as empty strings. A
    ''' failed open is not caught here and reaches the caller, while a failed insert clears
    ''' bErrorFlag and returns False.
    ''' </summary>
    Public Function NewLab(ByVal sLabName As String, ByVal sLabID As String) As Boolean

        Using oleConn As New OleDbConnection(sMyConnection)
            Dim commandString As String = "INSERT INTO LabDetails (LabName, LabID) VALUES(?, ?)"

            Dim oleCommand As New OleDbCommand(commandString, oleConn)
            ' OLE DB parameters bind by position, so these two Add calls must stay in the same
            ' order as the ? placeholders.
            oleCommand.Parameters.Add(New OleDbParameter("LabName", If(sLabName, String.Empty)))
            oleCommand.Parameters.Add(New OleDbParameter("LabID", If(sLabID, String.Empty)))

            oleConn.Open()

            Try
                oleCommand.ExecuteNonQuery()
            Catch ex As Exception
                bErrorFlag = False
                Return False
            Finally
                oleCommand.Dispose()
                oleConn.Close()
            End Try
        End Using

        Return True
    End Function

    ''' <summary>
    ''' With bType False, sets sField on every LabDetails row, since the UPDATE has no WHERE clause.
    ''' With bType True, inserts a new row holding only that field, sent as text. sField goes into
    ''' the SQL unquoted, so it must be a plain column name.
    ''' </summary>
    Private Function Update(ByVal bType As Boolean, ByVal sField As String, ByVal sValue As Object) As Boolean
        bErrorFlag = True
        Dim bOK As Boolean = True

        Using oleConn As New OleDbConnection(sMyConnection)
            Dim oleCommand As OleDbCommand
            If Not bType Then
                Dim commandString As String = "UPDATE LabDetails SET " & sField & "=?"
                oleCommand = New OleDbCommand(commandString, oleConn)

                oleCommand.Parameters.Add(New OleDbParameter(sField, sValue))
            Else
                Dim commandString As String = "INSERT INTO LabDetails (" & sField & ") VALUES(?)"
                oleCommand = New OleDbCommand(commandString, oleConn)
                oleCommand.Parameters.Add(New OleDbParameter(sField, sValue.ToString))
            End If

            oleConn.Open()
            Dim iRows As Integer

            Try
                ' The row count is not checked, so the result depends only on whether an exception
                ' was thrown; an UPDATE on an empty table still returns True.
                iRows = oleCommand.ExecuteNonQuery
            Catch ex As Exception
                bErrorFlag = False
                bOK = False
            Finally
                oleCommand.Dispose()
                oleConn.Close()
            End Try
            Return bOK
        End Using

    End Function
End Class
