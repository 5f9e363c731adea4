Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class Service

    ''' <summary>
    ''' One registration client is shared by Check, register and getFileKey for the life of this
    ''' object.
    ''' </summary>
    Dim regService As lanrenexRegister.Register = New lanrenexRegister.Register
    ''' <summary>
    ''' Loops until the service check returns True, asking the user after each failure; returns
    ''' False only when the user chooses Cancel.
    ''' </summary>
    Public Function Check() As Boolean
        Dim errMessage As String = ""

        While True
            Try
                If regService.Check = True Then
                    Exit While
                End If
            Catch ex As System.Exception
                ' errMessage is replaced only when the check throws, so an earlier exception text
                ' stays in later prompts.
                errMessage = ex.Message & ControlChars.CrLf
            End Try
            Dim response As DialogResult
            ' Cancel is the default button, so pressing Enter ends the loop instead of retrying.
            response = MessageBox.Show(errMessage & "Data service not available:" & ControlChars.CrLf & _
                                       "This could be due to firewall restrictions or the data service is down or unreachable" & ControlChars.CrLf & _
                                       "Press Retry to retry connection, Cancel to exit", "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If response = DialogResult.Cancel Then

                Return False
            End If
        End While

        Return True
    End Function

    ''' <summary>
    ''' Activates against the web service and returns the key code. The licence owner comes back
    ''' through sLicenseOwner, and the upload settings are stored in pubSettings.
    ''' </summary>
    Public Function register(ByVal LabName As String, ByVal RegNumber As String, ByRef locError As String, ByRef sLicenseOwner As String) As String
        Dim result As String = ""
        Dim regCheck As IAsyncResult
        Dim pDataSet As lanrenexRegister.dsReturn
        Dim regRow As lanrenexRegister.dsReturn.tableRegDataRow
        Dim regTable As lanrenexRegister.dsReturn.tableRegDataDataTable
        Dim dataService As String = ""
        Dim backupCode As String = ""

        dataService = ""
        regCheck = regService.BeginQCRegister4(Application.ProductVersion, LabName, RegNumber, pubSettings.SiteID, Nothing, Nothing)
        ' Polls the asynchronous call while pumping window messages so the form stays responsive;
        ' there is no timeout.
        Do
            Windows.Forms.Application.DoEvents()
        Loop While regCheck.IsCompleted = False
        Try
            pDataSet = regService.EndQCRegister4(regCheck)
            If pDataSet.Tables.Count > 0 Then
                regTable = pDataSet.Tables(0)
                If regTable.Rows.Count > 0 Then
                    regRow = regTable.Rows(0)
                    sLicenseOwner = regRow.licenseOwner
                    pubSettings.UploadEnable = regRow.fileEnable
                    result = regRow.keyCode()
                    backupCode = regRow.fileBackupCode()
                    dataService = regRow.dataService
                End If
            End If
        Catch ex As Exception
            ' On failure the result stays empty, and the two settings below are still written,
            ' which clears UploadKey and DataWebService.
            locError = "An error was encountered while accessing the activation web service"
        End Try
        pubSettings.UploadKey = backupCode
        pubSettings.DataWebService = dataService
        Return result
    End Function
    ''' <summary>
    ''' Reads the same registration dataset from a local XML file instead of the web service. It
    ''' returns the key code from the first row, or an empty string with locError set when the file
    ''' is missing or unreadable.
    ''' </summary>
    Public Function getFileKey(ByVal fileName As String, ByVal LabName As String, ByVal RegNumber As String, ByRef locError As String, ByRef sLicenseOwner As String) As String
        Dim result As String = ""
        Dim dataService As String = ""
        Dim backupCode As String = ""

        dataService = ""
        If FileIO.FileSystem.FileExists(fileName) = True Then
            Dim regRow As lanrenexRegister.dsReturn.tableRegDataRow
            Dim regTable As lanrenexRegister.dsReturn.tableRegDataDataTable
            Dim pDataSet As lanrenexRegister.dsReturn
            pDataSet = New lanrenexRegister.dsReturn
            Try
                pDataSet.ReadXml(fileName)
            Catch ex As Exception
                locError = "Invalid File"
                Return ""
            End Try
            If pDataSet.Tables.Count > 0 Then
                regTable = pDataSet.Tables(0)
                If regTable.Rows.Count > 0 Then
                    regRow = regTable.Rows(0)
                    sLicenseOwner = regRow.licenseOwner
                    pubSettings.UploadEnable = regRow.fileEnable
                    result = regRow.keyCode()
                    backupCode = regRow.fileBackupCode()
                    dataService = regRow.dataService
                End If
            End If
        Else
            locError = "File does not exist"
        End If
        Return result
    End Function
End Class
