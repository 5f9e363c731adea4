''' <summary>
''' Sends lab data and then lab results to a web service, and shows progress on this form. Transfer
''' runs two stages in order: a comLabData worker sends the data, and a comLabResults worker then
''' runs only if the first stage reports success and returns a lab id. Each stage starts its worker
''' and pumps the message loop until the worker stops being busy. Status text goes both to the
''' labels and out through the Progress event. The service check runs only on the first successful
''' call for each form instance.
''' </summary>
Public Class frmTransferDataStatus

    Public Event Progress(ByVal msg As String)

    Protected WithEvents mycomLabData As New comLabData
    Protected WithEvents mycomLabResults As New comLabResults
    ''' <summary>
    ''' Set after the first successful Check, so later Transfer calls on the same form skip the
    ''' service lookup.
    ''' </summary>
    Private isFound As Boolean

    ''' <summary>
    ''' Returns 0 on every early failure, otherwise the results worker's success code. msgsFromWeb
    ''' is set only once the data stage reaches the success branch.
    ''' </summary>
    Public Function Transfer(ByVal conn As String, ByVal regCode As String, ByVal fileCode As String, ByRef msgsFromWeb As Integer, ByVal bAllData As Boolean) As Integer

        If Not isFound Then
            lblStatus.Text = "Finding web service..."
            If Not mycomLabData.Check Then
                lblStatus.Text = "Sending data..service not available"
                RaiseEvent Progress("Sending data..service not available")
                Return 0
            End If
            isFound = True
            Application.DoEvents()
        End If

        mycomLabData.connection = conn
        mycomLabData.fileRegister = fileCode
        lblStatus.Text = "Sending data..."
        mycomLabData.StartWork()
        ' DoEvents keeps the form painting and lets the Cancel button and worker Progress handlers
        ' run while this loop waits for IsBusy to turn false.
        Do
            Application.DoEvents()
        Loop Until Not mycomLabData.BackgroundWorkerLabData.IsBusy
        lblLabName.Text = mycomLabData.labName
        RaiseEvent Progress(lblLabName.Text)
        Select Case mycomLabData.success
            Case comLabData.enumSend.cancelled
                lblStatus.Text = "Sending data..cancelled"
                RaiseEvent Progress("  ..cancelled..")
                Return 0

            Case comLabData.enumSend.notComplete
                lblStatus.Text = "Sending data..not complete" & vbCrLf & mycomLabData.errorMessage
                RaiseEvent Progress("Sending data..not complete")
                Return 0
            Case comLabData.enumSend.senderror
                lblStatus.Text = "Sending data..Error"
                RaiseEvent Progress("Sending data..Error" & vbCrLf & mycomLabData.errorMessage)
                Return 0

            Case Else
                ' Pending updates are cleared here, before the lab id is checked, so they are
                ' cleared even when the transfer then stops for an invalid lab id.
                pubSettings.clearUpdates()

                ' bAllData is ByVal, so only the value passed on to the results stage changes. A
                ' False argument takes the data stage's allData flag, so either side can ask for a
                ' full send.
                If Not bAllData Then
                    bAllData = mycomLabData.allData
                End If

                msgsFromWeb = mycomLabData.messageCount
                If mycomLabData.labID = "" Then
                    lblStatus.Text = "Sending data..invalid lab id"
                    RaiseEvent Progress("Sending data..invalid lab id")
                    Return 0
                Else
                    mycomLabResults.connection = conn
                    mycomLabResults.labID = mycomLabData.labID
                    mycomLabResults.siteRegister = regCode
                    mycomLabResults.fileRegister = fileCode
                    mycomLabResults.bSendAll = bAllData
                    mycomLabResults.StartWork()
                    Do
                        Application.DoEvents()
                    Loop Until Not mycomLabResults.BackgroundWorkerResults.IsBusy

                    Dim msg As String
                    msg = ""
                    ' For example, 3 added, 0 updated and 1 removed under code 2 gives two lines;
                    ' zero counts are left out. Unknown codes add only a line break.
                    Select Case mycomLabResults.success
                        Case 2
                            If mycomLabResults.recordsAdded > 0 Then
                                msg &= "  Records added: " & mycomLabResults.recordsAdded & vbCrLf
                            End If
                            If mycomLabResults.recordsUpdated > 0 Then
                                msg &= "  Records updated: " & mycomLabResults.recordsUpdated & vbCrLf
                            End If
                            If mycomLabResults.recordsRemoved > 0 Then
                                msg &= "  Records removed: " & mycomLabResults.recordsRemoved & vbCrLf
                            End If
                            lblStatus.Text = "Sending data..complete"
                        Case 1
                            msg &= "  No data to send" & vbCrLf
                            lblStatus.Text = " No data to send."
                        Case 0
                            msg &= "  Error while sending data." & vbCrLf
                            lblStatus.Text = " ERROR."
                        Case Else
                            msg &= vbCrLf
                    End Select
                    RaiseEvent Progress(msg)
                    msg &= vbCrLf

                    ' A results-stage code of 0 returns the same value as the earlier failure
                    ' paths, so callers can't tell them apart by the return value alone.
                    Return mycomLabResults.success
                End If
        End Select
    End Function

    ''' <summary>
    ''' CancelAsync only requests cancellation, and the form closes without waiting. The IsBusy
    ''' checks limit the requests to workers that are still running.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Not IsNothing(mycomLabData) Then
            If mycomLabData.BackgroundWorkerCheck.IsBusy Then
                mycomLabData.BackgroundWorkerCheck.CancelAsync()
            End If
            If mycomLabData.BackgroundWorkerLabData.IsBusy Then
                mycomLabData.BackgroundWorkerLabData.CancelAsync()
            End If
        End If
        If Not IsNothing(mycomLabResults) Then
            If mycomLabResults.BackgroundWorkerResults.IsBusy Then
                mycomLabResults.BackgroundWorkerResults.CancelAsync()
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the labels so a reopened form doesn't show the previous lab name or status.
    ''' </summary>
    Private Sub frmTransferDataStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblStatus.Text = "Please wait..."
        lblLabName.Text = ""
    End Sub
    Private Sub frmTransferDataStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub

    ''' <summary>
    ''' Worker progress messages overwrite the status label during a stage. Transfer sets the final
    ''' text when the stage ends.
    ''' </summary>
    Private Sub mycomLabData_Progress(ByVal msg As String) Handles mycomLabData.Progress
        lblStatus.Text = msg
    End Sub

    Private Sub mycomLabResults_Progress(ByVal msg As String) Handles mycomLabResults.Progress
        lblStatus.Text = msg
    End Sub

End Class
