''' <summary>
''' Uploads lab data to a web server through a transfer status form, either for the current lab
''' alone or for each checked lab in a multi-lab group. Load fills the checked list from the lab
''' list view, and the Send click either loops over the checked labs or sends the current lab's
''' file, calling SendData each time. SendData opens a connection on the lab file, chooses a
''' registration code, runs the transfer and records the send time. Load, Send, selection and Save
''' all assume list item i matches view row i in dvLabNames. Progress events from the transfer form
''' are appended to txtStatus, and Message accumulates text rather than replacing it.
''' </summary>
Public Class frmSendData
    Dim locLabDetails As DataLabDetails
    Dim bChanged As Boolean
    Dim msgLabData As String
    Dim bCancel As Boolean = False

    ''' <summary>
    ''' Set by the constructor; the multi-lab layout appears only when this is True and LabType is
    ''' above 1.
    ''' </summary>
    Public Property AllLabs() As Boolean
    ''' <summary>
    ''' Rows are in the same order as the chklstLabNames items, so a list index is used directly as
    ''' a row index.
    ''' </summary>
    Dim dvLabNames As DataView
    ''' <summary>
    ''' Declared WithEvents so its Progress event reaches this form; SendData creates it on demand
    ''' and reuses it until it is disposed.
    ''' </summary>
    Private WithEvents myfrmTransferDataStatus As frmTransferDataStatus

    Private Sub frmSendData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtStatus.Visible = False
        lblInstructions.Text = "Click the send button to upload lab data to the web server"
        rbNewItems.Checked = True
        Dim i As Integer
        Dim j As Integer
        ' With AllLabs True but LabType 1, the single-lab layout is still shown.
        If AllLabs AndAlso pubSettings.LabType > 1 Then
            'Multiple labs
            lblLabName.Text = pubSettings.LabName
            rbSelectedLab.Text = pubSettings.LabName
            lblStatusMessage.Text = "Last sent: "
            If IsNothing(myLabList) Then
                myLabList = New cLabSettings.QCLabGroups.LabsList
            End If
            dvLabNames = myLabList.Labs
            If Not IsNothing(dvLabNames) Then
                For i = 0 To myLabList.LabCount - 1
                    ' A null SendData column leaves the lab unchecked; otherwise the flag saved by
                    ' btnSave sets the initial check.
                    If IsDBNull(dvLabNames(i).Item("SendData")) Then
                        chklstLabNames.Items.Add(dvLabNames(i).Item("LabName"), False)
                    Else
                        chklstLabNames.Items.Add(dvLabNames(i).Item("LabName"), CBool(dvLabNames(i).Item("SendData")))
                    End If
                Next
            End If
            If myLabList.Count > 0 Then
                For j = 0 To chklstLabNames.Items.Count - 1
                    If CStr(chklstLabNames.Items(j)) = pubSettings.LabName Then
                        ' Selecting the current lab raises SelectedIndexChanged, which fills the
                        ' name and last-sent labels from the view.
                        chklstLabNames.SetSelected(j, True)
                        Exit For
                    End If
                Next
            End If
            GroupBoxLabs.Visible = True
            GroupBoxSendOptions.Visible = True
        Else
            'Single lab
            GroupBoxLabs.Visible = False
            GroupBoxSendOptions.Visible = False
            lblLabName.Text = pubSettings.LabName
            Try
                'Status message
                If pubSettings.LastSent.Year > 2005 Then
                    lblStatusMessage.Text = "Last sent: " & pubSettings.LastSent.ToString
                Else
                    lblStatusMessage.Text = ""
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error in Send form", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' The application item acts as a gate; when it is False, nothing on the form changes.
        If Not My.Application.Item("Send results") Then
            Exit Sub
        End If
        txtStatus.Visible = False
        btnSend.Enabled = False
        ' Disabling the form blocks further clicks while uploads run; it is re-enabled at the end
        ' and on Cancel.
        Me.Enabled = False
        Dim waitingm As Integer
        ' The per-lab loop runs only with the checked-labs option; the selected-lab option and the
        ' single-lab mode send pubSettings.FileName.
        If AllLabs AndAlso pubSettings.LabType > 1 AndAlso rbCheckedLabs.Checked Then
            Dim intResult As DialogResult
            Dim AllResultsButton As Boolean = rbAllItems.Checked
            Dim NewResultsButton As Boolean = rbNewItems.Checked
            If rbAllItems.Checked Then
                'All data
                intResult = MessageBox.Show("It may take some time. Send all data? ", _
                "All data", _
                 MessageBoxButtons.YesNoCancel, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button3)
                ' No falls back to new items for every lab; Cancel re-enables the form but leaves
                ' Send disabled.
                Select Case intResult
                    Case DialogResult.Yes
                        'Do nothing. Send all results
                    Case DialogResult.No
                        rbNewItems.Checked = True
                        AllResultsButton = False
                    Case DialogResult.Cancel
                        txtStatus.Visible = True
                        Me.Enabled = True
                        Exit Sub
                End Select

            End If
            Dim i As Integer
            Dim bLast As Boolean = False
            For i = 0 To chklstLabNames.Items.Count - 1
                If chklstLabNames.GetItemChecked(i) Then
                    ' Setting SelectedIndex fires the selection handler, so the labels show the
                    ' lab being sent.
                    chklstLabNames.SelectedIndex = i
                    Dim fName As String = ""
                    Dim msgD As String = ""
                    If i = chklstLabNames.Items.Count - 1 Then
                        bLast = True
                    End If

                    ' The first failing lab stops the loop, and its message is appended to
                    ' Message.
                    If Not SendData(dvLabNames(i)("LabFile"), waitingm, msgD, rbAllItems.Checked) Then
                        Message = msgD
                        Exit For
                    Else
                        Message = msgD
                        If waitingm > 0 Then
                            Message = "Messages waiting"
                        End If
                        ' Restores the radio buttons after each success, so every later lab uses
                        ' the choice made in the dialog.
                        rbAllItems.Checked = AllResultsButton
                        rbNewItems.Checked = Not AllResultsButton
                    End If
                End If
            Next
        Else
            ' VB passes the property's value in and writes msg back through the setter after the
            ' call, so the result is appended to Message.
            If SendData(pubSettings.FileName, waitingm, Message, rbAllItems.Checked) Then
                ' The pending-data flag is cleared only on success; a failure re-enables Send for
                ' a retry.
                pubSettings.data2Send = False
                txtStatus.Text &= "Data send complete."
            Else
                txtStatus.Text &= "Data send did not succeed."
                btnSend.Enabled = True
            End If
        End If
        ' Closes the transfer form once all sends finish and brings this form back to the front.
        If Not IsNothing(myfrmTransferDataStatus) Then
            myfrmTransferDataStatus.Close()
            Me.Activate()
        End If

        lblStatusMessage.Visible = False
        txtStatus.Visible = True
        Me.Enabled = True
        Me.Select()
    End Sub

    Private Function GetConn(ByVal tempDC As DataConnect) As String
        Return tempDC.oleConnection
    End Function

    Public Function SendData(ByVal fName As String, ByRef messages As Integer, ByRef msg As String, ByVal bAllData As Boolean) As Boolean
        ' Each call opens a connection on the given lab file; that file's Register value wins, and
        ' RegCode is used only when it is empty.
        Dim locDC As New DataConnect(fName)
        Dim oleD As New dataVersion(locDC.oleConnection)
        Dim ss As String = oleD.Register
        If ss = "" Then
            ss = pubSettings.RegCode
        End If
        oleD = Nothing
        msg = ""
        Dim numTransferred As Integer
        If IsNothing(myfrmTransferDataStatus) OrElse myfrmTransferDataStatus.IsDisposed Then
            myfrmTransferDataStatus = New frmTransferDataStatus
        End If
        myfrmTransferDataStatus.Show()
        ' Both the settings code and the file's code are passed, and the transfer may set messages
        ' through ByRef.
        numTransferred = myfrmTransferDataStatus.Transfer(locDC.oleConnection, _
                    pubSettings.RegCode, ss, messages, bAllData)
        ' Only result 2 records a send time: in multi-lab mode it is stored per lab file, and only
        ' if the list has entries; otherwise it goes to LastSent. Any value other than 0, 1 or 2
        ' ends the function with the default False.
        If numTransferred = 2 Then         ' Transfer 1:yes 2:yes (with message) 0:no
            If pubSettings.LabType > 1 Then
                If IsNothing(myLabList) Then
                    myLabList = New cLabSettings.QCLabGroups.LabsList
                End If
                If myLabList.Count > 0 Then
                    myLabList.DateSent(fName) = Now
                End If
            Else
                pubSettings.LastSent = Now
            End If
            Return True
        ElseIf numTransferred = 1 Then
            Return True
        ElseIf numTransferred = 0 Then
            Return False
        End If

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The button doubles as Cancel: a click while it reads "Cancel" sets bCancel and relabels
        ' it, and only a click on "Close" closes the form.
        If btnClose.Text = "Cancel" Then
            bCancel = True
            btnClose.Text = "Close"
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' bAllLabs decides whether Load may show the multi-lab groups.
    ''' </summary>
    Public Sub New(ByVal bAllLabs As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AllLabs = bAllLabs
    End Sub

    Private Sub rbAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAllItems.CheckedChanged
        If rbAllItems.Checked Then
            btnSend.Enabled = True
        End If
    End Sub

    Private Sub chklstLabNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklstLabNames.SelectedIndexChanged
        lblLabName.Text = dvLabNames(chklstLabNames.SelectedIndex).Item("LabName")
        ' A null date, or a year before 2006, shows "Never", the same cutoff Load uses for a
        ' single lab.
        If IsDBNull(dvLabNames(chklstLabNames.SelectedIndex).Item("LastSent")) OrElse CDate(dvLabNames(chklstLabNames.SelectedIndex).Item("LastSent")).Year < 2006 Then
            lblStatusMessage.Text = "Last sent: Never"
        Else
            lblStatusMessage.Text = "Last sent: " & CStr(dvLabNames(chklstLabNames.SelectedIndex).Item("LastSent"))
        End If
        lblStatusMessage.Visible = True
        btnSend.Enabled = True
        txtStatus.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the checked labs by their LabFile column, taken from the view row at the same index;
    ''' the list passed is empty when none are checked.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim a As New ArrayList
        Dim i As Integer
        For i = 0 To chklstLabNames.Items.Count - 1
            If chklstLabNames.GetItemChecked(i) Then
                a.Add(CStr(dvLabNames(i).Item("LabFile")))
            End If
        Next
        myLabList.SetSendData(a)
    End Sub

    ''' <summary>
    ''' Only clears the checks on screen; Save must be clicked to store the change.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim i As Integer
        For i = 0 To chklstLabNames.Items.Count - 1
            If chklstLabNames.GetItemChecked(i) Then
                chklstLabNames.SetItemChecked(i, False)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The selected-lab option locks the lab list, while the checked-labs option unlocks it.
    ''' </summary>
    Private Sub rbSelectedLab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSelectedLab.CheckedChanged
        GroupBoxLabs.Enabled = False
        btnSend.Enabled = True
    End Sub

    Private Sub rbCheckedLabs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCheckedLabs.CheckedChanged
        GroupBoxLabs.Enabled = True
        btnSend.Enabled = True
    End Sub

    Private Sub myfrmTransferDataStatus_Progress(ByVal msg As String) Handles myfrmTransferDataStatus.Progress
        ' Each progress line is added with a line break, which builds a running log.
        txtStatus.Text &= msg & vbCrLf
    End Sub

    Private _Message As String
    Public Property Message() As String
        Get
            Return _Message
        End Get
        Private Set(ByVal value As String)
            ' Every assignment appends a line, so Message keeps growing over all sends made while
            ' the form is open.
            _Message &= value & vbCrLf
        End Set
    End Property
End Class
