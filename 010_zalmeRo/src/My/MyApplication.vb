' Application-wide state and startup for the program. At startup it reads the data version from
' MasterDBVersion, loads the XML settings into pubSettings, and then runs the registration check.
' A settings failure cancels startup before registration is checked, and an unregistered result
' ends the process. The default indexer and AllowInternet both wrap the confirmWeb user setting,
' and the indexer can also ask before an Internet connection. Unhandled exceptions are logged, and
' the user chooses whether to exit.
Imports zalmeRo.QCRegister

Namespace My
    Partial Friend Class MyApplication
        Private _Labs As Integer = 0
        Private _QCVersion As Single = 2.0
        ''' <summary>
        ''' Default only: startup overwrites this with the DataVersion read from MasterDBVersion.
        ''' </summary>
        Private _QCDataVersion As Single = 2.3
        Private _isRegistered As Boolean

        Public Property Labs As Integer
            Get
                Return Me._Labs
            End Get
            Set(ByVal value As Integer)
                Me._Labs = value
            End Set
        End Property
        Public Property isRegistered() As Boolean
            Get
                Return _isRegistered
            End Get
            Set(ByVal Value As Boolean)
                _isRegistered = Value
            End Set
        End Property
        ''' <summary>
        ''' Reads the Build part of the assembly version, an Integer returned as Single, not the
        ''' _QCVersion field.
        ''' </summary>
        Public ReadOnly Property QCVersionBuild() As Single
            Get
                Return My.Application.Info.Version.Build
            End Get
        End Property
        Public Property QCDataVersion As Single
            Get
                Return Me._QCDataVersion
            End Get
            Set(value As Single)
                Me._QCDataVersion = value
            End Set
        End Property
        ''' <summary>
        ''' With an empty key the getter returns confirmWeb itself. With any other key, when
        ''' confirmWeb is set it asks Yes/No with the key as the caption and returns False only on
        ''' No; when confirmWeb is clear it returns True without asking. The setter writes
        ''' confirmWeb whatever the key.
        ''' </summary>
        Default Public Property Item(ByVal sResponse As String) As Boolean
            Get
                If sResponse = "" Then
                    Return My.Settings.confirmWeb
                Else
                    If My.Settings.confirmWeb Then
                        If MessageBox.Show("About to connect to the Internet: OK?", sResponse, _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                        Windows.Forms.DialogResult.No Then
                            Return False
                        Else
                            Return True
                        End If
                    End If
                End If
                Return True
            End Get
            Set(ByVal Value As Boolean)
                My.Settings.confirmWeb = Value
            End Set
        End Property
        ''' <summary>
        ''' Goes through the indexer with an empty key, so reading it never shows a prompt and it
        ''' returns or sets confirmWeb directly.
        ''' </summary>
        Public Property AllowInternet As Boolean
            Get
                Return Item("")
            End Get
            Set(ByVal value As Boolean)
                Item("") = value
            End Set
        End Property
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Runs before the settings check, so QCDataVersion is updated even when startup is
            ' then cancelled.
            Dim dbVersion As New MasterDBVersion
            Me.QCDataVersion = dbVersion.DataVersion
            dbVersion = Nothing
            pubSettings = New QCSettings.QCsettings.xmlSetting(True)
            ' A settings load failure cancels startup here, so registration is never checked.
            If pubSettings.statusOK = False Then
                System.Windows.Forms.MessageBox.Show("AE0084: Application cannot continue", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Stop)
                e.Cancel = True
                Exit Sub
            End If
            Try
                CheckRegStartup()
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("AE0089: Application Error", "Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Stop)
                ' must quit here
                e.Cancel = True
                isRegistered = False
            End Try
            ' Covers both a failed registration and an exception from the check; End stops the
            ' process at once instead of relying only on e.Cancel.
            If isRegistered = False Then
                e.Cancel = True
                End ' be sure to kill the app
            End If
        End Sub
        ''' <summary>
        ''' The registration object is asked to verify, and v is read afterwards for a message to
        ''' show. When verification fails, the About form opens modally in form mode, and its
        ''' CloseMethod decides the result: True counts as registered, False clears pubSettings and
        ''' leaves the app unregistered.
        ''' </summary>
        Public Sub CheckRegStartup()
            Dim v As String = ""
            Dim reg As New clsRegister
            If reg.verifyRegistration(v) = False Then
                ' An empty v means there is no message, so no warning box is shown before the
                ' About form.
                If v <> "" Then
                    MessageBox.Show(v, "Invalid registration", MessageBoxButtons.OK, _
                    MessageBoxIcon.Warning)

                End If
                ' unregistered call
                Dim frmAbout As New frmAbout(False)
                frmAbout.formMode = True
                frmAbout.ShowDialog()
                If frmAbout.CloseMethod = False Then
                    frmAbout.Dispose()
                    pubSettings = Nothing
                    isRegistered = False
                Else
                    isRegistered = True
                End If
                frmAbout.Dispose()
            Else
                ' registration OK
                isRegistered = True
                If v <> "" Then
                    MessageBox.Show(v, "Registration", MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                End If
            End If
            reg = Nothing
        End Sub
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Logs at Critical level and appends the shutdown time in GMT before the user is told.
            My.Application.Log.WriteException(e.Exception, TraceEventType.Critical, Environment.NewLine & "Application shut down at " & My.Computer.Clock.GmtTime.ToString)
            MessageBox.Show(e.Exception.Message, "Error", MessageBoxButtons.OK, _
            MessageBoxIcon.Stop)
            ' The default button is Cancel, so pressing Enter quits. Retry clears ExitApplication
            ' and the program keeps running.
            If MessageBox.Show("An entry has been added to Windows event viewer logging this error." & vbCrLf & _
            "zalmeRo will now quit if you click Cancel" & vbCrLf & _
            "Click Retry to continue and you can try another option:" & vbCrLf & _
            "The application may be unstable and more errors will be encountered and the application will quit", _
            "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                e.ExitApplication = True
            Else
                e.ExitApplication = False
            End If
        End Sub

    End Class
End Namespace
