''' <summary>
''' Lets the user activate the program in one of three ways: typing or pasting an activation key,
''' getting one from a web service, or reading one from a key file named after the machine code.
''' Each path passes the key to clsRegister.EnterKey. When the key is accepted, the form raises
''' RegisterUpdate so its owner can refresh, then closes. The machine code is loaded into lblCode
''' from pubSettings. It is what gets copied to the clipboard, sent to the service and used to
''' filter the key file dialog.
''' </summary>
Public Class frmRegister

    ''' <summary>
    ''' Raised just before the form closes after a key is accepted, from the typed, file and web
    ''' paths alike.
    ''' </summary>
    Public Event RegisterUpdate()

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCalcKey.Visible = False 'Make invisible in production
        lblStatus.Text = ""
        ' The copy button and the key file filter read the machine code from this label, so it
        ' must be set here before they are used.
        lblCode.Text = pubSettings.machCode
        btnKeyFile.Text = lblCode.Text & ".qckey"
        btnKeyFile.Text = "Load data from: " & lblCode.Text & ".qckey "
        lblRegText.Text = "Provide us with the registration code and we will send you an Activation Key to enter in the Activation Key box."
        lblRegText.Text &= " If sent by email, use the Paste button to copy and paste from an email"
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim myData As IDataObject = Clipboard.GetDataObject()
        ' Only text content is used; anything else on the clipboard leaves the key box unchanged.
        If myData.GetDataPresent(DataFormats.Text) Then
            txtKey.Text = myData.GetData(DataFormats.Text).ToString ' Sets the key box to the pasted text
        End If
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Clipboard.SetDataObject(lblCode.Text) ' Sets the registration code to the clipboard
    End Sub

    Private Sub btnEnterKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnterKey.Click
        enterKey(txtKey.Text)
    End Sub

    Private Sub enterKey(ByVal sKey As String)
        ' A blank key box is ignored, so no registration object is created.
        If sKey = "" Then Exit Sub
        Dim reg As New zalmeRo.QCRegister.clsRegister()
        Dim sErr As String = ""
        ' The event fires before Close, so handlers run while the form still exists.
        If reg.EnterKey(sKey, True) Then
            RaiseEvent RegisterUpdate()
            Me.Close()
        ElseIf sErr <> "" Then
            MessageBox.Show(sErr, "Invalid registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btnWebRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRegister.Click
        ' The wait cursor and disabled button last for the whole request; each exit path below
        ' puts both back.
        Me.Cursor = Cursors.WaitCursor
        btnWebRegister.Enabled = False
        Dim sName As String
        Dim sLicenceKey As String = ""
        Dim sResult As String
        Dim svr As Service

        lblStatus.Text = "Contacting web service..."
        lblStatus.Refresh()
        sLicenceKey = pubSettings.RegKey
        ' When this check is false, the method leaves before contacting the service, restoring the
        ' cursor and button set above.
        If Not My.Application("Web activation") Then
            Me.Cursor = Cursors.Default
            btnWebRegister.Enabled = True
            Exit Sub
        End If
        sResult = ""
        svr = New Service
        ' If the service check fails, the status shows Error and no registration is attempted.
        If Not svr.Check() Then
            Me.Cursor = Cursors.Default
            lblStatus.Text = "Error"
            lblStatus.Refresh()
            btnWebRegister.Enabled = True
            Exit Sub
        End If
        ' A LabType above 1 registers under the site name, otherwise under the lab name. For
        ' example, LabType 2 sends SiteName and LabType 1 sends LabName. The key file handler
        ' makes the same choice.
        If pubSettings.LabType > 1 Then
            sName = pubSettings.SiteName
        Else
            sName = pubSettings.LabName
        End If
        ' An empty return means no key was issued. sResult is read afterwards for a message to
        ' show.
        sLicenceKey = svr.register(sName, pubSettings.machCode, sResult, pubSettings.LicenseOwner)
        If sLicenceKey <> "" Then
            Dim reg As New zalmeRo.QCRegister.clsRegister()
            If reg.EnterKey(sLicenceKey, True) Then
                RaiseEvent RegisterUpdate()
                Me.Close()
            Else
                Me.Cursor = Cursors.Default
            End If
            reg = Nothing
            svr = Nothing
            ' The service message is shown whether or not the key was accepted.
            If sResult.ToUpper <> "" Then
                MessageBox.Show(sResult, "Web activate result", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            lblStatus.Text = "Complete"
            lblStatus.Refresh()
        Else
            ' An empty key from the service only sets the status; no message box is shown.
            lblStatus.Text = "Error"
        End If
        btnWebRegister.Enabled = True
        Me.Cursor = Cursors.Default
        lblStatus.Refresh()
    End Sub

    Private Sub btnCalcKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcKey.Click
        If InputBox("Password", "Password") = "KEY_TOOL_PASSWORD" Then
            Dim frm As New frmKey
            ' The key tool opens with this machine's code already filled in.
            frm.txtCode.Text = lblCode.Text
            frm.Show()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The link label's own text is used as the address to open.
        OpenUrl(CType(sender, Windows.Forms.LinkLabel).Text)
    End Sub

    Private Sub btnKeyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyFile.Click
        Dim sName As String
        Dim sFile As String = ""
        Dim sCode As String
        Dim sResult As String = ""
        Dim sKey As String
        sCode = lblCode.Text
        With OpenFileDialogKey
            .Title = "Open key file"
            .ReadOnlyChecked = True
            .Multiselect = False
            .DefaultExt = ".qckey"
            ' The filter allows only the file named after this machine's code; for example, code
            ' ABC allows only ABC.qckey.
            .Filter = "registration key(" & sCode & ".qckey)|" & sCode & ".qckey"
            .ShowReadOnly = False
            .CheckFileExists = True
        End With
        If OpenFileDialogKey.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sFile = OpenFileDialogKey.FileName
            Dim svr As New Service
            If pubSettings.LabType > 1 Then
                sName = pubSettings.SiteName
            Else
                sName = pubSettings.LabName
            End If
            ' The chosen file is passed with the same registrant name and machine code as the web
            ' path. An empty result means failure, and sResult holds the text shown.
            sKey = svr.getFileKey(sFile, sName, pubSettings.machCode, sResult, pubSettings.LicenseOwner)
            If sKey <> "" Then
                ' The key goes through enterKey, so success raises RegisterUpdate and closes the
                ' form.
                enterKey(sKey)
            Else
                MessageBox.Show(sResult, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub
End Class
