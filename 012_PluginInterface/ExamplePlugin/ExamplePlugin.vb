''' <summary>
''' An example zalmeRo plug-in: an item "Example plug-in..." in the main window's Help menu that opens a
''' small window showing the open lab. Build it into the program's plugins folder (see the README).
''' </summary>
Public Class ExamplePlugin
    Implements PluginInterface.QCPlugin

    Private myMenuItem As New ToolStripMenuItem("Example plug-in...")
    Private mySettings As QCSettings.QCsettings.xmlSetting
    Private myParentForm As Form

    Public ReadOnly Property menuItem() As ToolStripMenuItem Implements PluginInterface.QCPlugin.menuItem
        Get
            Return myMenuItem
        End Get
    End Property

    ' The menu (by its Name) that gets the item, on the form named by formName.
    Public ReadOnly Property addMenuItem() As String Implements PluginInterface.QCPlugin.addMenuItem
        Get
            Return "ToolStripMenuItemHelp"
        End Get
    End Property

    Public ReadOnly Property formName() As String Implements PluginInterface.QCPlugin.formName
        Get
            Return "MDIParentQC"
        End Get
    End Property

    Public Function Activate(ByVal msg As String) As String Implements PluginInterface.QCPlugin.Activate
        Return ""
    End Function

    Public ReadOnly Property pluginType() As String Implements PluginInterface.QCPlugin.pluginType
        Get
            Return "Example"
        End Get
    End Property

    ' Loaded when the licence's lab type is above this level: -1 is every user, trial included.
    Public ReadOnly Property pluginLevel() As Integer Implements PluginInterface.QCPlugin.pluginLevel
        Get
            Return -1
        End Get
    End Property

    Public Property GlobalSettings() As QCSettings.QCsettings.xmlSetting Implements PluginInterface.QCPlugin.GlobalSettings
        Get
            Return mySettings
        End Get
        Set(ByVal value As QCSettings.QCsettings.xmlSetting)
            mySettings = value
        End Set
    End Property

    ' The program's data version this plug-in was written for.
    Public ReadOnly Property dataVersion() As Single Implements PluginInterface.QCPlugin.dataVersion
        Get
            Return 2.3
        End Get
    End Property

    Public Property parentForm() As Form Implements PluginInterface.QCPlugin.parentForm
        Get
            Return myParentForm
        End Get
        Set(ByVal value As Form)
            myParentForm = value
        End Set
    End Property

    Public Sub ShowForm() Implements PluginInterface.QCPlugin.ShowForm
        Dim frm As New Form
        frm.Name = "frmExamplePlugin"
        frm.Text = "Example plug-in"
        frm.Size = New Size(320, 140)
        Dim lblLab As New Label
        lblLab.Name = "lblLab"
        lblLab.AutoSize = True
        lblLab.Location = New Point(12, 12)
        lblLab.Text = "Lab: " & mySettings.LabName & vbCrLf & "File: " & mySettings.FileName
        Dim btnClose As New Button
        btnClose.Text = "Close"
        btnClose.Location = New Point(220, 70)
        AddHandler btnClose.Click, Sub() frm.Close()
        frm.Controls.Add(lblLab)
        frm.Controls.Add(btnClose)
        frm.Show(myParentForm)
    End Sub
End Class
