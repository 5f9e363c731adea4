' Loads and saves the local settings dataset and a separate log of lab ID and registration code
' changes, and keeps downloaded lab messages in a third XML file beside them. Constructing
' xmlSetting with bFull True sets the folder and file paths, then calls ReadSettings, and calls
' ReadUpdates only if that succeeds. The drSettings-backed properties then read and write the
' bound row, while fields such as LabType, RegCode and machCode live only in the object. Failures
' show a message box and clear statusOK instead of throwing. webMessages merges previously stored
' messages into each new batch before rewriting its file.
Imports System.Net.Mail
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Windows.Forms
Namespace QCsettings
''' <summary>
''' Wraps the local settings file zalmeRo.xml and the lab ID/registration change log
''' zalmeRoupdates.xml, both kept in the shared application data folder. Properties backed by
''' drSettings work on row 0 of the Settings table in memory, and most setters reach disk only when
''' SaveSettings runs.
''' </summary>
Public Class xmlSetting
    ''' <summary>
    ''' Dataset written to settingsFile; its Settings table supplies the row that drSettings points
    ''' at.
    ''' </summary>
    Private appDS As GlobalSettings
    Private tappSettings As GlobalSettings.SettingsDataTable
    ''' <summary>
    ''' Dataset for the change log; SaveUpdates removes its LabDetails table before writing.
    ''' </summary>
    Private appDSUpdate As zalmeroData.dsLabTransfer
    Private tappUpdates As zalmeroData.dsLabTransfer.UpdatesDataTable
    ''' <summary>
    ''' Stays Nothing until ReadSettings binds row 0, so drSettings-backed properties raise
    ''' NullReferenceException if the object was built with bFull False or loading failed.
    ''' </summary>
    Private drSettings As GlobalSettings.SettingsRow
    Private settingsFile As String
    Private updatesFile As String
    Private _UploadEnable As Boolean
    Private _LabType As Integer
    Private _LabName As String
    Private sRegCode As String
    Private dExpiryDate As Date
    ''' <summary>
    ''' Set to False when ReadSettings finds no file and has to create one, and never set back to
    ''' True.
    ''' </summary>
    Public SettingsExist As Boolean = True
    Private _statusOK As Boolean
    Private _hasEquipIndex As Boolean
    Private _machCode As String
    Private _fileCode As String
    Private _agentID As Integer
    Private _expReminder As Boolean = False
    Private _settingsFolder As String
    Private _webMessage As Boolean

    Public Property statusOK() As Boolean
        Get
            Return _statusOK
        End Get
        Friend Set(ByVal value As Boolean)
            _statusOK = value
        End Set
    End Property

    ''' <summary>
    ''' With bFull False nothing is read and no paths are set, so only the plain field-backed
    ''' properties are usable.
    ''' </summary>
    Public Sub New(ByVal bFull As Boolean)
        statusOK = True
        If bFull Then
            appDS = New GlobalSettings
            appDS.DataSetName = "zalmeRo"
            appDSUpdate = New zalmeroData.dsLabTransfer
            ' The folder path must be set before ReadSettings, which creates the folder and
            ' derives both file names from it.
            settingsFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velvefen\zalmeRo"
            settingsFile = settingsFolder & "\zalmeRo.xml"
            updatesFile = settingsFolder & "\zalmeRoupdates.xml"
            If ReadSettings() Then
                ReadUpdates()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only once drSettings is bound. A missing folder is created, and a missing file
    ''' is written empty and then read again. For a zero-length file the user can reset it or
    ''' cancel.
    ''' </summary>
    Public Function ReadSettings() As Boolean
        If Not My.Computer.FileSystem.DirectoryExists(settingsFolder) Then
            Try
                My.Computer.FileSystem.CreateDirectory(settingsFolder)
            Catch ex As Exception
                MessageBox.Show("Error while creating settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                statusOK = False
                Return False
            End Try
        End If
        If My.Computer.FileSystem.FileExists(settingsFile) Then
            If My.Computer.FileSystem.GetFileInfo(settingsFile).Length = 0 Then
                ' On OK the empty file is overwritten and re-read by the recursive call; execution
                ' then continues and reads the file once more below.
                If MessageBox.Show("Settings file is invalid" & vbCrLf & "User settings will be reset to default", "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = DialogResult.OK Then
                    tappSettings = New GlobalSettings.SettingsDataTable
                    SaveSettings()
                    ReadSettings()
                Else
                    statusOK = False
                    Return False
                End If
            End If
            Try
                ' ReadXml uses the schema written by SaveSettings, so the typed Settings table
                ' keeps its column types.
                appDS.ReadXml(settingsFile)
                tappSettings = CType(appDS.Tables("Settings"), GlobalSettings.SettingsDataTable)
            Catch ex As Exception
                MessageBox.Show("Error reading settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                statusOK = False
                Return False
            End Try
            ' A freshly created file has a schema and no rows, so a blank row is added; its
            ' columns start null, which is why most getters check Is...Null first.
            If tappSettings.Rows.Count = 0 Then
                Dim newRow As GlobalSettings.SettingsRow = tappSettings.NewSettingsRow()
                tappSettings.AddSettingsRow(newRow)
            End If
            drSettings = CType(tappSettings.Rows(0), GlobalSettings.SettingsRow)
        Else
            SettingsExist = False
            ' SaveSettings writes appDS, not this new table, giving a file with a schema and no
            ' rows; the recursive read then adds the blank row.
            tappSettings = New GlobalSettings.SettingsDataTable
            SaveSettings()
            ' If the write failed, the file is still missing and False is returned here instead of
            ' recursing without end.
            If Not My.Computer.FileSystem.FileExists(settingsFile) Then
                Return False
            End If
            Return ReadSettings()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Leaves tappUpdates as an empty table when the file is missing or unreadable, so
    ''' updateFileReg and the clear methods always have a table to work on.
    ''' </summary>
    Public Sub ReadUpdates()
        If My.Computer.FileSystem.FileExists(updatesFile) Then
            Try
                appDSUpdate.EnforceConstraints = True
                appDSUpdate.ReadXml(updatesFile)
                tappUpdates = CType(appDSUpdate.Tables("Updates"), zalmeroData.dsLabTransfer.UpdatesDataTable)
            Catch ex As Exception
                MessageBox.Show("Error reading settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                statusOK = False
                tappUpdates = New zalmeroData.dsLabTransfer.UpdatesDataTable
            End Try
            If tappUpdates.Rows.Count = 0 Then
            End If
        Else
            tappUpdates = New zalmeroData.dsLabTransfer.UpdatesDataTable
        End If
    End Sub

    Public Sub SaveSettings()
        Try
            ' The Updates table belongs in the separate log file, so it is removed to keep the
            ' settings file to settings data only.
            If appDS.Tables.Contains("Updates") Then
                appDS.Tables.Remove("Updates")
            End If
            ' Writing the schema inline lets ReadXml rebuild typed columns on the next load.
            appDS.WriteXml(settingsFile, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MessageBox.Show("Error writing settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            statusOK = False
        End Try
    End Sub

    Public Sub SaveUpdates()
        Try
            ' Only the Updates log is written to zalmeRoupdates.xml, so LabDetails is dropped
            ' from the dataset before writing.
            If appDSUpdate.Tables.Contains("LabDetails") Then
                appDSUpdate.Tables.Remove("LabDetails")
            End If
            appDSUpdate.WriteXml(updatesFile, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MessageBox.Show("Error writing settings file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            statusOK = False
        End Try
    End Sub

    Public ReadOnly Property myGlobalSettings() As GlobalSettings
        Get
            Return appDS
        End Get
    End Property

    Public Property hasEquipIndex() As Boolean
        Get
            Return _hasEquipIndex
        End Get
        Set(ByVal value As Boolean)
            _hasEquipIndex = value
        End Set
    End Property

    Public Property UploadEnable() As Boolean
        Get
            Return _UploadEnable
        End Get
        Set(ByVal value As Boolean)
            _UploadEnable = value
        End Set
    End Property

    Public Property machCode() As String
        Get
            Return _machCode
        End Get
        Set(ByVal value As String)
            _machCode = value
        End Set
    End Property

    Public Property fileCode() As String
        Get
            Return _fileCode
        End Get
        Set(ByVal value As String)
            _fileCode = value
        End Set
    End Property

    Public Property RegCode() As String
        Get
            Return sRegCode
        End Get
        Set(ByVal value As String)
            sRegCode = value
        End Set
    End Property

    Public Property LabType() As Integer
        Get
            Return _LabType
        End Get
        Set(ByVal value As Integer)
            _LabType = value
        End Set
    End Property

    ''' <summary>
    ''' Only the date part is kept, so 14:30 on a given day is stored as midnight of that day.
    ''' </summary>
    Public Property ExpiryDate() As Date
        Get
            Return dExpiryDate
        End Get
        Set(ByVal value As Date)
            dExpiryDate = value.Date
        End Set
    End Property

    Public Property LabName() As String
        Get
            Return _LabName
        End Get
        Set(ByVal value As String)
            _LabName = value
        End Set
    End Property

    Public Property agentID() As Integer
        Get
            ' An unset or zero agent ID is reported as -1.
            If _agentID = 0 Then
                Return -1
            End If
            Return _agentID
        End Get
        Set(ByVal value As Integer)
            _agentID = value
        End Set
    End Property

    Public Property expReminder() As Boolean
        Get
            Return _expReminder
        End Get
        Set(ByVal value As Boolean)
            _expReminder = value
        End Set
    End Property

    Public Function updatesTable() As zalmeroData.dsLabTransfer.UpdatesDataTable
        Return tappUpdates
    End Function

    ''' <summary>
    ''' Maps a one-letter code to an equipment description, ignoring case, so "p" gives "Paper
    ''' processor"; unknown codes give an empty string.
    ''' </summary>
    Public Function nprName(ByVal npr As String) As String
        Select Case npr.ToUpper()
            Case "C"
                Return "Chemical"
            Case "N"
                Return "Film processor"
            Case "P"
                Return "Paper processor"
            Case "R"
                Return "Reversal processor"
            Case "V"
                Return "B&W film processor"
            Case "W"
                Return "B&W paper processor"
            Case "I"
                Return "Printer"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Saves only when rows were removed, so an already empty log is not rewritten; clearUpdates
    ''' does the same.
    ''' </summary>
    Public Sub updatesClear()
        If tappUpdates.Rows.Count > 0 Then
            tappUpdates.Clear()
            SaveUpdates()
        End If
    End Sub

    ''' <summary>
    ''' Every row whose old or current new lab ID equals oldLabID is redirected to newLabID, so
    ''' renames A to B then B to C leave one row A to C. Rows with a null old lab ID are skipped.
    ''' Matched rows also get regid as their old registration. If nothing matched, a new row is
    ''' added. The log is saved in every case.
    ''' </summary>
    Public Sub updateLabID(ByVal oldLabID As String, ByVal newLabID As String, ByVal regid As String)
        Dim found As Boolean = False
        Dim updTable As zalmeroData.dsLabTransfer.UpdatesDataTable = CType(appDSUpdate.Tables("Updates"), zalmeroData.dsLabTransfer.UpdatesDataTable)
        Dim newRow As zalmeroData.dsLabTransfer.UpdatesRow
        For Each updRow As zalmeroData.dsLabTransfer.UpdatesRow In updTable.Rows
            If Not updRow.IslabIDOLDNull() Then
                If updRow.labIDOLD = oldLabID OrElse updRow.labIDNEW = oldLabID Then
                    updRow.labIDNEW = newLabID
                    updRow.fileRegOLD = regid
                    found = True
                End If
            End If
        Next
        If Not found Then
            newRow = updTable.NewUpdatesRow()
            newRow.labIDNEW = newLabID
            newRow.labIDOLD = oldLabID
            newRow.fileRegOLD = regid
            updTable.AddUpdatesRow(newRow)
        End If
        SaveUpdates()
    End Sub

    ''' <summary>
    ''' Registration codes are chained the same way: after R1 to R2 adds a row, a later R2 to R3
    ''' matches its new code and changes it to R3. An unmatched change adds a row that also records
    ''' labid as the old lab ID. The log is saved every time.
    ''' </summary>
    Public Sub updateFileReg(ByVal oldRegID As String, ByVal newRegID As String, ByVal labid As String)
        Dim found As Boolean = False
        Dim newRow As zalmeroData.dsLabTransfer.UpdatesRow
        For Each updRow As zalmeroData.dsLabTransfer.UpdatesRow In tappUpdates.Rows
            If updRow.fileRegOLD = oldRegID OrElse updRow.fileRegNEW = oldRegID Then
                updRow.fileRegNEW = newRegID
                found = True
            End If
        Next
        If Not found Then
            newRow = tappUpdates.NewUpdatesRow()
            newRow.fileRegOLD = oldRegID
            newRow.fileRegNEW = newRegID
            newRow.labIDOLD = labid
            tappUpdates.AddUpdatesRow(newRow)
        End If
        SaveUpdates()
    End Sub

    Public Sub clearUpdates()
        If tappUpdates.Rows.Count > 0 Then
            tappUpdates.Clear()
            SaveUpdates()
        End If
    End Sub

    Public Property settingsFolder() As String
        Get
            Return _settingsFolder
        End Get
        Private Set(ByVal value As String)
            _settingsFolder = value
        End Set
    End Property

    Public Property ChartSave() As Boolean
        Get
            ' A null column in the blank default row reads as False.
            If drSettings.IsChartSaveNull() Then
                Return False
            End If
            Return drSettings.ChartSave
        End Get
        Set(ByVal value As Boolean)
            drSettings.ChartSave = value
        End Set
    End Property

    Public Property Registered() As Byte
        Get
            Return drSettings.Registered
        End Get
        Set(ByVal value As Byte)
            drSettings.Registered = value
        End Set
    End Property

    Public Property data2Send() As Boolean
        Get
            If drSettings.IsData2SendNull() Then
                Return False
            End If
            Return drSettings.Data2Send
        End Get
        Set(ByVal value As Boolean)
            drSettings.Data2Send = value
        End Set
    End Property

    Public Property UploadKey() As String
        Get
            ' The upload key is kept in the ServiceData column, and a null value reads as an empty
            ' string.
            If drSettings.IsServiceDataNull() Then
                Return ""
            End If
            Return drSettings.ServiceData
        End Get
        Set(ByVal value As String)
            drSettings.ServiceData = value
        End Set
    End Property

    Public Property LabSet() As Boolean
        Get
            If drSettings.IsLabSetNull() Then
                Return False
            End If
            Return drSettings.LabSet
        End Get
        Set(ByVal value As Boolean)
            drSettings.LabSet = value
        End Set
    End Property

    Public Property SiteID() As String
        Get
            ' The getter also writes RegCode into a null SiteID, so reading it changes the row and
            ' the value persists at the next SaveSettings.
            If drSettings.IsSiteIDNull() Then
                drSettings.SiteID = RegCode
                Return RegCode
            End If
            Return drSettings.SiteID
        End Get
        Set(ByVal value As String)
            drSettings.SiteID = value
        End Set
    End Property

    Public Property webMessage() As Boolean
        Get
            If drSettings.IsMessageWaitingNull() Then
                Return False
            End If
            Return drSettings.MessageWaiting
        End Get
        Set(ByVal value As Boolean)
            drSettings.MessageWaiting = value
        End Set
    End Property

    Public Property SiteName() As String
        Get
            ' SiteName is trimmed on both read and write, so surrounding spaces never round-trip.
            Return drSettings.SiteName.Trim()
        End Get
        Set(ByVal value As String)
            drSettings.SiteName = value.Trim()
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return drSettings.FileName
        End Get
        Set(ByVal value As String)
            drSettings.FileName = value
            ' Unlike most setters, FileName is written to disk at once.
            SaveSettings()
        End Set
    End Property

    Public Property DataFolder() As String
        Get
            Return drSettings.DataFolder
        End Get
        Set(ByVal value As String)
            drSettings.DataFolder = value
        End Set
    End Property

    Public Property ImageFolder() As String
        Get
            Return drSettings.ImageFolder
        End Get
        Set(ByVal value As String)
            drSettings.ImageFolder = value
        End Set
    End Property

    Public Property LabID() As String
        Get
            Return drSettings.LabID
        End Get
        Set(ByVal value As String)
            drSettings.LabID = value
        End Set
    End Property

    Public Property EnableCom() As Boolean
        Get
            If drSettings.IsEnableComNull() Then
                Return False
            End If
            Return drSettings.EnableCom
        End Get
        Set(ByVal value As Boolean)
            drSettings.EnableCom = value
        End Set
    End Property

    Public Property Port() As String
        Get
            Return drSettings.Port
        End Get
        Set(ByVal value As String)
            drSettings.Port = value
        End Set
    End Property

    Public Property x10() As Boolean
        Get
            Return drSettings.x10
        End Get
        Set(ByVal value As Boolean)
            drSettings.x10 = value
        End Set
    End Property

    Public Property AutoID() As Boolean
        Get
            If drSettings.IsAutoIDNull() Then
                Return False
            End If
            Return drSettings.AutoID
        End Get
        Set(ByVal value As Boolean)
            drSettings.AutoID = value
        End Set
    End Property

    Public Property RegKey() As String
        Get
            Return drSettings.NetCode
        End Get
        Set(ByVal value As String)
            ' The key is stored in the NetCode column and saved to disk immediately.
            drSettings.NetCode = value
            SaveSettings()
        End Set
    End Property

    Public Property LicenseOwner() As String
        Get
            Return drSettings.LOContact
        End Get
        Set(ByVal value As String)
            drSettings.LOContact = value
        End Set
    End Property

    Public Property Service() As String
        Get
            Return drSettings.Service
        End Get
        Set(ByVal value As String)
            drSettings.Service = value
        End Set
    End Property

    Public Property DataWebService() As String
        Get
            ' The getter always returns this constant and never reads the DataService column; the
            ' setter stores only non-empty values.
            Return "http://qcservice.example/qcData/qcdata.asmx"
        End Get
        Set(ByVal value As String)
            If value <> "" Then
                drSettings.DataService = value
            End If
        End Set
    End Property

    Public Property PortSpeed() As Short
        Get
            Return drSettings.Speed
        End Get
        Set(ByVal value As Short)
            drSettings.Speed = value
        End Set
    End Property

    Public Property LastSent() As Date
        Get
            ' Date.MinValue stands for no recorded send.
            If drSettings.IsLastSentNull() Then
                Return Date.MinValue
            End If
            Return drSettings.LastSent
        End Get
        Set(ByVal value As Date)
            drSettings.LastSent = value
        End Set
    End Property

    Public Property AutoSend() As Boolean
        Get
            If drSettings.IsAutoSendNull() Then
                Return False
            End If
            Return drSettings.AutoSend
        End Get
        Set(ByVal value As Boolean)
            drSettings.AutoSend = value
        End Set
    End Property
End Class

''' <summary>
''' Keeps lab messages in messages.xml inside the folder passed in, where the file's existence
''' signals that messages are waiting.
''' </summary>
Public Class webMessages
    Private webMessagesDS As zalmeroData.dsLabReturn
    Private settingsFile As String
    Private dtWebMessages As zalmeroData.dsLabReturn.LabMessagesDataTable

    Public Sub New(ByVal settingsFolder As String)
        webMessagesDS = New zalmeroData.dsLabReturn
        settingsFile = settingsFolder & "\messages.xml"
    End Sub

    ''' <summary>
    ''' Copies every previously saved message into dsWM's LabMessages table and then writes dsWM, so
    ''' the file grows with each batch and the caller's dataset is changed too. A null
    ''' ResultsSourceID becomes 0, while a null LabName stays null. A write failure is only shown to
    ''' the user.
    ''' </summary>
    Public Sub saveWebMessages(ByVal dsWM As zalmeroData.dsLabReturn)
        Dim oldMessages As zalmeroData.dsLabReturn.LabMessagesDataTable = getWebMessages()
        Dim newMessages As zalmeroData.dsLabReturn.LabMessagesDataTable
        Dim newRow As zalmeroData.dsLabReturn.LabMessagesRow
        ' With no file, or one that could not be read, only the new messages are written.
        If Not IsNothing(oldMessages) Then
            newMessages = CType(dsWM.Tables("LabMessages"), zalmeroData.dsLabReturn.LabMessagesDataTable)
            For Each oldRow As zalmeroData.dsLabReturn.LabMessagesRow In oldMessages.Rows
                newRow = newMessages.NewLabMessagesRow()
                If Not oldRow.IsLabNameNull() Then
                    newRow.LabName = oldRow.LabName
                End If
                newRow.DateTime = oldRow.DateTime
                newRow.EquipmentName = oldRow.EquipmentName
                newRow.UserName = oldRow.UserName
                If Not oldRow.IsResultsSourceIDNull() Then
                    newRow.ResultsSourceID = oldRow.ResultsSourceID
                Else
                    newRow.ResultsSourceID = 0
                End If
                newRow.Message = oldRow.Message
                newMessages.AddLabMessagesRow(newRow)
            Next
        End If
        Try
            dsWM.WriteXml(settingsFile, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MessageBox.Show("Error writing messages", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when the file is missing or cannot be read, otherwise a table freshly loaded
    ''' from disk.
    ''' </summary>
    Public Function getWebMessages() As zalmeroData.dsLabReturn.LabMessagesDataTable
        If My.Computer.FileSystem.FileExists(settingsFile) Then
            Dim dsMessages As New zalmeroData.dsLabReturn
            Try
                dsMessages.ReadXml(settingsFile)
            Catch ex As Exception
                MessageBox.Show("Error reading messages", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End Try
            Return CType(dsMessages.Tables("LabMessages"), zalmeroData.dsLabReturn.LabMessagesDataTable)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Deleting the file makes messages() return False, and the next save starts a new file.
    ''' </summary>
    Public Sub eraseMessages()
        If Not My.Computer.FileSystem.FileExists(settingsFile) Then
            Return
        End If
        Try
            My.Computer.FileSystem.DeleteFile(settingsFile)
        Catch ex As Exception
            MessageBox.Show("Error erasing messages", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Function messages() As Boolean
        Dim result As Boolean
        Try
            ' True only when the message file exists; any error while checking counts as no
            ' messages.
            result = My.Computer.FileSystem.FileExists(settingsFile)
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function
End Class
End Namespace
