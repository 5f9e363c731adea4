' Shows the lab messages returned by webMessages for the settings folder in a list view, one row
' per message with user, lab, date, equipment and text columns, and shows a selected row's full
' text in a text box. The erase button asks for confirmation (defaulting to No), clears the stored
' messages, resets the global webMessage flag, raises messageUpdate so listeners can refresh, and
' closes the form.
Imports QCSettings.zalmeroData
Public Class frmMessages

    Public Event messageUpdate()
    Private Sub frmMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msgs As dsLabReturn.LabMessagesDataTable
        Dim msgSender As New QCSettings.QCsettings.webMessages(pubSettings.settingsFolder)
        msgs = msgSender.getWebMessages

        msgSender = Nothing

        ' If no message table comes back, the list is left empty.
        If IsNothing(msgs) Then Exit Sub
        Dim msg As dsLabReturn.LabMessagesRow
        Dim sMark As String = ""
        Dim x As Int32 = 0
        For Each msg In msgs.Rows
            ' x counts up from 0, so rows keep the table's order, and x also addresses the new row
            ' when its subitems are added.
            Me.ListViewMessages.Items.Insert(x, msg.UserName)
            If Not msg.IsLabNameNull Then
                Me.ListViewMessages.Items(x).SubItems.Add(msg.LabName)
            Else
                ' An empty subitem keeps the columns aligned, so the message text is always at
                ' SubItems(4).
                Me.ListViewMessages.Items(x).SubItems.Add("")
            End If
            ' Only the date part is shown; the time of day is dropped.
            Me.ListViewMessages.Items(x).SubItems.Add(msg.DateTime.Date.ToString)
            Me.ListViewMessages.Items(x).SubItems.Add(msg.EquipmentName)
            Me.ListViewMessages.Items(x).SubItems.Add(msg.Message)
            x += 1
        Next msg

    End Sub

    Private Sub btnErase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErase.Click
        If MessageBox.Show("All messages will be cleared. They still will appear on chart view. Are you sure you wish to clear the messages?", "Delete messages", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim msgEraser As New QCSettings.QCsettings.webMessages(pubSettings.settingsFolder)
            msgEraser.eraseMessages()
            msgEraser = Nothing

            ' The flag is cleared before the event is raised, so handlers already see no pending
            ' messages.
            pubSettings.webMessage = False
            RaiseEvent messageUpdate()
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ListViewMessages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMessages.SelectedIndexChanged
        If Me.ListViewMessages.SelectedItems.Count = 0 Then Exit Sub

        ' Index 0 is the user name (the item text), then lab, date and equipment, so index 4 is
        ' the message.
        Me.txtMessage.Text = Me.ListViewMessages.SelectedItems(0).SubItems(4).Text
    End Sub

End Class
