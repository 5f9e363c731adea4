' Shows the application's license, trial and web backup status and its version, and lets the user
' activate, check for updates or choose between continuing and closing. SetupForm builds all of
' this from a fresh QCRegister.clsRegister query, and it runs on load and again after activation.
' The caller reads CloseMode or CloseMethod after the form closes to tell whether the user chose
' to continue. Activation events from the register dialog are passed on as ActivateUpdate.
Option Explicit On

Public Class frmAbout
    ''' <summary>
    ''' True only when the form was closed through the continue button; the close button resets it
    ''' to False.
    ''' </summary>
    Private bCloseMode As Boolean = False
    ''' <summary>
    ''' Set from the constructor; when True, SetupForm always ends with a single Close button,
    ''' whatever the registration state.
    ''' </summary>
    Private bRunMode As Boolean
    Public Event ActivateUpdate()
    ''' <summary>
    ''' Held WithEvents so that RegisterUpdate from the activation dialog can be forwarded while
    ''' that dialog is open.
    ''' </summary>
    Private WithEvents myfrmRegister As frmRegister
    Public Sub New(ByVal aboutMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        bRunMode = aboutMode

    End Sub
    ''' <summary>
    ''' When True, a trial user also gets the run-or-exit instruction; it defaults to False if never
    ''' set.
    ''' </summary>
    Public Property formMode() As Boolean

    ''' <summary>
    ''' Fills the status text, the license owner, the backup line and the version label, and sets
    ''' which buttons show; a status outside the handled cases leaves the status text empty.
    ''' </summary>
    Private Sub SetupForm()

        Dim Register As New QCRegister.clsRegister
        Dim Status As String = ""

        RegStatus = Register.IsRegistered()

        ' The LabSet setting overrides the real result and always takes the expired path.
        If pubSettings.LabSet Then
            RegStatus = modMain.rg.REG_EXPIRED
        End If

        Select Case RegStatus
            Case modMain.rg.REG_OK
                ' A registration date in year 2099 is shown as plain "Registered" with no end
                ' date.
                If Register.RegDate.Year = 2099 Then
                    Status = "Registered"
                Else
                    ' Displays the day before RegDate, so a RegDate of 1 March reads as the last
                    ' day of February.
                    Status = "Registered until " & Format(Register.RegDate.AddDays(-1), "D")
                End If


                If Register.Labs > 1 Then
                    Status = Status & vbNewLine & "License for " & Register.Labs & " Labs"
                Else
                    Status = Status & vbNewLine & "License for Single Lab"
                End If

                btnClose.Visible = False
                btnContinue.Visible = True
            Case modMain.rg.REG_EXPIRED
                txtMessage.ForeColor = Color.Red
                Status = "Registration expired, contact software support to obtain a license"
                btnContinue.Visible = False
                btnUpdates.Visible = False
                btnClose.Text = "Exit"

            ' These states only change the text and leave button visibility as the designer or an
            ' earlier call set it.
            Case modMain.rg.REG_NULL, modMain.rg.REG_INVALIDMACHINE, modMain.rg.REG_INVALID
                Status = "Not registered"
            Case modMain.rg.REG_TRIAL

                Status = "This software is not registered and is in limited trial mode "
                If Register.RunTimes > 1 Then
                    txtMessage.ForeColor = Color.Blue
                    Status = Status & vbNewLine & "**Another " & Register.RunTimes & " times to run**"
                Else
                    txtMessage.ForeColor = Color.Red
                    Status = Status & vbNewLine & "**Another " & Register.RunTimes & " time to run**"
                End If
                Status = Status & vbNewLine & "Click Activate to activate software"

                If formMode Then
                    Status = Status & vbNewLine & "Click Run software to continue or click Exit to quit."
                End If
                btnClose.Visible = True
                btnClose.Text = "Exit"
                btnContinue.Visible = True
                btnContinue.Text = "Run software"
                btnUpdates.Visible = False

            Case modMain.rg.REG_NEAREXPIRE
                Status = "Registered until " & Format(Register.RegDate.AddDays(-1), "D")

                If Register.Labs > 1 Then
                    Status = Status & vbNewLine & "License for " & Register.Labs & " Labs"
                Else
                    Status = Status & vbNewLine & "License for Single Lab"
                End If

                Status = Status & vbNewLine & "Registration will expire in less than one month; contact software support to obtain a license"
                btnClose.Visible = False
                btnContinue.Visible = True
        End Select

        lblLicense.Text = pubSettings.LicenseOwner

        ' Runs after the Select so that the button settings from run mode take precedence over
        ' those chosen for the registration state.
        If bRunMode Then
            btnClose.Visible = True
            btnClose.Text = "Close"
            btnContinue.Visible = False
        End If

        txtMessage.Text = Status

        ' The backup expiry, like the license date, is shown one day earlier than the date
        ' returned.
        If pubSettings.UploadEnable Then

            Dim uploadExpDate As Date = Register.GetUpLoadExpDate(pubSettings.UploadKey)
            txtMessage.Text &= vbNewLine & "Web backup enabled until: " & Format(uploadExpDate.AddDays(-1), "D")
        Else
            txtMessage.Text &= vbNewLine & "Web backup not enabled"
        End If

        lblVersion.Text = "Version: " & My.Application.Info.Version.Major & "." & _
        My.Application.Info.Version.Minor & "  Build:" & My.Application.Info.Version.Build

    End Sub
    Private Sub btnActivate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActivate.Click

        ' The dialog is modal, so SetupForm below runs only after it closes and then shows any new
        ' registration state.
        myfrmRegister = New frmRegister
        myfrmRegister.ShowDialog()
        myfrmRegister.Dispose()
        SetupForm()

    End Sub
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetupForm()

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Closing here always marks the form as not continued, even if an earlier path set the
        ' flag.
        bCloseMode = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the same flag as CloseMode.
    ''' </summary>
    Public ReadOnly Property CloseMethod() As Boolean

        Get
            Return bCloseMode
        End Get

    End Property

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click


        Dim Register As New QCRegister.clsRegister


        ' Each continue in trial mode uses up one of the remaining runs counted by RunTimes.
        If Register.IsRegistered = rg.REG_TRIAL Then
            Register.DecrementUse()
        End If
        Register = Nothing
        ' Set before Close so the caller sees True when it checks after the form is gone.
        bCloseMode = True
        Me.Close()



    End Sub


    Public ReadOnly Property CloseMode() As Boolean

        Get
            Return bCloseMode
        End Get

    End Property
    Private Sub btnUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdates.Click


        ' Reads the "Updates" application entry as a Boolean; when it is False, clicking does
        ' nothing.
        If My.Application("Updates") Then

            Cursor = Cursors.WaitCursor
            btnUpdates.Enabled = False
            Refresh()

            Dim sComment As String = ""
            Dim sUrl As String = ""

            Dim lanrenexReg As New lanrenexRegister.Register

            Dim versionNumbers As lanrenexRegister.version
            Dim versionRO As lanrenexRegister.version.zalmeroVersionRow
            ' Any failure to fetch or read the first version row reports an error and exits.
            ' Finally still restores the button and cursor, so versionRO is used only after a
            ' successful read.
            Try

                versionNumbers = lanrenexReg.Version9
                versionRO = versionNumbers.Tables(0).Rows(0)

            Catch ex As Exception
                MessageBox.Show("Error encountered while getting data: Try again later." & vbNewLine, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Finally
                btnUpdates.Enabled = True
                Cursor = Cursors.Default
            End Try


            If Not versionRO.IscommentNull Then
                sComment = versionRO.comment
            End If

            sUrl = versionRO.url

            ' Compares major, then minor, then build. For app 3.2 build 5, server 3.2 build 7
            ' offers the update, while server 3.1 build 9 reports up to date.
            If My.Application.Info.Version.Major < versionRO.major Then

                showUpdate(sUrl, sComment)
                Exit Sub
            ElseIf My.Application.Info.Version.Major = versionRO.major Then
                If My.Application.Info.Version.Minor < versionRO.minor Then
                    showUpdate(sUrl, sComment)
                    Exit Sub
                Else
                    If My.Application.Info.Version.Minor = versionRO.minor Then
                        If My.Application.Info.Version.Build < versionRO.build Then

                            showUpdate(sUrl, sComment)
                            Exit Sub
                        End If
                    End If
                End If
            End If


            MessageBox.Show("Your software is up to date.", "Software updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Shows the new version dialog modally with the download address and the optional comment,
    ''' then disposes it.
    ''' </summary>
    Private Sub showUpdate(ByVal sUrl As String, ByVal sComment As String)

        Dim myNewVersion As New frmNewVersion(sUrl, sComment)
        myNewVersion.ShowDialog()
        myNewVersion.Dispose()

    End Sub

    Private Sub LinkUpgrade_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpgrade.LinkClicked, LinkBuy.LinkClicked

        ' Opens the link label's own text as the address, so each label's text must be a usable
        ' URL.
        OpenUrl(CType(sender, LinkLabel).Text)
    End Sub

    

    ''' <summary>
    ''' Forwards activation from the register dialog so the owner can react while this form stays
    ''' open.
    ''' </summary>
    Private Sub myfrmRegister_RegisterUpdate() Handles myfrmRegister.RegisterUpdate

        RaiseEvent ActivateUpdate()

    End Sub
End Class
