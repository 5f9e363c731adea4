''' <summary>
''' Main MDI window: it opens a lab data file, checks the file's version and ownership, and fills
''' the equipment grid hosted by frmMain. It then opens chart, history and data-entry windows for
''' each equipment and control-strip pair on request. On start-up, Shown calls SetupLab, which
''' validates or upgrades the file and calls SetupData to load lab details and the main table before
''' frmMain.setupdata refreshes the grid. frmMain raises events (read strip, chart, history, aims,
''' status) that are forwarded to the public methods here. Saves from child windows come back
''' through SaveUpdate handlers that rewrite grid rows via UpdateEquipment. State is shared through
''' the global pubSettings, pubDataConnect and myLabList. How many labs the menu may list, and
''' whether web sending and backup are offered, depends on pubSettings.LabType.
''' </summary>
Public Class MDIParentQC

#Region "Class variables"
    Friend statusBar1 As StatusBar
    Friend panel1 As StatusBarPanel
    Friend panel2 As StatusBarPanel
    Friend panel3 As StatusBarPanel
    Private WithEvents myMessages As frmMessages
    Private WithEvents locfrmDensInput As frmDensInput
    Private WithEvents myfrmAbout As frmAbout
    Private WithEvents myfrmFile As frmFile
    Private WithEvents myLabDetails As frmLabDetails
    Private WithEvents myfrmMain As frmMain
    Private WithEvents myAimsWizard As frmAimsWizard1
    ''' <summary>
    ''' Every chart window opened through ShowChart is kept here so CheckDuplicateForm can
    ''' reactivate an existing one and saves can redraw it; an entry leaves the list only when the
    ''' chart raises CloseChart or its Show call fails.
    ''' </summary>
    Private arrlistCharts As New List(Of frmChart1)
    ''' <summary>
    ''' History windows opened by ShowHistory, used for duplicate detection and redraw after a save;
    ''' entries are removed by the CloseHistory event or when Show fails.
    ''' </summary>
    Private arrlistHistory As New List(Of frmHistory)
    ''' <summary>
    ''' Lab name read from the file in SetupData; StatusUpdate and the no-equipment prompt in
    ''' SetupLab use it.
    ''' </summary>
    Private locLabName As String
    ''' <summary>
    ''' Main equipment table loaded by SetupData; SetupLab and Shown use its row count to decide
    ''' whether menus are enabled and whether to prompt for equipment setup.
    ''' </summary>
    Private dtMain As dsMain.MainDataTable
    Private locDataMain As MainData.DataMain
    Private bSettingUp As Boolean = False 'indicates that data is being reloaded
    Private plugins As PluginInterface.IPluginCollection
    Private isLoading As Boolean 'TRUE while loading plugins and setting up the MDIParent form
    Private myFrmTrilinear As QCTrilinearPlot.frmTrilinear
#End Region

#Region "Toolstrip & Menu items"

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Application.Exit()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCascade.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTileVertical.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTileHorizontal.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItemCloseAll.Click

        Dim ChildForm As Form

        ' Every MDI child except frmMain is closed.
        For Each ChildForm In Me.MdiChildren
            ' Compares by reference, so only the main grid window survives; CloseHistory instead
            ' spares a child by its Name.
            If ChildForm IsNot myfrmMain Then ChildForm.Close()
        Next ChildForm

    End Sub

    Private Sub OptionsToolStripMenuItem_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles ToolStripMenuItemOptions.Click
        Dim myOptForm As New frmOptions
        myOptForm.ShowDialog()
        ' The web update timer follows the AutoSend option right after the options dialog closes,
        ' whatever the lab type; at start-up Shown enables it only for LabType 1.
        timWebUpdate.Enabled = pubSettings.AutoSend
        myOptForm = Nothing
    End Sub

    ''' <summary>
    ''' Plugin discovery and menu insertion go through the global plugin menu manager; the Load
    ''' handler swallows any exception thrown here, so the window still opens without plugins.
    ''' </summary>
    Private Sub getPlugins()
        myPluginMenuManager.getPlugins()
        myPluginMenuManager.addPluginMenu(Me)
    End Sub

    ''' <summary>
    ''' The Labs menu exists only for LabType above 1, and LabType also caps how many labs it lists.
    ''' For example, with LabType 3 and five labs saved, only the first three rows of the lab list
    ''' become menu entries. Each entry carries the LabID in its Tag for mnuFile_Click, and the
    ''' entry whose file matches the current file name is shown checked.
    ''' </summary>
    Public Sub LabMenu()
        'repopulates the Labs list menu
        Dim L As Integer
        Dim mnuFile As ToolStripMenuItem
        Dim tLabList As DataView
        Dim lType As Integer

        'set the visibility of the lab menu item

        If pubSettings.LabType > 1 Then
            ToolStripMenuItemLabs.Visible = True
        Else
            ToolStripMenuItemLabs.Visible = False
            Exit Sub
        End If
        'fill the menu
        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList()
        End If
        tLabList = myLabList.Labs
        lType = pubSettings.LabType
        ' Removes drop-down items from the end down to index 1, so the first item stays in place
        ' and the shrinking indices remain valid while deleting.
        For L = ToolStripMenuItemLabs.DropDownItems.Count - 1 To 1 Step -1
            ToolStripMenuItemLabs.DropDownItems.RemoveAt(L)
        Next
        If IsNothing(tLabList) Then
            Exit Sub
        End If
        If myLabList.LabCount > 0 Then
            Dim myCount As Integer = myLabList.LabCount
            If myCount > lType Then myCount = lType
            For L = 0 To myCount - 1
                mnuFile = New ToolStripMenuItem
                mnuFile.Text = tLabList(L)("LabName").ToString
                ' A single ampersand in a menu caption marks a mnemonic, so a name such as "R&D"
                ' is doubled to "R&&D" to display literally.
                If mnuFile.Text.Contains("&") Then
                    mnuFile.Text = mnuFile.Text.Replace("&", "&&")
                End If
                mnuFile.Tag = tLabList(L)("LabID")
                mnuFile.ImageScaling = ToolStripItemImageScaling.SizeToFit
                mnuFile.Visible = True
                mnuFile.AutoSize = False
                mnuFile.Height = 18
                mnuFile.Width = 250
                ' Exact string comparison with the current file name; a path that differs only in
                ' case or form is not checked.
                If tLabList(L)("LabFile").ToString = pubSettings.FileName Then
                    mnuFile.Checked = True
                End If

                ' Handlers are attached to fresh items on every rebuild; the old items were
                ' removed above, so each visible entry has one handler.
                AddHandler mnuFile.Click, AddressOf Me.mnuFile_Click
                mnuFile.CheckOnClick = True
                ToolStripMenuItemLabs.DropDownItems.Add(mnuFile)
            Next

            ToolStripMenuItemLabs.Overflow = ToolStripItemOverflow.Never 'prevents scroll buttons
        End If

    End Sub

    Private Sub ManageLabsToolStripMenuItem_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ToolStripMenuItemManageLabs.Click

        mnuOpenLab()

    End Sub

    Private Sub EquipmentToolStripMenuItem1_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles ToolStripMenuItemEquipment.Click

        ' Equipment setup needs an open lab connection; CheckLab shows its own message when none
        ' exists.
        If Not CheckLab() Then Exit Sub
        SetupEquipment()

    End Sub


    Private Sub MemoToolStripMenuItem_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItemMemo.Click
        If Not CheckLab() Then Exit Sub
        frmMemo.Show()
        frmMemo.WindowState = FormWindowState.Normal
        frmMemo.Activate()

    End Sub

    Private Sub NewaimToolStripMenuItem1_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles ToolStripMenuItemNewAim.Click
        NewAim()
    End Sub


    ''' <summary>
    ''' Starts the aims wizard in new-aim mode, seeded with the NPR of the grid's selected row when
    ''' one is selected.
    ''' </summary>
    Private Sub NewAim()
        Dim mainRow As dsMain.MainRow
        mainRow = myfrmMain.selectedRow
        If Not IsNothing(mainRow) Then
            ManageAims(mainRow, True)
        Else
            ManageAims(Nothing, True)
        End If
    End Sub

    Private Sub ManageaimToolStripMenuItem_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItemManageAim.Click
        Dim mainRow As dsMain.MainRow
        mainRow = myfrmMain.selectedRow
        If Not IsNothing(mainRow) Then
            ' A selected row without an aim source (null or 0) is passed on, so ManageAims opens
            ' the wizard in new mode for its NPR. A row that already has an aim is not passed, so
            ' the wizard opens with no preselection.
            If mainRow.IsAimsSourceIDNull OrElse mainRow.AimsSourceID = 0 Then
                ManageAims(mainRow, False)
            Else
                ManageAims(Nothing, False)
            End If
        Else
            ManageAims(Nothing, False)
        End If

    End Sub

    Private Sub AllChartsToolStripMenuItem_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles ToolStripMenuItemAllCharts.Click
        OpenAllCharts()
    End Sub

    Private Sub LabMenuCheckClear()
        Dim myMenu As ToolStripMenuItem
        ' Iterates the Labs drop-down as menu items and unchecks each; used when the user declines
        ' to add a file to the list.
        For Each myMenu In ToolStripMenuItemLabs.DropDownItems
            If myMenu.Checked Then
                myMenu.Checked = False
            End If
        Next
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Me.Close()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAbout.Click
        myfrmAbout = New frmAbout(True)
        myfrmAbout.btnContinue.Visible = False
        myfrmAbout.ShowDialog()
        myfrmAbout.Dispose()
    End Sub


    ''' <summary>
    ''' Sending requires a licensed LabType above 0 and complete lab details; CheckLabDetails(True)
    ''' offers the details form when contact name, email or lab ID is blank and blocks the send
    ''' unless all are present.
    ''' </summary>
    Private Sub mnuDataSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSend.Click
        Dim bLoadLab As Boolean = False
        If pubSettings.LabType = 0 Then
            MessageBox.Show("Sorry, this feature is only available to registered users of this software", "Feature disabled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If Not CheckLabDetails(True) Then
                Exit Sub
            End If
        End If
        ' Multi-lab licences (LabType above 1) tell the send form to load the lab list.
        If pubSettings.LabType > 1 Then bLoadLab = True
        Dim frmSend As New frmSendData(bLoadLab)
        Try
            frmSend.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error code: M0003", "Error loading form", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The send dialog may change pubSettings.webMessage, so the Messages menu visibility is
        ' refreshed after it closes.
        MessagesToolStripMenuItem.Visible = pubSettings.webMessage
    End Sub

    ''' <summary>
    ''' Click handler for the entries built by LabMenu. Open child windows are disposed first, then
    ''' the Tag (LabID) is resolved to a file path and loaded with SetupLab. On success only the
    ''' clicked entry stays checked; on failure it is unchecked, undoing the toggle made by
    ''' CheckOnClick.
    ''' </summary>
    Private Sub mnuFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim aMenu As ToolStripItem
        Dim sfile As String
        CloseHistory()
        aMenu = CType(sender, ToolStripMenuItem)

        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList()
        End If

        Try
            ' An unknown Tag or a list read failure lands in the Catch, and the current lab stays
            ' loaded untouched apart from the windows already closed above.
            sfile = myLabList.LabFileName(CStr(aMenu.Tag))
        Catch ex As Exception
            MessageBox.Show("Error code: M0004", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If SetupLab(sfile) Then
            For Each lItem As ToolStripMenuItem In ToolStripMenuItemLabs.DropDownItems
                lItem.Checked = False
            Next
            CType(sender, ToolStripMenuItem).Checked = True
        Else
            CType(sender, ToolStripMenuItem).Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The file manager dialog can raise LoadFile while open, which switches labs; afterwards the
    ''' menu is rebuilt only if the dialog reports that the lab list changed.
    ''' </summary>
    Private Sub mnuOpenLab()

        myfrmFile = New frmFile
        myfrmFile.ShowDialog()
        If myfrmFile.LabsChanged Then
            LabMenu()
        End If
        myfrmFile = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Settings are upgraded once per install when the UpgradeSet flag is False, so preferences
    ''' carry over from an earlier settings store. The window starts fully transparent until the
    ''' Shown handler restores opacity, and an unregistered application ends the process before any
    ''' form appears.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If My.Settings.UpgradeSet = False Then
            ' Upgrade preferences
            My.Settings.Upgrade()
            ' Save setting
            My.Settings.UpgradeSet = True
        End If
        '
        ' Initially set the prop.Opacity to hide the window
        '
        Me.Opacity = 0
        If Not My.Application.isRegistered Then
            End
        End If

        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Chooses the wizard constructor from bNew and the row. New mode uses the row's NPR when a row
    ''' is given. Manage mode with no row opens an empty wizard, and a row with no aim source (null
    ''' or 0) falls back to new mode with its NPR. A row with an aim opens that AimsSourceID for its
    ''' EquipmentID. While the dialog is open, AimsUpdate events reload the grid through
    ''' myAimsWizard_AimsUpdate.
    ''' </summary>
    Public Sub ManageAims(ByVal rw As dsMain.MainRow, ByVal bNew As Boolean)
        If Not CheckLab() Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If bNew Then
            If IsNothing(rw) Then
                myAimsWizard = New frmAimsWizard1(bNew)
            Else
                myAimsWizard = New frmAimsWizard1(bNew, rw.NPR)
            End If
        Else
            If IsNothing(rw) Then
                myAimsWizard = New frmAimsWizard1(bNew)
            ElseIf rw.IsAimsSourceIDNull OrElse rw.AimsSourceID = 0 Then
                myAimsWizard = New frmAimsWizard1(True, rw.NPR)
            Else
                myAimsWizard = New frmAimsWizard1(bNew, rw.AimsSourceID, rw.EquipmentID)
            End If
        End If
        Me.Cursor = Cursors.Default
        Try
            myAimsWizard.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error M0525" & Environment.NewLine & "Error encountered while managing aims", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Clearing the WithEvents field after the dialog detaches its AimsUpdate handler.
            myAimsWizard = Nothing
        End Try

    End Sub

    Public Sub SetupEquipment()
        Dim e As frmEquipment = New frmEquipment()
        ' The dialog result is compared as an integer; any result except Cancel reloads the main
        ' grid.
        Dim out As Integer = e.ShowDialog()

        If Not out = DialogResult.Cancel Then
            myfrmMain.setupdata()
        End If
        e.Dispose()
    End Sub

    Private Sub MenuItemFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOpen.Click
        If Not OpenFile() Then Exit Sub
        If Not CheckLab() Then Exit Sub
        'register the labs
        CheckLabDetails(True)
    End Sub

    ''' <summary>
    ''' Returns True only when a chosen file passes every check and SetupLab loads it.
    ''' CheckSingleSite may stop a single-lab licence from switching files. Files whose names
    ''' contain "qmmaster" or "lablist" in any case are refused, and cFileCheck must accept the
    ''' file. Any open child windows are disposed before loading.
    ''' </summary>
    Public Function OpenFile() As Boolean
        If Not CheckSingleSite() Then Return False
        ' Set the Initial Directory, Filter, and FilterIndex properties.
        If pubSettings.DataFolder <> "" Then
            OpenFileDialog1.InitialDirectory = pubSettings.DataFolder
        Else
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.CurrentDirectory
        End If
        OpenFileDialog1.Filter = "data files (*.mdb)|*.mdb"

        ' Call the ShowDialog method to show the dialog box.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' Guards against an OK result with no file name; the function then returns its default
            ' value, False.
            If OpenFileDialog1.FileName = "" Then
                Exit Function
            End If
            'get file version to check type of this file
            'LABLIST file does not have a version table
            If OpenFileDialog1.FileName.ToLower.Contains("qmmaster") OrElse OpenFileDialog1.FileName.ToLower.Contains("lablist") Then
                MessageBox.Show("Cannot open this file", "Incorrect file", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Dim myconnection As DataConnect = New DataConnect(OpenFileDialog1.FileName)

            Dim cCheck As cFileCheck
            cCheck = New cFileCheck
            'fiilecheck is a CPU intensive check designed to confirm that the file hasn't been messed with so that
            'a user can 'activate' their annual license
            If Not cCheck.FileCheck(myconnection.oleConnection) Then
                cCheck = Nothing
                Return False
            Else
                cCheck = Nothing
            End If
            myconnection = Nothing

            ' Child windows and the cached lab details form belong to the previous lab, so they
            ' are disposed before SetupLab switches the connection.
            CloseHistory()
            myLabDetails = Nothing
            If SetupLab(OpenFileDialog1.FileName) Then
                Me.Select()
                ' Only multi-lab licences add the file to the lab list and rebuild the menu;
                ' SetupLab has already stored the file name on success, and the assignment below
                ' repeats it.
                If pubSettings.LabType > 1 Then
                    'add to file list
                    AddFileToList(OpenFileDialog1.FileName)
                    LabMenu()
                End If
                pubSettings.FileName = OpenFileDialog1.FileName
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Private Sub MenuItemDataFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDataFolder.Click
        FindFolder()
    End Sub

    ''' <summary>
    ''' Offers a folder choice that becomes pubSettings.DataFolder only when the user confirms with
    ''' OK. With no saved folder, the dialog is seeded with a labdata folder under My Documents,
    ''' created if missing. A failed creation ends without showing the dialog. When the OS name
    ''' contains "vista", only an advice message is shown and the dialog opens without a preset
    ''' path.
    ''' </summary>
    Public Sub FindFolder()
        Dim myProfLocation As String
        FolderBrowserDialog1.Description = "Select or create the default folder to store your data files. If multiple users: This should be a location available to all users."
        If pubSettings.DataFolder <> "" Then
            FolderBrowserDialog1.SelectedPath = pubSettings.DataFolder
        Else
            If My.Computer.Info.OSFullName.ToLower.Contains("vista") Then
                MessageBox.Show("Information for Vista users: Use one of the new documents folders for storing your lab data", "Vista", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else             'set the default folder to ...\my documents\labData
                myProfLocation = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\labdata"
                If Not My.Computer.FileSystem.DirectoryExists(myProfLocation) Then
                    'Create new directory
                    Try
                        My.Computer.FileSystem.CreateDirectory(myProfLocation)
                    Catch ex As Exception
                        MessageBox.Show("Error code: M0005", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
                End If
                FolderBrowserDialog1.SelectedPath = myProfLocation
            End If
        End If


        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            'use the selected path
            pubSettings.DataFolder = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub MenuItemLabDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLabDetails.Click
        LabDetails(False)
    End Sub

    ''' <summary>
    ''' Reuses one lab details form, recreating it after it has been disposed. bShow True opens it
    ''' modally, as used after creating a file or when details are missing; False shows it modeless
    ''' and brings it forward.
    ''' </summary>
    Private Sub LabDetails(ByVal bShow As Boolean)
        If Not CheckLab() Then Exit Sub

        If IsNothing(myLabDetails) Then
            myLabDetails = New frmLabDetails
        End If
        If myLabDetails.IsDisposed Then myLabDetails = New frmLabDetails
        If bShow Then
            ' ShowDialog cannot be used on a form that is already visible, so a modeless instance
            ' left open is hidden first.
            myLabDetails.Visible = False
            myLabDetails.ShowDialog()
        Else
            myLabDetails.Show()
            myLabDetails.WindowState = FormWindowState.Normal
            myLabDetails.Activate()
        End If
    End Sub

    Private Sub MenuItemNewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemNew.Click
        NewFileSetup()
    End Sub

    ''' <summary>
    ''' Runs the new-file dialog with the main grid window hidden, then loads the new file. The grid
    ''' window is made visible again on every path, whether the dialog is cancelled or loading
    ''' fails. If no data folder is set, the folder picker runs first. CheckLabDetails(False) always
    ''' opens the details form modally before SetupLab loads the file named in pubSettings.FileName.
    ''' </summary>
    Public Function NewFileSetup() As Boolean
        If Not CheckSingleSite() Then Return False

        CloseHistory()

        'set data folder if necessary
        If pubSettings.DataFolder = "" Then
            FindFolder()
        End If
        myfrmMain.Visible = False
        If NewFile() Then
            Me.Text = "zalmeRo"
            LabMenu()
            'check details
            CheckLabDetails(False)
            If SetupLab(pubSettings.FileName) Then
                myfrmMain.Visible = True
                Return True
            Else
                myfrmMain.Visible = True
                Return False
            End If

        Else
            myfrmMain.Visible = True
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True when the new-file dialog ends with OK; multi-lab licences also offer to add the
    ''' created file to the lab list and rebuild the menu.
    ''' </summary>
    Public Function NewFile() As Boolean
        Dim myfrmNewFile As New frmNewFile
        Dim ret As DialogResult
        ret = myfrmNewFile.ShowDialog()
        If ret = DialogResult.OK Then
            frmMain.Visible = False
            If pubSettings.LabType > 1 Then
                AddFileToList(myfrmNewFile.FileName)
                LabMenu()
            End If

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A licence with LabType below 2 that already has a file asks for confirmation before another
    ''' file is opened or created. For example, LabType 1 with a file set and the answer No returns
    ''' False; LabType 2 or an empty file name always returns True.
    ''' </summary>
    Private Function CheckSingleSite() As Boolean
        Dim Ret As DialogResult

        'check license
        If pubSettings.LabType < 2 AndAlso pubSettings.FileName <> "" Then
            'presently only allowing one lab file per install -- until bug-tested
            Ret = MessageBox.Show("Your software license allows one lab file: Do you want to continue?", "New file", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Ret = DialogResult.No Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' A Nothing pubDataConnect means no lab file has been loaded yet; SetupLab sets it only after
    ''' the version check succeeds.
    ''' </summary>
    Private Function CheckLab() As Boolean
        If IsNothing(pubDataConnect) Then
            MessageBox.Show("No lab data." & ControlChars.CrLf & _
                "Select File New on the main menu to specify lab data", _
                "No lab data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' LabType doubles as the maximum number of labs: with LabType 2 and two labs already listed,
    ''' adding is refused with a message.
    ''' </summary>
    Private Function CheckLabCount(ByVal sCaption As String) As Boolean
        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList()
        End If
        Dim labCount As Integer = myLabList.LabCount
        If labCount >= pubSettings.LabType Then
            MessageBox.Show("Sorry: Your license does not allow adding more labs", sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub MenuItemMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemMemo.Click
        Dim myMemo As New frmMemo
        myMemo.Show()

    End Sub


#Region "helper functions"
    ''' <summary>
    ''' Returns False when the licence limit is reached, when the path is already listed (exact
    ''' string match on LabFile), or when the user declines. In the decline case the Labs menu
    ''' checks are also cleared. After a Yes it returns True even if the file's lab details cannot
    ''' be opened or AddLab2List rejects the entry; only a successful add saves the lab settings.
    ''' </summary>
    Private Function AddFileToList(ByVal fileName As String) As Boolean
        'add a file to the labs list
        Dim ret As DialogResult
        Dim myfile As String
        Dim myLabs As DataView
        Dim myID As String
        Dim btmp As Boolean
        Dim mydetails As DataLabDetails
        Dim myconnect As DataConnect
        Dim myname As String
        Dim L As Integer

        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList()
        End If
        Dim labCount As Integer = myLabList.LabCount
        ' Same limit rule as CheckLabCount, but silent: with LabType 3 and three labs listed,
        ' nothing is added and no prompt appears.
        If labCount >= pubSettings.LabType Then
            Return False
        End If
        myLabs = myLabList.Labs

        'check if exists:
        For L = 0 To myLabs.Table.Rows.Count - 1
            myfile = myLabs.Table.Rows(L)("LabFile").ToString
            If myfile = fileName Then Return False
        Next

        'add to list
        ret = MessageBox.Show("Add file to the labs menu list?", "Add to lab list", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret = DialogResult.Yes Then

            myconnect = New DataConnect(fileName)
            mydetails = New DataLabDetails(myconnect.oleConnection)
            If mydetails.OpenLabData Then
                myID = mydetails.LabID
                myname = ""
                btmp = myLabList.AddLab2List(myID, mydetails.LabName, fileName, myname)
                If Not btmp Then
                    ' Only when the file carries an empty lab ID is a warning shown, using
                    ' whatever text myname holds after AddLab2List; other rejections are taken as
                    ' the lab already being in the list.
                    If myID = "" Then
                        MessageBox.Show(myname, "Duplicate ID", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    'lab already in list 
                Else
                    myLabList.SaveLabSettings()
                End If
            End If
        Else
            'remove menu item selection
            LabMenuCheckClear()
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' With bQuery False the details form is simply shown modally. With bQuery True the current
    ''' file's details are read, and the function returns True only when contact name, email address
    ''' and lab ID are all non-empty. Every other path, including after the user edits the details,
    ''' ends with the function's default False.
    ''' </summary>
    Private Function CheckLabDetails(ByVal bQuery As Boolean) As Boolean
        If Not bQuery Then
            LabDetails(True)
        Else
            Dim myLabDetails As New DataLabDetails(pubDataConnect.oleConnection)
            Dim Ret As DialogResult

            myLabDetails.OpenLabData()

            If myLabDetails.ContactName = "" OrElse myLabDetails.EmailAddress = "" OrElse myLabDetails.LabID = "" Then
                Ret = MessageBox.Show("Insufficient lab details." & _
            ControlChars.CrLf & "Contact name, Lab id, Email address are required" & _
            ControlChars.CrLf & "Do you wish to add lab information?", "Lab information", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If Ret = DialogResult.Yes Then
                    LabDetails(True)
                Else
                    Return False
                End If
            Else
                Return True
            End If

        End If
    End Function
#End Region


    Private Sub AdjustmentFactorsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdjustmentFactorsToolStripMenuItem.Click
        Dim myAdjForm As New frmAdjustments

        myAdjForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds the status bar in code. The first two panels share spare width (Spring) and are
    ''' rewritten by StatusUpdate with the lab and equipment summary and the status text. The third
    ''' sizes to its content and shows the date, with the time of creation as its tooltip.
    ''' </summary>
    Private Sub CreateMyStatusBar()
        'statusBar1 
        statusBar1 = New System.Windows.Forms.StatusBar()
        'statusBarPanel1 
        panel1 = New System.Windows.Forms.StatusBarPanel()
        'statusBarPanel2 
        panel2 = New System.Windows.Forms.StatusBarPanel()
        'statusBarPanel3 
        panel3 = New System.Windows.Forms.StatusBarPanel()

        ' Initialize statusBarPanel1.
        panel1.BorderStyle = StatusBarPanelBorderStyle.Sunken
        panel1.Text = "Ready..."
        panel1.AutoSize = StatusBarPanelAutoSize.Spring

        ' Initialize statusBarPanel2.
        panel2.BorderStyle = StatusBarPanelBorderStyle.Sunken
        panel2.Text = ""
        panel2.AutoSize = StatusBarPanelAutoSize.Spring

        ' Initialize statBarPanel3.
        panel3.BorderStyle = StatusBarPanelBorderStyle.Raised
        panel3.ToolTipText = Now.ToShortTimeString
        panel3.Text = Today.ToLongDateString()
        panel3.AutoSize = StatusBarPanelAutoSize.Contents

        ' Display the status bar panels.
        statusBar1.ShowPanels = True

        ' Add the status bar panels to the status bar.
        statusBar1.Panels.Add(panel1)
        statusBar1.Panels.Add(panel2)
        statusBar1.Panels.Add(panel3)

        ' Add the status bar to the form.
        Controls.Add(statusBar1)

    End Sub

    ''' <summary>
    ''' Raised by the data entry form when readings are saved. The matching grid row is refreshed
    ''' first, and when bChart is set a chart opens for the grid's currently selected row. Every
    ''' open chart or history window for the same equipment is then redrawn, whatever its control
    ''' strip.
    ''' </summary>
    Private Sub locfrmDensInput_SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer, ByVal bChart As Boolean) Handles locfrmDensInput.SaveUpdate
        UpdateEquipment(iEquipID, iCSID)
        If bChart Then ShowChart(myfrmMain.selectedRow)

        'reset any charts opened for this equip id
        Dim frmc As frmChart1
        Dim frmh As frmHistory
        For Each frmc In arrlistCharts
            If frmc.EquipID = iEquipID Then
                frmc.ReDraw()
                frmc.Activate()
            End If
        Next
        For Each frmh In arrlistHistory
            If frmh.EquipID = iEquipID Then
                frmh.Redraw()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Attached in ShowChart; dropping the closed form keeps CheckDuplicateForm from matching a
    ''' window that no longer exists.
    ''' </summary>
    Private Sub locfrmChart_CloseChart(ByVal frm As frmChart1)
        arrlistCharts.Remove(frm)
    End Sub

    Private Sub locfrmHistory_CloseHistory(ByVal frm As frmHistory)
        arrlistHistory.Remove(frm)
    End Sub

    ''' <summary>
    ''' Disposes every MDI child whose Name is not "frmMain", then closes the lab details form and
    ''' disposes the memo form's default instance. Callers run it before switching or reloading a
    ''' lab, so no window keeps showing the old file's data.
    ''' </summary>
    Private Sub CloseHistory()
        'close all child forms & history
        Dim mform As Form
        ' MdiChildren returns a copy of the child array, so disposing forms inside the loop does
        ' not disturb the iteration.
        For Each mform In MdiChildren
            If mform.Name <> "frmMain" Then mform.Dispose()
        Next
        If Not IsNothing(myLabDetails) Then
            myLabDetails.Close()
            myLabDetails = Nothing
        End If
        frmMemo.Dispose()

    End Sub

    ''' <summary>
    ''' Chart and history saves both recompute the affected grid row and repaint the grid.
    ''' </summary>
    Private Sub locfrmChart_SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer)
        UpdateEquipment(iEquipID, iCSID)
        myfrmMain.dgvMain.Refresh()
    End Sub

    Private Sub locfrmHistory_SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer)
        UpdateEquipment(iEquipID, iCSID)
        myfrmMain.dgvMain.Refresh()
    End Sub


    ''' <summary>
    ''' After activation from the About form, registration is verified again, the grid is reloaded
    ''' if visible, and the lab menu is rebuilt from the current pubSettings.LabType.
    ''' </summary>
    Private Sub myfrmAbout_ActivateUpdate() Handles myfrmAbout.ActivateUpdate
        'update activated
        Dim myReg As QCRegister.clsRegister
        Dim ColReg As String = ""

        myReg = New QCRegister.clsRegister
        myReg.verifyRegistration(ColReg)
        myReg = Nothing
        'refresh screen if necessary
        If myfrmMain.Visible Then
            myfrmMain.setupdata()
        End If
        LabMenu()
    End Sub

    ''' <summary>
    ''' Runs before the window is shown: status bar, plugin menus (errors ignored) and the Labs menu
    ''' are set up, and the saved window state is restored. Loading a lab is left to the Shown
    ''' handler, because frmMain is created there.
    ''' </summary>
    Private Sub MDIParentQC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MessagesToolStripMenuItem.Visible = pubSettings.webMessage
        'setup the plugins
        CreateMyStatusBar()
        Try
            Me.getPlugins()
        Catch ex As Exception
            'no plugins - exit function
        End Try

        LabMenu()
        MenuStrip.Visible = True
        Me.WindowState = My.Settings.windowStart

    End Sub

    Private Sub MDIParentQC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Undoes the zero opacity set in the constructor; DoEvents lets the window paint before
        ' the possibly slow lab load.
        Opacity = 100
        Application.DoEvents()

        ' The main grid window must exist before SetupLab, which touches myfrmMain.dgvMain in all
        ' of its branches.
        myfrmMain = New frmMain
        myfrmMain.MdiParent = Me
        'start the main form
        If SetupLab(pubSettings.FileName) Then
            ToolStripMenuItemData.Enabled = Not IsNothing(dtMain) AndAlso dtMain.Rows.Count > 0
            ' The timer ticks every 30000 ms (30 seconds); automatic sending is armed at start-up
            ' only for LabType 1 with AutoSend on.
            timWebUpdate.Interval = 30000
            If pubSettings.LabType = 1 Then
                timWebUpdate.Enabled = pubSettings.AutoSend
            Else
                timWebUpdate.Enabled = False
            End If
        Else
            MessageBox.Show("The data file cannot be opened.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Clearing the stored file name means the next start goes through the "No data file
            ' specified" prompt in SetupLab.
            pubSettings.FileName = ""
            ToolStripMenuItemData.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Persists the window state and both settings stores on close.
    ''' </summary>
    Private Sub MDIParentQC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.windowStart = WindowState
        pubSettings.SaveSettings()
        My.Settings.Save()
        locDataMain = Nothing

    End Sub

    ''' <summary>
    ''' Opens a history window only for rows with a control strip and at least one monitor reading;
    ''' a window already open for the same equipment and control strip is activated instead. The
    ''' form is added to arrlistHistory before it is shown, so a Show failure must remove it again
    ''' and dispose it.
    ''' </summary>
    Public Sub ShowHistory(ByVal myRow As dsMain.MainRow)
        Dim myfrmHistory As frmHistory
        Dim iEquipID As Integer
        Dim iMonitors As Integer

        If IsNothing(myRow) Then Exit Sub
        If myRow.IsControlStripIDNull Then Exit Sub
        iEquipID = myRow.EquipmentID
        If myRow.IsMonitorsNull Then
            iMonitors = 0
        Else
            iMonitors = myRow.Monitors
        End If

        If iMonitors = 0 Then Exit Sub
        If CheckDuplicateFormHistory(iEquipID, myRow.ControlStripID) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        myfrmHistory = New frmHistory(iEquipID, myRow.Name, _
                myRow.ControlStripID, myRow.CSName, myRow.LastMonDate)
        Try
            arrlistHistory.Add(myfrmHistory)
        Catch ex As Exception
            MessageBox.Show("Error code: M0006", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' These handlers keep the grid and the tracking list in step: SaveUpdate refreshes the
        ' row, CloseHistory removes the list entry.
        AddHandler myfrmHistory.SaveUpdate, AddressOf Me.locfrmHistory_SaveUpdate
        AddHandler myfrmHistory.CloseHistory, AddressOf Me.locfrmHistory_CloseHistory
        myfrmHistory.MdiParent = Me
        Try
            myfrmHistory.Show()
        Catch ex As Exception
            arrlistHistory.Remove(myfrmHistory)
            myfrmHistory.Dispose()
            MessageBox.Show("Error code: M0007", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Matches on both EquipID and CSID, so one equipment can have a separate history window per
    ''' control strip; a match is activated as a side effect.
    ''' </summary>
    Private Function CheckDuplicateFormHistory(ByVal iequipID As Integer, ByVal icid As Integer) As Boolean
        Dim myForm As Form

        For Each myForm In arrlistHistory
            If CType(myForm, frmHistory).EquipID = iequipID AndAlso CType(myForm, frmHistory).CSID = icid Then
                myForm.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Opens the data entry form for one grid row after several gates. A null aim source stops with
    ''' a message. A licence reminder appears once per session when Registered equals 6. An
    ''' AimsSourceID of 0 offers the new-aim wizard instead. A data entry form already visible is
    ''' activated instead of opening a second one.
    ''' </summary>
    Public Sub ReadStrip(ByVal rw As dsMain.MainRow)
        Dim iEquipID As Integer
        Dim iCSID As Integer
        Dim naim As Integer
        Dim d As Date?


        If rw.IsAimsSourceIDNull Then
            MessageBox.Show("No aim has been assigned to this equipment." & ControlChars.CrLf & _
            "Click Setup, Aims on the menu to set an aim", "No aim", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' expReminder is set after the first display, so later reads in the same settings session
        ' skip the message.
        If pubSettings.Registered = 6 AndAlso pubSettings.expReminder = False Then
            MessageBox.Show("Your software license will expire soon." & ControlChars.CrLf & _
            "Contact support to update your license", "License expiry", MessageBoxButtons.OK, MessageBoxIcon.Information)
            pubSettings.expReminder = True
        End If

        iEquipID = rw.EquipmentID
        naim = rw.AimsSourceID
        iCSID = rw.ControlStripID
        If rw.IsLastMonDateNull Then
            ' Assigning Nothing to the nullable date leaves it without a value, which is passed to
            ' the entry form when no monitoring date exists.
            d = Nothing
        Else
            d = rw.LastMonDate
        End If
        If naim = 0 Then
            Dim mret As DialogResult
            mret = MessageBox.Show("Setup new aim?", "No aim", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If mret = DialogResult.Yes Then
                Dim myDefNPR As String = rw.NPR
                myAimsWizard = New frmAimsWizard1(True, myDefNPR)
                myAimsWizard.ShowDialog()
                myAimsWizard = Nothing

            End If
            Exit Sub
        End If

        If iEquipID > -1 Then
            If Not IsNothing(locfrmDensInput) AndAlso locfrmDensInput.Visible Then
                locfrmDensInput.Activate()
                MessageBox.Show("Data entry form already open", "Read control strip", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            ' The last argument is computed by CheckDuplicateForm, which also activates an open
            ' chart for this equipment and control strip; the flag tells the entry form whether
            ' such a chart already exists.
            locfrmDensInput = New frmDensInput(pubSettings.LabName, iEquipID, iCSID, naim, d, CheckDuplicateForm(iEquipID, iCSID))

            Try
                locfrmDensInput.ShowDialog()
            Catch ex As Exception
                Cursor = Cursors.Default
                MessageBox.Show("Error code: MP1266", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Clearing the WithEvents field detaches SaveUpdate; saves made while the dialog
                ' was open were already handled by locfrmDensInput_SaveUpdate.
                locfrmDensInput = Nothing
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Opens a chart window as an MDI child for the row's equipment and control strip, unless one
    ''' is already open, in which case it is activated. The equipment label comes from
    ''' pubSettings.nprName for the row's NPR, and the row's Name is passed as the control strip
    ''' caption. A chart is tracked in arrlistCharts from just before Show.
    ''' </summary>
    Public Sub ShowChart(ByVal rw As dsMain.MainRow)
        Dim myfrmChart As frmChart1
        Dim iEquipID As Integer
        Dim iCSID As Integer
        Dim sEquipname As String
        Dim sCSName As String
        Dim npr As String = rw.NPR
        sCSName = rw.Name


        'check if chart currently open - if so, activate it, and leave
        If CheckDuplicateForm(rw.EquipmentID, rw.ControlStripID) Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        iEquipID = rw.EquipmentID
        iCSID = rw.ControlStripID

        sEquipname = ""
        sEquipname = pubSettings.nprName(npr)

        Try
            myfrmChart = New frmChart1(pubSettings.LabName, iEquipID, iCSID, sEquipname, sCSName, rw.LastMonDate)
            myfrmChart.MdiParent = Me
        Catch ex As Exception
            MessageBox.Show("Error code: M1351", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cursor = Cursors.Default
            Exit Sub
        End Try
        arrlistCharts.Add(myfrmChart)
        'handle event
        AddHandler myfrmChart.SaveUpdate, AddressOf Me.locfrmChart_SaveUpdate
        AddHandler myfrmChart.CloseChart, AddressOf Me.locfrmChart_CloseChart
        ' If Show fails, the chart is removed from arrlistCharts and disposed.
        Try
            myfrmChart.Show()
        Catch ex As Exception
            arrlistCharts.Remove(myfrmChart)
            myfrmChart.Dispose()
            MessageBox.Show("Error code: M1351", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Checks arrlistCharts by EquipID and CSID and activates the first match; returning True tells
    ''' ShowChart and ReadStrip that a chart exists.
    ''' </summary>
    Private Function CheckDuplicateForm(ByVal equipID As Integer, ByVal csid As Integer) As Boolean
        Dim i As Integer
        'check for valid histor
        For i = 0 To arrlistCharts.Count - 1

            If CType(arrlistCharts.Item(i), frmChart1).EquipID = equipID AndAlso _
            CType(arrlistCharts.Item(i), frmChart1).CSID = csid Then
                arrlistCharts.Item(i).Activate()
                Return True
            End If

        Next
        Return False

    End Function

    ''' <summary>
    ''' Loads a lab file and returns True once the file is connected and displayed, even if the user
    ''' declines the follow-up equipment, densitometer or aim prompts. Several paths re-enter the
    ''' loading cycle. NewFileSetup, upgrade, and the equipment setup branch each call SetupLab
    ''' again, so a single call can load the file more than once. An empty name disables the Setup,
    ''' Aims and Data menus and offers to create a file.
    ''' </summary>
    Private Function SetupLab(ByVal FName As String) As Boolean

        Dim myVersion As dataVersion

        'save the current state of The lab to settings
        'choose the file name of the lab to open
        If FName = "" Then
            ToolStripMenuItemSetup.Enabled = False
            ToolStripMenuItemAims.Enabled = False
            ToolStripMenuItemData.Enabled = False

            myfrmMain.dgvMain.Visible = False
            Dim smsg As String
            smsg = "No data file specified." & ControlChars.CrLf & _
            "The data file stores all the settings for your lab, such as equipment and aim specifications."
            smsg = smsg & ControlChars.CrLf & ControlChars.CrLf & _
            "For further information: Visit online help (http://qchelp.example/help/) on the Help menu."
            smsg = smsg & ControlChars.CrLf & ControlChars.CrLf & _
            "Do you want to make a new data file?"
            Dim Ret As DialogResult
            Ret = MessageBox.Show(smsg, "No data file specified", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Select Case Ret
                Case DialogResult.Yes
                    If pubSettings.DataFolder = "" Then FindFolder()
                    Return NewFileSetup()
                Case DialogResult.No
                    MessageBox.Show("You can setup a new file by clicking New on the File menu", "New file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
            End Select
        Else
            'check file
            Try
                ' A missing file can be dropped from the lab list by its path; the menu is rebuilt
                ' and loading fails either way.
                If My.Computer.FileSystem.FileExists(FName) = False Then
                    Dim mret As DialogResult
                    mret = MessageBox.Show("Cannot find this file: " & FName & ControlChars.CrLf & "Remove from list?", "Cannot find file", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    If mret = DialogResult.Yes Then
                        'remove from list with same file name
                        If IsNothing(myLabList) Then
                            myLabList = New cLabSettings.QCLabGroups.LabsList()
                        End If
                        myLabList.RemoveLabByFile(FName)
                        'redraw list
                        LabMenu()
                        Return False
                    Else
                        Return False
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error code: M0010", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            ' A temporary connection is used only to read the file's version record;
            ' pubDataConnect is not replaced until the version matches.
            Dim dConnect As DataConnect = New DataConnect(FName)
            Try
                myVersion = New dataVersion(dConnect.oleConnection)
            Catch ex As Exception
                MessageBox.Show("Error code: M0011", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                myVersion = Nothing
                Return False
            End Try
            dConnect = Nothing
            If IsNothing(myVersion) Then
                pubSettings.FileName = ""
                Return SetupLab(FName)
            End If

            Dim bUpdatefile As Boolean = False
            Dim prevFile As String = pubSettings.FileName
            Dim prevConnect As DataConnect = pubDataConnect
            ' Version rules: -1 means the file cannot be read, and a version equal to the
            ' application's data version loads directly. A greater version is refused. A version
            ' of 1.0 cannot be upgraded, and any other positive version goes to upgrade. Anything
            ' else reports missing data. For example, if the application's data version is 4, a
            ' file at 3 is offered an upgrade and a file at 5 is refused.
            If myVersion.Version = -1 Then
                MessageBox.Show("Cannot open the data file: " & FName & "It may be in located in another users folder or invalid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf myVersion.Version = My.Application.QCDataVersion Then
                pubDataConnect = Nothing

                pubDataConnect = New DataConnect(FName)
                Try
                    ' A file with no registration code is stamped with this site's code. The
                    ' Ownership menu appears only when the file's code differs from the site's.
                    If myVersion.Register = "" Then
                        myVersion.Register = pubSettings.RegCode
                    End If
                    pubSettings.fileCode = myVersion.Register
                    If pubSettings.RegCode = pubSettings.fileCode Then
                        OwnershipToolStripMenuItem.Visible = False
                    Else
                        OwnershipToolStripMenuItem.Visible = True
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error code: M1438", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    myVersion = Nothing
                End Try

            Else

                If myVersion.Version > My.Application.QCDataVersion Then
                    MessageBox.Show(FName & ControlChars.CrLf & "This file is for a later version software and cannot be loaded", "Later version", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                ElseIf myVersion.Version = 1.0 Then
                    Dim mymsg As String = "Sorry, this version data file cannot be upgraded by this software:" & ControlChars.CrLf & FName
                    mymsg = mymsg & ControlChars.CrLf & "Contact Alex Morgan to upgrade this file."
                    MessageBox.Show(mymsg, "Upgrade", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                ElseIf myVersion.Version > 0 Then
                    Return upgrade(FName, myVersion.Version)
                Else
                    MessageBox.Show("A file is missing and data cannot be upgraded" & ControlChars.CrLf & "No data will be available", "Data upgrade required")
                    Return False
                End If

            End If

            ' From here the file is treated as current; pubSettings.FileName is updated so
            ' SetupData reads the same file.
            If pubSettings.FileName <> FName Then
                pubSettings.FileName = FName
            End If
            'check for index fileversion (version>2)
            Dim myHasEqIndex As cCheckEqIndex
            myHasEqIndex = New cCheckEqIndex(FName)
            pubSettings.hasEquipIndex = myHasEqIndex.hasIndexTable
            myHasEqIndex = Nothing

            'populate the display
            'SetupData returns true if successfully set up
            If Not SetupData() Then
                'there's a problem loading this lab
                Try
                    myVersion = New dataVersion(pubDataConnect.oleConnection)
                Catch ex As Exception
                    MessageBox.Show("Error code: M1461", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    myVersion = Nothing
                    Return False
                Finally
                    pubSettings.FileName = prevFile
                    pubDataConnect = prevConnect
                End Try
                Dim msg As String
                msg = "Error in data file: "
                msg = msg & ControlChars.CrLf & "The file is invalid."
                msg = msg & ControlChars.CrLf & "Do you wish to rebuild it?"

                Dim myric As DialogResult
                myric = MessageBox.Show(msg, "Data Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If myric = DialogResult.Yes Then
                    Return upgrade(FName, myVersion.Version)
                End If
                Return False
            Else
                myfrmMain.setupdata()
                myfrmMain.Show()

                ' An empty equipment table leaves only the Setup menu enabled; after equipment
                ' setup the whole load runs again so the grid and menus reflect the new rows.
                If dtMain.Rows.Count = 0 Then

                    ToolStripMenuItemSetup.Enabled = True
                    myfrmMain.dgvMain.Visible = False
                    Dim Ret As DialogResult
                    Ret = MessageBox.Show("There is no equipment defined for this lab: " & locLabName & ControlChars.CrLf & " Setup equipment?", "No equipment", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Ret = DialogResult.Yes Then
                        SetupEquipment()
                        Return SetupLab(pubSettings.FileName)
                    End If
                Else

                    'a densitometer can be connected: Setup comm ports
                    If pubSettings.EnableCom AndAlso pubSettings.Port = "" Then
                        Dim myret As DialogResult
                        myret = MessageBox.Show("Do you want to setup your densitometer?" & ControlChars.CrLf & " You can setup the densitometer at any time by clicking Densitometer on the Setup menu", "Densitometer", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If myret = DialogResult.Yes Then
                            DensitometerSetup()
                        End If
                    End If

                    Dim myCountAims As QCAims.QCAims.CountAims
                    myCountAims = New QCAims.QCAims.CountAims(pubSettings.FileName)
                    Dim t As Integer

                    t = myCountAims.countAims()
                    ' countAims returns 0 for no aims, which offers the new-aim wizard, and -1 on
                    ' a data access error; other counts need no action.
                    Select Case t
                        Case 0
                            'no aims
                            Dim myret As DialogResult
                            myret = MessageBox.Show(" No aims specified. Do you want to setup a new aim?" & ControlChars.CrLf & " You can setup a new aim at any time by clicking New aim on the Setup menu", pubSettings.LabName & " No aims", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                            If myret = DialogResult.Yes Then
                                NewAim()
                            End If
                        Case -1
                            MessageBox.Show("Error encountered while accessing data file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Select
                    myCountAims = Nothing
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Asks before upgrading, with No as the default button. While upgrading, the grid is hidden
    ''' and the Aims and Data menus are disabled; DoEvents lets that repaint before the work starts.
    ''' A successful upgrade reloads the file through SetupLab; a failure restores the grid and
    ''' menus and returns False.
    ''' </summary>
    Private Function upgrade(ByVal FName As String, ByVal version As Single) As Boolean
        Dim ret As DialogResult
        ret = MessageBox.Show("Upgrade this file to latest data format?" & vbCrLf & FName, _
            "Upgrade", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2)
        If ret = Windows.Forms.DialogResult.Yes Then

            'reset screen.
            myfrmMain.dgvMain.Visible = False
            ToolStripMenuItemAims.Enabled = False
            ToolStripMenuItemData.Enabled = False
            Application.DoEvents()
            'upgrade the file
            Dim myfrmup As frmUpgrade
            myfrmup = New frmUpgrade
            myfrmup.Show()
            Dim msg As String
            msg = ""
            If myfrmup.Upgrade(FName, version) = True Then
                myfrmup.Close()
                'try again
                Return SetupLab(FName)
            Else
                MessageBox.Show("The upgrade procedure failed: Contact support at support-desk.example" & ControlChars.CrLf & "This data will still be available by re-installing the previous working software version.", "Failed upgrade", MessageBoxButtons.OK, MessageBoxIcon.Error)
                myfrmMain.dgvMain.Visible = True
                ToolStripMenuItemAims.Enabled = True
                ToolStripMenuItemData.Enabled = True
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Raised by the file manager dialog to load the lab now named in pubSettings.FileName; old
    ''' child windows are disposed first.
    ''' </summary>
    Private Sub myfrmFile_LoadFile() Handles myfrmFile.LoadFile
        CloseHistory()
        SetupLab(pubSettings.FileName)
    End Sub

    ''' <summary>
    ''' Writes the lab name and the selected equipment's summary to the first two status panels.
    ''' With no grid selection, only the lab name and "No equipment selected" are shown. A null
    ''' Status counts as 2 and a null Monitors as 0. For example, Status 1 with 4 monitors on
    ''' equipment "Press A" shows "Lab, Press A: 4 Results:  " and "Needs attention". Status values
    ''' outside 0 to 2 leave the second panel empty.
    ''' </summary>
    Public Sub StatusUpdate(ByVal myRow As dsMain.MainRow)

        If myfrmMain.dgvMain.SelectedRows.Count = 0 Then

            statusBar1.Panels(0).Text = locLabName
            statusBar1.Panels(1).Text = "No equipment selected"
            Exit Sub
        End If

        Dim iMonitors As Integer
        Dim iStatus As Integer ' short
        Dim sStatStr As String
        If myRow.IsStatusNull Then
            iStatus = 2
        Else
            iStatus = myRow.Status
        End If

        If myRow.IsMonitorsNull Then
            iMonitors = 0
        Else
            iMonitors = myRow.Monitors
        End If

        ' buttonsEnabled follows whether the selected row has any monitor readings.
        If iMonitors = 0 Then
            buttonsEnabled = False
        Else
            buttonsEnabled = True
        End If

        sStatStr = ""
        Select Case iStatus
            Case 0
                sStatStr = "OK"
            Case 1
                sStatStr = "Needs attention"
            Case 2
                sStatStr = "Needs urgent attention"
        End Select
        Try
            statusBar1.Panels(0).Text = locLabName & ", " & _
                myRow.Name & ": " & CStr(iMonitors) & " Results:  "
            statusBar1.Panels(1).Text = sStatStr
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads lab details and the main table for pubSettings.FileName through pubDataConnect. It
    ''' returns False when either cannot be read, and SetupLab then restores the previous file.
    ''' bSettingUp is True during the reload, so LabDetailsUpdated does not rebuild the menu. The
    ''' Setup, Aims and Data menus start disabled and are re-enabled from the row count at the end.
    ''' An empty file name is delegated to SetupLab("").
    ''' </summary>
    Public Function SetupData() As Boolean
        Dim labDetailsData As DataLabDetails
        Dim sLabID As String

        bSettingUp = True

        Dim sFName As String = pubSettings.FileName
        ToolStripMenuItemSetup.Enabled = False
        ToolStripMenuItemAims.Enabled = False
        ToolStripMenuItemData.Enabled = False
        If sFName = "" Then
            Return SetupLab(sFName)
        End If
        buttonsEnabled = False

        'check for existance of the dbLabDetails: If not create table in dbLab
        labDetailsData = New DataLabDetails(pubDataConnect.oleConnection)
        If Not labDetailsData.OpenLabData() Then
            labDetailsData = Nothing
            bSettingUp = False
            MessageBox.Show("Cannot open the data file: " & sFName, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'File is now invalid:
            Return False
        End If
        ' The lab ID and name are copied into pubSettings so other forms and the web send use the
        ' values of the file just opened.
        sLabID = labDetailsData.LabID
        pubSettings.LabID = sLabID

        locLabName = labDetailsData.LabName
        pubSettings.LabName = locLabName
        Me.Text = "zalmeRo - " & locLabName
        locDataMain = Nothing

        locDataMain = New MainData.DataMain(pubSettings.FileName)

        If IsNothing(dtMain) Then dtMain = New dsMain.MainDataTable()
        dtMain.Clear()

        ' The table is replaced by the one returned from DataMain, so the cleared instance above
        ' is discarded; a Nothing result means the file could not be read.
        dtMain = locDataMain.MainDataTable()
        If IsNothing(dtMain) Then
            bSettingUp = False
            MessageBox.Show("Cannot open the data file: " & sFName, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'File is now invalid:
            Return False
        Else
            If pubSettings.LabType > 1 Then
                If IsNothing(myLabList) Then
                    myLabList = New cLabSettings.QCLabGroups.LabsList()
                End If
                ' Multi-lab licences record the access time of this file in the lab list.
                If myLabList.Count > 0 Then
                    myLabList.DateAccessed(pubSettings.FileName) = Now()
                End If
            End If
        End If
        If dtMain.Rows.Count > 0 Then
            'enable the setup equipment menu
            myfrmMain.dgvMain.Visible = True
            ToolStripMenuItemSetup.Enabled = True
            ToolStripMenuItemAims.Enabled = True
            ToolStripMenuItemData.Enabled = True
            buttonsEnabled = False
        Else
            'enable the setup equipment menu
            myfrmMain.dgvMain.Visible = False
            ToolStripMenuItemSetup.Enabled = True
        End If
        labDetailsData = Nothing
        bSettingUp = False

        Return True
    End Function

    ''' <summary>
    ''' Calls ShowChart for every grid row with at least one monitor reading; rows whose chart is
    ''' already open are only activated, so no duplicates appear.
    ''' </summary>
    Private Sub OpenAllCharts()
        Dim i As Integer 'row counter
        Dim rwv As DataRowView
        Dim mRow As dsMain.MainRow
        For i = 0 To myfrmMain.dgvMain.Rows.Count - 1
            rwv = CType(myfrmMain.dgvMain.Rows(i).DataBoundItem, DataRowView)
            mRow = CType(rwv.Row, dsMain.MainRow)
            If Not mRow.IsMonitorsNull AndAlso mRow.Monitors > 0 Then
                Me.ShowChart(mRow)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Recomputes status for every grid row that has a non-zero control strip; used after old data
    ''' is removed.
    ''' </summary>
    Public Sub UpdateEquipment()
        'assumes frmMain is loaded and has data:
        Dim rwv As DataRowView
        Dim mRow As dsMain.MainRow
        Dim DGVR As DataGridViewRow
        For Each DGVR In myfrmMain.dgvMain.Rows
            rwv = CType(DGVR.DataBoundItem, DataRowView)
            mRow = CType(rwv.Row, dsMain.MainRow)

            If Not mRow.IsControlStripIDNull AndAlso mRow.ControlStripID <> 0 Then
                UpdateEquipment(DGVR, mRow.EquipmentID, mRow.ControlStripID)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Finds the first grid row with this equipment and control strip and refreshes only that row.
    ''' </summary>
    Public Sub UpdateEquipment(ByVal iEqid As Integer, ByVal iCSID As Integer)
        'assumes frmMain is loaded and has data:
        Dim rwv As DataRowView
        Dim mRow As dsMain.MainRow
        Dim DGVR As DataGridViewRow
        For Each DGVR In myfrmMain.dgvMain.Rows
            rwv = CType(DGVR.DataBoundItem, DataRowView)
            mRow = CType(rwv.Row, dsMain.MainRow)

            If Not mRow.IsControlStripIDNull AndAlso mRow.ControlStripID <> 0 _
                    AndAlso mRow.EquipmentID = iEqid AndAlso mRow.ControlStripID = iCSID Then
                UpdateEquipment(DGVR, iEqid, iCSID)
                Return
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rewrites the row's status, monitors and LastMonDate cells from a freshly computed
    ''' MainData.Status. When no last date exists, the cell gets DBNull so the grid shows it as
    ''' empty. The status bar is then refreshed for the selected row, which may be a different row.
    ''' </summary>
    Public Sub UpdateEquipment(ByVal dgvr As DataGridViewRow, ByVal ieqID As Integer, ByVal iCSID As Integer)
        'update the status
        If IsDBNull(dgvr.Cells("ControlStripID").Value) Then Exit Sub
        Dim status1 As New MainData.Status(ieqID, iCSID)

        dgvr.Cells("status").Value = status1.m
        dgvr.Cells("monitors").Value = status1.Monitors
        If status1.LastDate.HasValue Then
            dgvr.Cells("LastMonDate").Value = status1.LastDate
        Else
            dgvr.Cells("LastMonDate").Value = DBNull.Value
        End If
        status1 = Nothing

        StatusUpdate(myfrmMain.selectedRow)
        myfrmMain.dgvMain.Refresh()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.windowStart = WindowState
        If Not IsNothing(myLabList) Then
            myLabList = Nothing
        End If
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Holds a flag only; StatusUpdate and SetupData set it, and no shown code reads it.
    ''' </summary>
    Public Property buttonsEnabled() As Boolean
        Get
            Return _buttonEnabled
        End Get
        Set(ByVal Value As Boolean)
            _buttonEnabled = Value
        End Set
    End Property
    Private _buttonEnabled As Boolean

#Region "Timer"


    ''' <summary>
    ''' Fires every 30 seconds while enabled. A send happens only when AutoSend and data2Send are
    ''' set, nothing was sent today, and the time of day has reached timeSend. At most three
    ''' application forms may be open, and more than 10 minutes must have passed since dTimerStart.
    ''' dTimerStart starts at the first tick and is reset to now whenever more forms are open. For
    ''' example, with timeSend 14:00 and ticks running since 9:00, the 14:00 tick sends at once. If
    ''' extra forms are open until 14:05, the send waits until after 14:15.
    ''' </summary>
    Private Sub timWebUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timWebUpdate.Tick
        Static dTimerStart As Date = Now
        'compare the LastSent with now() and the specified time
        If pubSettings.AutoSend AndAlso pubSettings.data2Send Then
            Dim tmStart As DateTime = pubSettings.LastSent
            If tmStart.Date < Today Then
                If Now.TimeOfDay >= My.Settings.timeSend Then
                    'only send data when no other form is open
                    Dim myCforms = My.Application.OpenForms
                    If myCforms.Count <= 3 Then
                        Dim tSpan As TimeSpan
                        tSpan = Now - dTimerStart
                        If tSpan.TotalMinutes > 10 Then
                            ' The timer is stopped during the send so further ticks cannot start a
                            ' second transfer, and it is rearmed afterwards.
                            timWebUpdate.Enabled = False

                            SendData()
                            pubSettings.data2Send = False
                            MessagesToolStripMenuItem.Visible = pubSettings.webMessage
                            'rearm the timer
                            timWebUpdate.Enabled = True
                        End If
                    Else
                        dTimerStart = Now
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uploads through the transfer status form using this site's and the file's registration
    ''' codes. LastSent is stamped whatever the transfer returns, which stops the timer retrying the
    ''' same day. A positive dRet after the call opens a memo window.
    ''' </summary>
    Private Sub SendData()
        Dim myForm As New frmTransferDataStatus
        myForm.Show()
        Dim status As Integer
        Dim dRet As Integer = 0
        status = myForm.Transfer(pubDataConnect.oleConnection, pubSettings.RegCode, pubSettings.fileCode, dRet, False)
        pubSettings.LastSent = Now
        myForm.Close()
        myForm = Nothing

        If dRet > 0 Then
            'new message received -- display it
            Dim myMemo As New frmMemo("Message from web")
            myMemo.Show()
            myMemo.WindowState = FormWindowState.Normal
        End If
    End Sub

#End Region 'Web Update

    ''' <summary>
    ''' Lab detail edits rebuild the Labs menu only when the name changed and no SetupData reload is
    ''' in progress.
    ''' </summary>
    Private Sub myLabDetails_LabDetailsUpdated(ByVal bLabNameChanged As Boolean) Handles myLabDetails.LabDetailsUpdated
        'Relevant details on the labdetails form were updated
        If Not bSettingUp Then
            If bLabNameChanged Then
                LabMenu()
            End If
        End If
    End Sub

    Private Sub GetUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetUpdatesToolStripMenuItem.Click
        frmUpdate.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItemContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemContents.Click
    End Sub

#Region "Densitometer Setup"
    Private Sub DensitometerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DensitometerToolStripMenuItem.Click
        DensitometerSetup()
    End Sub

    ''' <summary>
    ''' The Using block disposes the port form, and PortClose runs after the dialog so a port opened
    ''' while testing is released.
    ''' </summary>
    Private Sub DensitometerSetup()
        'opens the comms port form allowing the densitometer to be setup
        Using myForm As New QCSettings.frmComPort(pubSettings)
            myForm.SetupPorts(False)
            myForm.ShowDialog()
            myForm.PortClose()
        End Using

    End Sub
#End Region

    Private Sub WebBackupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebBackupToolStripMenuItem1.Click
        'process a web backup
        If pubSettings.LabType = 0 Then
            MessageBox.Show("Sorry, this feature is only available to registered users of this software", "Feature disabled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        frmWebBackup.ShowDialog()

    End Sub

    Private Sub LocalBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalBackupToolStripMenuItem.Click
        'perform a local backup
        Dim cBack As New cBackup
        cBack.Backup(False)
        cBack = Nothing

    End Sub

    ''' <summary>
    ''' Chart and history windows are disposed before deletion. If any data was removed, every grid
    ''' row's status is recomputed.
    ''' </summary>
    Private Sub RemoveOldDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveOldDataToolStripMenuItem.Click
        'delete old data
        CloseHistory()

        Dim mfrm As New frmRemoveData
        mfrm.ShowDialog()
        If mfrm.DataDeleted > 0 Then
            'refresh the main form
            UpdateEquipment()
        End If
        mfrm.Dispose()

    End Sub

    Private Sub OwnershipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OwnershipToolStripMenuItem.Click
        'change ownership of current file
        Dim msg, msg2, msg3, msg4 As String
        Dim mydv As dataVersion
        Dim mystring As String
        msg3 = pubSettings.RegCode 'my code
        msg4 = pubSettings.fileCode 'file code

        ' Equal codes mean this site already owns the file; the same confirmation and input flow
        ' runs in both cases with different wording.
        If msg3 = msg4 Then
            'current site is the file code - ie. the current file code is for this site.
            msg = "The current data file is from this site." & ControlChars.CrLf & _
            "This affects data uploaded to the zalmeRo web site" & ControlChars.CrLf & _
            "Do you wish to proceed?"
        Else
            msg = "The current data file is from another site and you wish to take ownership." & ControlChars.CrLf & _
            "This affects data uploaded to the zalmeRo web site" & ControlChars.CrLf & _
            "Do you want to take ownership of this file?"
        End If

        If MessageBox.Show(msg, "Data file ownership", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            msg2 = "This file's id is: " & pubSettings.fileCode & ControlChars.CrLf
            msg2 = msg2 & "Your sites ID is " & pubSettings.RegCode & ControlChars.CrLf
            msg2 = msg2 & "Enter this to take ownership" & ControlChars.CrLf
            msg2 = msg2 & "Cancel to make no change."

            ' The input box is prefilled with this site's code; an empty result (including Cancel)
            ' changes nothing.
            mystring = InputBox(msg2, "Data file ownership", pubSettings.RegCode)
            If mystring = "" Then
                Exit Sub
            Else
                'update the file
                mydv = New dataVersion(pubDataConnect.oleConnection)
                ' The trimmed code is written to the file's version record and read back;
                ' ownership counts as taken only when the stored value matches what was entered.
                mydv.Register = mystring.Trim
                If mydv.Register = mystring.Trim Then
                    'update local copy of the settings
                    pubSettings.updateFileReg(pubSettings.fileCode, mydv.Register, pubSettings.LabID)
                    pubSettings.fileCode = mystring.Trim
                    MessageBox.Show("Ownership suceeded", "Ownership", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Ownership failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                mydv = Nothing
            End If

        End If

    End Sub


    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click

        ' Online help is offered only when the application's "Online help" item is True and the
        ' help site answers a request.
        If My.Application.Item("Online help") = False Then
            Exit Sub
        End If

        If Not IsConnectionAvailable() Then
            MessageBox.Show("Online help not available", "Online help", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            System.Windows.Forms.Help.ShowHelp(Me, "http://www.qchelp.example/help/")
        End If
    End Sub

    ''' <summary>
    ''' Sends a request to the help site and returns True when any response arrives. Error responses
    ''' and network failures surface as exceptions and return False. The call blocks the UI until
    ''' the request completes or times out.
    ''' </summary>
    Private Function IsConnectionAvailable() As Boolean
        Dim node1 As New Uri("http://www.qchelp.example/help/")
        Dim myrequest As Net.WebRequest
        myrequest = Net.WebRequest.Create(node1)
        Try
            Dim retvalue As Net.WebResponse
            retvalue = myrequest.GetResponse()
            retvalue.Close()
            myrequest = Nothing
            Return True
        Catch ex As Exception
            myrequest = Nothing
            Return False
        End Try
    End Function

    Private Sub MessagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessagesToolStripMenuItem.Click

        ' One messages window is reused and recreated only after it has been disposed.
        If IsNothing(myMessages) OrElse myMessages.IsDisposed Then
            myMessages = New frmMessages
        End If
        myMessages.Show()

    End Sub

    ''' <summary>
    ''' The messages window may change pubSettings.webMessage, so the menu visibility is refreshed
    ''' when it signals an update.
    ''' </summary>
    Private Sub myMessages_messageUpdate() Handles myMessages.messageUpdate
        MessagesToolStripMenuItem.Visible = pubSettings.webMessage
    End Sub

    ''' <summary>
    ''' The following handlers forward frmMain's grid actions to the public methods of this window.
    ''' </summary>
    Private Sub myfrmMain_readStrip(ByVal rw As dsMain.MainRow) Handles myfrmMain.readStrip
        ReadStrip(rw)
    End Sub

    Private Sub myfrmMain_setupEquipment() Handles myfrmMain.setupEquipment
        SetupEquipment()
    End Sub

    Private Sub myfrmMain_showAims(ByVal rw As dsMain.MainRow) Handles myfrmMain.showAims
        ManageAims(rw, False)
    End Sub

    Private Sub myfrmMain_showChart(ByVal rw As dsMain.MainRow) Handles myfrmMain.showChart
        ShowChart(rw)
    End Sub

    Private Sub myfrmMain_showHistory(ByVal rw As dsMain.MainRow) Handles myfrmMain.showHistory
        ShowHistory(rw)
    End Sub

    Private Sub myfrmMain_statusUpdate(ByVal rw As dsMain.MainRow) Handles myfrmMain.statusUpdate
        StatusUpdate(rw)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Aim changes reload the grid so status columns reflect the new aim.
    ''' </summary>
    Private Sub myAimsWizard_AimsUpdate() Handles myAimsWizard.AimsUpdate
        myfrmMain.setupdata()
    End Sub

    Private Sub TrilinearChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrilinearChartsToolStripMenuItem.Click
        ' One trilinear window is reused while it exists; once disposed (for example by
        ' CloseHistory on a lab switch) the next click builds one from the current file name, lab
        ' name and LabType.
        If IsNothing(myFrmTrilinear) OrElse myFrmTrilinear.IsDisposed Then
            myFrmTrilinear = New QCTrilinearPlot.frmTrilinear( _
            pubSettings.FileName, pubSettings.LabName, pubSettings.LabType)
            myFrmTrilinear.MdiParent = Me
        End If
        myFrmTrilinear.Show()
    End Sub
End Class
