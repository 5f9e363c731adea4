' Keeps a list of lab files and a list of named email groups in one typed DataSet, saved as an XML
' file with its schema in the machine-wide application data folder. The constructor fixes the file
' path and loads it. ReadSettings fills the two tables and their sorted views, and creates and
' saves an empty file when none exists. Lab rows are looked up by their LabFile path for dates,
' send flags and group links, while group rows are looked up by id. A lab row's EmailccID holds a
' group id, which getcc and getbcc follow to reach that group's addresses.
Imports System.Windows.Forms

Namespace QCLabGroups
Public Class LabsList
    ''' <summary>
    ''' The DataSet that ReadSettings reads and SaveLabSettings writes; the DataSetName set in New
    ''' becomes the root element of the XML.
    ''' </summary>
    Private labsDS As New LabList
    Private dr As LabList.LabsRow
    Private labListFile As String
    ''' <summary>
    ''' Set only by ReadSettings after a successful read, so it is not updated by the add or remove
    ''' members below; LabCount gives the live figure.
    ''' </summary>
    Private _count As Integer
    Private _labName As String
    Private tLabList As LabList.LabsDataTable
    Private tGroup As LabList.LabGroupDataTable
    ''' <summary>
    ''' Views are rebuilt on every read, so code holding an older Labs view keeps pointing at the
    ''' previous table.
    ''' </summary>
    Private dvLabsList As DataView
    Private dvLabsGroup As DataView
    ''' <summary>
    ''' Counts the reads that found no file, which bounds the recursion in ReadSettings.
    ''' </summary>
    Private iReadTried As Integer

    Public Sub New()
        labsDS.DataSetName = "labList"

        'now where to put the new file..
        labListFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velvefen\zalmeRo"
        labListFile &= "\lablist.xml"
        ' Loading here means Labs, GroupTable and the lookups have tables to work on as soon as
        ' the object exists.
        ReadSettings()
    End Sub

    Public Sub ReadSettings()
        If My.Computer.FileSystem.FileExists(labListFile) Then
            Try
                labsDS.ReadXml(labListFile)
                tLabList = labsDS.Tables("Labs")
                ' The empty filter keeps all rows, the sort is by LabName, and CurrentRows leaves
                ' out rows marked deleted.
                dvLabsList = New DataView(tLabList, "", "LabName", DataViewRowState.CurrentRows)
                Count = dvLabsList.Count
            Catch ex As Exception
                MessageBox.Show("Error reading settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The view is still rebuilt over whatever the Labs table holds after a failed
                ' read, so Labs and LabCount have an object to return; Count keeps its previous
                ' value.
                tLabList = labsDS.Tables("Labs")
                dvLabsList = New DataView(tLabList, "", "LabName", DataViewRowState.CurrentRows)
            End Try
            Try
                tGroup = labsDS.Tables("LabGroup")
                ' The groups view is sorted by id rather than by name.
                dvLabsGroup = New DataView(tGroup, "", "id", DataViewRowState.CurrentRows)

            Catch ex As Exception
                MessageBox.Show("Error reading settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' Trace when the file is missing. The first pass sets the count to 1, saves and reads
            ' again. If that save failed, the second pass sets it to 2, saves and reads again. The
            ' third pass sets it to 3, shows the message, saves once more and stops.
            iReadTried += 1
            If iReadTried > 2 Then
                MessageBox.Show("Error reading settings file on multiple attempts", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            'new file or one that has been lost
            tLabList = New LabList.LabsDataTable
            tGroup = New LabList.LabGroupDataTable
            ' Writing now gives the recursive read a file to find.
            SaveLabSettings()
            If iReadTried <= 2 Then ReadSettings()
        End If
    End Sub

    Public Function SaveLabSettings() As Boolean
        Try
            ' WriteSchema embeds the table definitions, so a later ReadXml rebuilds the typed
            ' columns rather than treating every value as text.
            labsDS.WriteXml(labListFile, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MessageBox.Show("Error writing settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Callers such as GroupAdd, GroupDelete and RemoveLab return this result as their own.
            Return False
        End Try
        Return True
    End Function
    Public Sub ClearList()
        ' Only clears the table in memory; the file keeps its rows until the next save.
        tLabList.Clear()
    End Sub

#Region "Email Groups"
    Public ReadOnly Property GroupTable() As DataTable
        Get
            Return tGroup
        End Get
    End Property
    Public Function GroupAdd(ByVal sName As String, ByVal sDescription As String, ByVal sEmails As String) As Boolean
        ' Names are unique regardless of case. With a group "Lab QC" present, adding "lab qc"
        ' returns False and changes nothing.
        If GroupEmailid(sName) > -1 Then Return False
        Dim NewRow As LabList.LabGroupRow = tGroup.NewLabGroupRow
        With NewRow
            .Name = sName
            .Description = sDescription
            .Emails = sEmails
        End With
        tGroup.AddLabGroupRow(NewRow)
        Return SaveLabSettings()

    End Function
    Public Function GroupDelete(ByVal id As Integer) As Boolean
        For Each r As LabList.LabGroupRow In tGroup.Rows
            If r.id = id Then
                ' Delete only marks a saved row. AcceptChanges then removes it from Rows so that
                ' no deleted row sits in the table. A row added since the last AcceptChanges is
                ' removed by Delete at once, so the check skips it. Returning straight away avoids
                ' continuing the For Each over a changed collection.
                r.Delete()
                If r.RowState = DataRowState.Deleted Then r.AcceptChanges()
                Return SaveLabSettings()
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Name is left unchanged. Once the id is found this returns True, whatever SaveLabSettings
    ''' reports.
    ''' </summary>
    Public Function GroupUpdate(ByVal id As Integer, ByVal sDescription As String, ByVal sEmails As String, sbcc As String) As Boolean
        For Each r As LabList.LabGroupRow In tGroup.Rows
            If r.id = id Then
                r.Description = sDescription
                r.Emails = sEmails
                r.Emailsbcc = sbcc
                SaveLabSettings()
                Return True
            End If
        Next
        Return False
    End Function

    Public Function GroupReName(ByVal id As Integer, ByVal SName As String) As Boolean
        ' The check also matches the group being renamed. Renaming group "Audit" to "audit" finds
        ' its own id and returns False.
        If GroupEmailid(SName) > -1 Then Return False
        For Each r As LabList.LabGroupRow In tGroup.Rows
            If r.id = id Then
                r.Name = SName
                Return SaveLabSettings()
            End If
        Next
        Return False
    End Function

    'get group id from name
    Default Public ReadOnly Property GroupEmailid(ByVal sName As String) As Integer
        Get
            For Each r As LabList.LabGroupRow In tGroup.Rows
                If Not r.IsNameNull Then
                    If r.Name.ToLower = sName.ToLower Then
                        Return r.id
                    End If
                End If
            Next
            Return -1
        End Get
    End Property


    'get emails from id
    Public ReadOnly Property GroupEmailList(ByVal id As Integer) As String
        Get
            For Each r As LabList.LabGroupRow In tGroup.Rows
                If r.id = id Then
                    ' An unknown id and a null Emails both give "", so callers cannot tell them
                    ' apart.
                    If r.IsEmailsNull Then
                        Return ""
                    Else
                        Return r.Emails
                    End If
                End If
            Next
            Return ""
        End Get
    End Property

    Public ReadOnly Property GroupbccEmailList(ByVal id As Integer) As String
        Get
            For Each r As LabList.LabGroupRow In tGroup.Rows
                If r.id = id Then
                    ' Same lookup as GroupEmailList, but for the blind-copy column.
                    If r.IsEmailsbccNull Then
                        Return ""
                    Else
                        Return r.Emailsbcc
                    End If
                End If
            Next
            Return ""
        End Get
    End Property

    'get email description from id
    Public ReadOnly Property GroupDescription(ByVal id As Integer) As String
        Get
            For Each r As LabList.LabGroupRow In tGroup.Rows
                If r.id = id Then
                    Return r.Description
                End If
            Next
            ' Returned only when no group has this id.
            Return ""
        End Get
    End Property

#End Region

    Public Property Count() As Integer
        Get
            Return _count
        End Get
        Friend Set(ByVal Value As Integer)
            _count = Value
        End Set
    End Property

    Public ReadOnly Property Labs() As DataView
        Get
            Return dvLabsList
        End Get
    End Property

    Public ReadOnly Property LabCount() As Integer
        Get
            ' Unlike Count, this reads the view live, so a row added by AddLab2List shows here at
            ' once.
            Return dvLabsList.Count
        End Get
    End Property

    ''' <summary>
    ''' The first index picks the field (0 = name, 1 = file) and the second picks the row. An array
    ''' declared (1, 2) has GetUpperBound(1) = 2 and gives three labs. All existing rows, with their
    ''' ids and dates, are replaced.
    ''' </summary>
    Public Sub MakeLabList(ByVal sLabList(,) As String)

        Dim dr As LabList.LabsRow

        tLabList.Clear()
        For r As Integer = 0 To sLabList.GetUpperBound(1)
            dr = tLabList.NewLabsRow
            dr.LabName = sLabList(0, r)
            dr.LabFile = sLabList(1, r)
            tLabList.AddLabsRow(dr)
        Next

        SaveLabSettings()

    End Sub
    Public Function AddLab2List(ByRef LabId As String, ByVal LabName As String, ByVal LabFile As String, ByRef sMessage As String) As Boolean
        Dim dr As LabList.LabsRow

        ' The id is compared against every row whose id is not DBNull. On a match, the caller's
        ' LabId is blanked and sMessage explains the clash.
        For Each r As LabList.LabsRow In tLabList.Rows
            If Not IsDBNull(r.LabID) Then
                If r.LabID = LabId Then
                    LabId = ""
                    sMessage = "Cannot load file as it has a duplicate Lab ID: " & r.LabID & vbCrLf & _
                    "Open without adding to list and alter the lab ID" & vbCrLf & _
                    "Or alter the lab ID of the file with the duplicate: " & r.LabName
                    Return False
                End If
            End If
        Next

        dr = tLabList.NewLabsRow
        dr.LabID = LabId
        dr.LabName = LabName
        dr.LabFile = LabFile
        ' The new row is stamped with the current time but not saved; the caller must call
        ' SaveLabSettings.
        dr.LastUpdate = Now
        tLabList.AddLabsRow(dr)
        Return True
    End Function
    ''' <summary>
    ''' This overload does no duplicate-id check and does not save. A date is copied only when the
    ''' argument holds a value, so the other date column stays null.
    ''' </summary>
    Public Function AddLab2List(ByRef LabId As String, ByVal LabName As String, ByVal LabFile As String, ByVal dateSent As Nullable(Of Date), ByVal dateUpdate As Nullable(Of Date)) As Boolean
        Dim dr As LabList.LabsRow

        dr = tLabList.NewLabsRow
        dr.LabID = LabId
        dr.LabName = LabName
        dr.LabFile = LabFile
        If Not IsNothing(dateSent) Then dr.LastSent = dateSent
        If Not IsNothing(dateUpdate) Then dr.LastUpdate = dateUpdate
        tLabList.AddLabsRow(dr)
        Return True
    End Function

    Public Function RemoveLab(ByVal LabId As String) As Boolean
        For Each r As LabList.LabsRow In tLabList.Rows
            ' The first row with this id is removed and saved; False means no row matched.
            If r.LabID = LabId Then
                r.Delete()
                If r.RowState = DataRowState.Deleted Then r.AcceptChanges()
                Return SaveLabSettings()
            End If
        Next
        Return False
    End Function

    Public Function RemoveLabByFile(ByVal labFileName As String) As Boolean
        For Each r As LabList.LabsRow In tLabList.Rows
            ' Same as RemoveLab, but matched on the stored file path.
            If r.LabFile = labFileName Then
                r.Delete()
                If r.RowState = DataRowState.Deleted Then r.AcceptChanges()
                Return SaveLabSettings()
            End If
        Next
        Return False
    End Function

    'Has this file been updated since it was opened, used for email to send update
    Public ReadOnly Property SendData(ByVal LabFile As String) As Boolean
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    ' A row whose flag was never set counts as not to be sent.
                    If Not r.IsSendDataNull Then
                        Return r.SendData
                    Else
                        Return False
                    End If
                End If
            Next
        End Get
    End Property

    Public Sub SetSendData(ByVal labFiles As ArrayList)
        ' All flags are cleared first, so the list passed in becomes the complete set. For labs A,
        ' B and C with the list {C, X}: A and B become False, C becomes True and X is ignored.
        For Each r As LabList.LabsRow In tLabList.Rows
            r.SendData = False
        Next

        For i As Integer = 0 To labFiles.Count - 1
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = CStr(labFiles(i)) Then
                    r.SendData = True
                    Exit For
                End If
            Next
        Next
        ' One save covers all the flag changes.
        SaveLabSettings()
    End Sub
    'end sendata
    Public Property DateAccessed(ByVal LabFile As String) As Date
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    If Not r.IsLastUpdateNull Then
                        Return r.LastUpdate
                    Else
                        ' Nothing for a Date is the default Date value, not a null.
                        Return Nothing
                    End If
                End If
            Next
        End Get
        Set(ByVal Value As Date)
            ' Only the first row with this path is updated. The file is saved even when no row
            ' matched.
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    r.LastUpdate = Value
                    Exit For
                End If
            Next
            SaveLabSettings()
        End Set
    End Property

    Public Property DateSent(ByVal LabFile As String) As Date
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    If Not r.IsLastSentNull Then
                        ' A sent date in the year 2000 or earlier is treated as unset. A LastSent
                        ' of 31 Dec 1999 returns the default Date.
                        If r.LastSent.Year > 2000 Then Return r.LastSent
                    End If
                    Return Nothing
                End If
            Next
        End Get
        Set(ByVal Value As Date)
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    r.LastSent = Value
                    Exit For
                End If
            Next
            SaveLabSettings()
        End Set
    End Property

    Public ReadOnly Property getcc(ByVal LabFile As String) As String
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    ' The lab's group id is followed into the group table. The result is "" when
                    ' the lab has no group, the group has no emails, or no group has that id.
                    If Not r.IsEmailccIDNull Then
                        Dim groupid As Integer = r.EmailccID
                        For Each g As LabList.LabGroupRow In tGroup.Rows
                            If g.id = groupid Then
                                If g.IsEmailsNull Then Return ""
                                Return g.Emails
                            End If
                        Next

                    Else
                        Return ""
                    End If
                End If
            Next
            Return ""
        End Get
    End Property

    Public ReadOnly Property getbcc(ByVal LabFile As String) As String
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    ' Uses the same EmailccID link as getcc but returns the group's blind-copy
                    ' list.
                    If Not r.IsEmailccIDNull Then
                        Dim groupid As Integer = r.EmailccID
                        For Each g As LabList.LabGroupRow In tGroup.Rows
                            If g.id = groupid Then
                                If g.IsEmailsbccNull Then Return ""
                                Return g.Emailsbcc
                            End If
                        Next

                    Else
                        Return ""
                    End If
                End If
            Next
            Return ""
        End Get
    End Property

    Public ReadOnly Property EmailccID(ByVal LabFile As String) As Integer
        Get
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = LabFile Then
                    ' -1 means the lab exists but has no group; 0 is returned when no row has this
                    ' path.
                    If Not r.IsEmailccIDNull Then
                        Return r.EmailccID
                    Else
                        Return -1
                    End If
                End If
            Next
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Gives every listed path the same group, skipping paths not in the table, and saves once at
    ''' the end.
    ''' </summary>
    Public Sub EmailccIDSave(ByVal LabFile As List(Of String), ByVal ccID As Integer)
        For Each file As String In LabFile
            For Each r As LabList.LabsRow In tLabList.Rows
                If r.LabFile = file Then
                    r.EmailccID = ccID
                    Exit For
                End If
            Next
        Next
        SaveLabSettings()
    End Sub
    'routine not used anymore, keep return to blank
    Public Function LabFileName(ByVal labID As String) As String
        ' Returns the first file with this id, or "" when none match.
        For Each r As LabList.LabsRow In tLabList.Rows
            If r.LabID = labID Then
                Return r.LabFile
            End If
        Next
        Return ""
    End Function

    Public Function SetID(ByVal oldlabID As String, ByVal newlabID As String, ByVal labFile As String) As Boolean
        'ensure its unique
        For Each r As LabList.LabsRow In tLabList.Rows
            ' Only other files' rows are checked, so a lab can keep its own id. A clash shows a
            ' message and returns False.
            If r.LabFile <> labFile AndAlso r.LabID.ToString = newlabID Then
                Windows.Forms.MessageBox.Show("This ID is already used in file: " & r.LabFile, _
                "Cannot change ID", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If
        Next

        For Each r As LabList.LabsRow In tLabList.Rows
            If r.LabFile = labFile Then
                r.LabID = newlabID
                SaveLabSettings()
                Return True
            End If
        Next

        ' Also reached when labFile has no row, in which case nothing changes and nothing is
        ' saved.
        Return True
    End Function
    Public Function SetLabName(ByVal oldLabName As String, ByVal newLabName As String, ByVal labFile As String) As Boolean

        'ensure its unique
        For Each r As LabList.LabsRow In tLabList.Rows
            ' As in SetID, only rows for other files are checked, so a lab can keep its own name.
            If r.LabFile <> labFile AndAlso r.LabName = newLabName Then
                Windows.Forms.MessageBox.Show("This name is already used in file: " & r.LabFile, _
                "Cannot change lab name", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If
        Next

        For Each r As LabList.LabsRow In tLabList.Rows
            If r.LabFile = labFile Then
                r.LabName = newLabName
                SaveLabSettings()
                Return True
            End If
        Next
        Return True
    End Function


End Class
End Namespace
