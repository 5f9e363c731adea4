' Shows one lab's contact details from a DataLabDetails record in text boxes and writes back only
' the boxes the user has edited. Load fills the boxes while bFlag is False, so the initial text is
' not taken as an edit, and then sets bFlag to True. After that, each TextChanged turns its box
' red and enables Save. SaveData walks txtColl, copies each red box into the record and turns it
' black again. The caller then raises LabDetailsUpdated, saying whether the lab name changed.
' Closing with any red box asks whether to save, discard or cancel.
Imports cLabSettings

Public Class frmLabDetails
    Private myLabDetails As DataLabDetails
    Private myTable As DataTable
    ''' <summary>
    ''' Stays False until Load has set every box's starting text, so those assignments are not
    ''' highlighted as edits.
    ''' </summary>
    Private bFlag As Boolean
    ''' <summary>
    ''' Holds the boxes that close and save check for edits. The agent ID box is added only when the
    ''' record enables it.
    ''' </summary>
    Private txtColl As Collection
    Public Event LabDetailsUpdated(ByVal bLabNameChanged As Boolean)
    Private bUpdated As Boolean = False

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Close form
        Dim c As Control
        Dim bWarn As Boolean = False
        ' A red foreground is the only mark of an unsaved edit, so finding one red box is enough
        ' to ask about saving.
        For Each c In txtColl
            If c.ForeColor = Color.Red Then
                bWarn = True
                Exit For
            End If
        Next
        If bWarn = True Then
            ' Button3 (Cancel) is the default, so pressing Enter keeps the form open.
            Select Case MessageBox.Show("Save data before closing?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                Case DialogResult.Cancel
                    'Do nothing
                    Exit Sub
                Case DialogResult.Yes
                    Dim bLabChange As Boolean = False
                    ' bLabChange is passed ByRef. SaveData sets it to True only if the lab name
                    ' box was red.
                    SaveData(bLabChange)
                    RaiseEvent LabDetailsUpdated(bLabChange)
                Case DialogResult.No

            End Select
        End If
        Me.Close()
    End Sub

    Private Sub frmLabDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Open LabID data table
        myLabDetails = New DataLabDetails(pubDataConnect.oleConnection, pubSettings.FileName)
        myLabDetails.OpenLabData()

        If pubSettings.LabType > QCLabGroupType.MRO Then
            If IsNothing(myLabList) = True Then
                myLabList = New QCLabGroups.LabsList
            End If
            Dim i As Integer = myLabList.EmailccID(pubSettings.FileName)
        End If

        'Set initial label id value and define object limits
        txtEmail.MaxLength = 100
        txtFax.MaxLength = 50
        txtLabID.MaxLength = 10
        txtPhone.MaxLength = 50
        txtAddress.MaxLength = 255
        txtLabName.MaxLength = 50
        txtContact.MaxLength = 50

        ' Must be cleared before the boxes are filled, or every assignment below would fire
        ' TextChanged and mark the box red.
        bFlag = False

        txtEmail.Text = myLabDetails.EmailAddress
        txtColl = New Collection
        txtColl.Add(txtEmail)

        txtFax.Text = myLabDetails.Fax
        txtColl.Add(txtFax)

        txtLabID.Text = myLabDetails.LabID
        txtColl.Add(txtLabID)

        txtPhone.Text = myLabDetails.Phone
        txtColl.Add(txtPhone)

        txtAddress.Text = myLabDetails.LabAddress
        txtColl.Add(txtAddress)

        txtLabName.Text = myLabDetails.LabName
        txtColl.Add(txtLabName)

        txtContact.Text = myLabDetails.ContactName
        txtColl.Add(txtContact)

        lblFile.Text = pubSettings.FileName

        If myLabDetails.AgentIDEnabled = True Then
            txtAgentID.Visible = True
            lblAgentID.Visible = True
            txtAgentID.Text = myLabDetails.AgentID
            txtColl.Add(txtAgentID)
        Else
            txtAgentID.Visible = False
            lblAgentID.Visible = False
        End If

        ' Runs once here, because the TextChanged calls made during loading happen before all
        ' boxes have values.
        CheckDetails()

        bFlag = True
        ' Save starts disabled and is enabled only by UpdateHighLight.
        btnSave.Enabled = False

    End Sub


    Private Sub CheckDetails()
        ' Email, contact, lab ID and lab name are required. Phone, fax, address and agent ID may
        ' be empty. For example, a blank contact with everything else filled still shows the
        ' warning.
        If txtEmail.Text <> "" AndAlso txtContact.Text <> "" _
            AndAlso txtLabID.Text <> "" AndAlso txtLabName.Text <> "" Then
            lblInsufficientData.Visible = False
        Else
            lblInsufficientData.Visible = True
        End If
    End Sub


    Private Sub UpdateHighLight(ByVal tbControl As TextBox)
        tbControl.ForeColor = Color.Red
        btnSave.Enabled = True
    End Sub


    Private Sub UpdateHighLight(ByVal tbControl As ComboBox)
        tbControl.ForeColor = Color.Red
        btnSave.Enabled = True
    End Sub

    Private Sub Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged, _
        txtLabName.TextChanged, txtAgentID.TextChanged, txtEmail.TextChanged, txtFax.TextChanged, txtLabID.TextChanged, _
        txtContact.TextChanged, txtPhone.TextChanged
        ' The warning label is refreshed on every change, even during loading, but highlighting
        ' waits for bFlag.
        If bFlag = True Then
            UpdateHighLight(CType(sender, TextBox))
        End If
        CheckDetails()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim bLNChanged As Boolean = False
        SaveData(bLNChanged)
        RaiseEvent LabDetailsUpdated(bLNChanged)
    End Sub

    Public Sub SaveData(ByRef bLNChanged As Boolean)
        Dim c As Control
        Dim sVal As String
        ' Only red boxes are written, so unchanged fields are never assigned back to the record.
        For Each c In txtColl
            If c.ForeColor = Color.Red Then
                'update variable
                bUpdated = True
                Select Case c.Name
                    Case txtEmail.Name
                        myLabDetails.EmailAddress = c.Text
                    Case txtPhone.Name
                        myLabDetails.Phone = c.Text
                    Case txtLabName.Name
                        myLabDetails.LabName = c.Text
                        c.Text = myLabDetails.LabName
                        bLNChanged = True
                    Case txtLabID.Name
                        ' Keeps the old ID before overwriting it, so updateLabID receives both the
                        ' old and the new value.
                        sVal = myLabDetails.LabID
                        myLabDetails.LabID = c.Text
                        c.Text = myLabDetails.LabID
                        pubSettings.updateLabID(sVal, c.Text, pubSettings.RegCode)
                    Case txtFax.Name
                        myLabDetails.Fax = c.Text
                    Case txtEmail.Name
                        myLabDetails.EmailAddress = c.Text
                    Case txtContact.Name
                        myLabDetails.ContactName = c.Text
                    Case txtAddress.Name
                        myLabDetails.LabAddress = c.Text
                    Case txtAgentID.Name
                        If IsNumeric(c.Text) = True Then
                            myLabDetails.AgentID = c.Text
                            c.Text = myLabDetails.AgentID
                        Else
                            MessageBox.Show("Agent ID must be numeric and was not saved", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If
                End Select
                c.ForeColor = Color.Black
            End If
        Next

        ' Status is checked once, after every field has been assigned. A failed save still leaves
        ' the boxes black.
        If myLabDetails.Status = False Then
            MessageBox.Show("Error saving data back to file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        'Disable save button
        btnSave.Enabled = False
    End Sub
End Class
