<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParentQC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParentQC))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.timWebUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItemFileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemDataFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.OwnershipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPrintSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemLabDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemMemo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemAllCharts = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemLabs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemManageLabs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemEquipment = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemAims = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNewAim = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemManageAim = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjustmentFactorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DensitometerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSend = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocalBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebBackupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ManageDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveOldDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNewWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemTileVertical = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemTileHorizontal = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemContents = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlineHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.TrilinearChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "http://qchelp.example/help"
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFileMenu, Me.ToolStripMenuItemViewMenu, Me.ToolStripMenuItemLabs, Me.ToolStripMenuItemSetup, Me.ToolStripMenuItemData, Me.ToolStripMenuItemWindows, Me.ToolStripMenuItemHelp, Me.ExitToolStripMenuItem, Me.MessagesToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.ToolStripMenuItemWindows
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.Size = New System.Drawing.Size(1009, 24)
        Me.MenuStrip.TabIndex = 29
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'ToolStripMenuItemFileMenu
        '
        Me.ToolStripMenuItemFileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNew, Me.ToolStripMenuItemOpen, Me.ToolStripMenuItemDataFolder, Me.ToolStripSeparator1, Me.OwnershipToolStripMenuItem, Me.ToolStripMenuItemPrint, Me.ToolStripMenuItemPrintPreview, Me.ToolStripMenuItemPrintSetup, Me.ToolStripSeparator2, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuItemFileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.ToolStripMenuItemFileMenu.Name = "ToolStripMenuItemFileMenu"
        Me.ToolStripMenuItemFileMenu.Size = New System.Drawing.Size(35, 20)
        Me.ToolStripMenuItemFileMenu.Text = "&File"
        '
        'ToolStripMenuItemNew
        '
        Me.ToolStripMenuItemNew.Image = CType(resources.GetObject("ToolStripMenuItemNew.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemNew.Name = "ToolStripMenuItemNew"
        Me.ToolStripMenuItemNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemNew.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemNew.Text = "&New"
        '
        'ToolStripMenuItemOpen
        '
        Me.ToolStripMenuItemOpen.Image = CType(resources.GetObject("ToolStripMenuItemOpen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemOpen.Name = "ToolStripMenuItemOpen"
        Me.ToolStripMenuItemOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemOpen.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemOpen.Text = "&Open"
        '
        'ToolStripMenuItemDataFolder
        '
        Me.ToolStripMenuItemDataFolder.Image = CType(resources.GetObject("ToolStripMenuItemDataFolder.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDataFolder.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemDataFolder.Name = "ToolStripMenuItemDataFolder"
        Me.ToolStripMenuItemDataFolder.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemDataFolder.Text = "&Data folder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(148, 6)
        '
        'OwnershipToolStripMenuItem
        '
        Me.OwnershipToolStripMenuItem.Name = "OwnershipToolStripMenuItem"
        Me.OwnershipToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OwnershipToolStripMenuItem.Text = "Ownership"
        Me.OwnershipToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Image = CType(resources.GetObject("ToolStripMenuItemPrint.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPrint.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemPrint.Text = "&Print"
        Me.ToolStripMenuItemPrint.Visible = False
        '
        'ToolStripMenuItemPrintPreview
        '
        Me.ToolStripMenuItemPrintPreview.Image = CType(resources.GetObject("ToolStripMenuItemPrintPreview.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPrintPreview.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemPrintPreview.Name = "ToolStripMenuItemPrintPreview"
        Me.ToolStripMenuItemPrintPreview.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemPrintPreview.Text = "Print Pre&view"
        Me.ToolStripMenuItemPrintPreview.Visible = False
        '
        'ToolStripMenuItemPrintSetup
        '
        Me.ToolStripMenuItemPrintSetup.Name = "ToolStripMenuItemPrintSetup"
        Me.ToolStripMenuItemPrintSetup.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemPrintSetup.Text = "Print Setup"
        Me.ToolStripMenuItemPrintSetup.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemExit.Text = "E&xit"
        '
        'ToolStripMenuItemViewMenu
        '
        Me.ToolStripMenuItemViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemLabDetails, Me.ToolStripMenuItemMemo, Me.ToolStripMenuItemAllCharts, Me.TrilinearChartsToolStripMenuItem})
        Me.ToolStripMenuItemViewMenu.Name = "ToolStripMenuItemViewMenu"
        Me.ToolStripMenuItemViewMenu.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItemViewMenu.Text = "&View"
        '
        'ToolStripMenuItemLabDetails
        '
        Me.ToolStripMenuItemLabDetails.Image = My.Resources.Resources.LabHS
        Me.ToolStripMenuItemLabDetails.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemLabDetails.Name = "ToolStripMenuItemLabDetails"
        Me.ToolStripMenuItemLabDetails.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemLabDetails.Text = "&Lab details"
        '
        'ToolStripMenuItemMemo
        '
        Me.ToolStripMenuItemMemo.Name = "ToolStripMenuItemMemo"
        Me.ToolStripMenuItemMemo.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemMemo.Text = "&Memo"
        '
        'ToolStripMenuItemAllCharts
        '
        Me.ToolStripMenuItemAllCharts.Name = "ToolStripMenuItemAllCharts"
        Me.ToolStripMenuItemAllCharts.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemAllCharts.Text = "&Clothesline charts"
        '
        'ToolStripMenuItemLabs
        '
        Me.ToolStripMenuItemLabs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemManageLabs})
        Me.ToolStripMenuItemLabs.Name = "ToolStripMenuItemLabs"
        Me.ToolStripMenuItemLabs.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItemLabs.Text = "&Labs"
        '
        'ToolStripMenuItemManageLabs
        '
        Me.ToolStripMenuItemManageLabs.Image = CType(resources.GetObject("ToolStripMenuItemManageLabs.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemManageLabs.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemManageLabs.Name = "ToolStripMenuItemManageLabs"
        Me.ToolStripMenuItemManageLabs.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItemManageLabs.Text = "&Manage labs"
        '
        'ToolStripMenuItemSetup
        '
        Me.ToolStripMenuItemSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEquipment, Me.ToolStripMenuItemAims, Me.DensitometerToolStripMenuItem, Me.ToolStripMenuItemOptions})
        Me.ToolStripMenuItemSetup.Name = "ToolStripMenuItemSetup"
        Me.ToolStripMenuItemSetup.Size = New System.Drawing.Size(47, 20)
        Me.ToolStripMenuItemSetup.Text = "&Setup"
        '
        'ToolStripMenuItemEquipment
        '
        Me.ToolStripMenuItemEquipment.Image = My.Resources.Resources.EquipmentHS
        Me.ToolStripMenuItemEquipment.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemEquipment.Name = "ToolStripMenuItemEquipment"
        Me.ToolStripMenuItemEquipment.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItemEquipment.Text = "&Equipment"
        '
        'ToolStripMenuItemAims
        '
        Me.ToolStripMenuItemAims.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNewAim, Me.ToolStripMenuItemManageAim, Me.AdjustmentFactorsToolStripMenuItem})
        Me.ToolStripMenuItemAims.Image = My.Resources.Resources.EditAims
        Me.ToolStripMenuItemAims.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemAims.Name = "ToolStripMenuItemAims"
        Me.ToolStripMenuItemAims.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItemAims.Text = "&Aims"
        '
        'ToolStripMenuItemNewAim
        '
        Me.ToolStripMenuItemNewAim.Name = "ToolStripMenuItemNewAim"
        Me.ToolStripMenuItemNewAim.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemNewAim.Text = "New aim"
        '
        'ToolStripMenuItemManageAim
        '
        Me.ToolStripMenuItemManageAim.Name = "ToolStripMenuItemManageAim"
        Me.ToolStripMenuItemManageAim.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemManageAim.Text = "Manage aim"
        '
        'AdjustmentFactorsToolStripMenuItem
        '
        Me.AdjustmentFactorsToolStripMenuItem.Name = "AdjustmentFactorsToolStripMenuItem"
        Me.AdjustmentFactorsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AdjustmentFactorsToolStripMenuItem.Text = "Adjustment factors"
        '
        'DensitometerToolStripMenuItem
        '
        Me.DensitometerToolStripMenuItem.Image = My.Resources.Resources.densitometer
        Me.DensitometerToolStripMenuItem.Name = "DensitometerToolStripMenuItem"
        Me.DensitometerToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.DensitometerToolStripMenuItem.Text = "&Densitometer"
        '
        'ToolStripMenuItemOptions
        '
        Me.ToolStripMenuItemOptions.Name = "ToolStripMenuItemOptions"
        Me.ToolStripMenuItemOptions.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItemOptions.Text = "&Options"
        '
        'ToolStripMenuItemData
        '
        Me.ToolStripMenuItemData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSend, Me.BackupToolStripMenuItem, Me.ManageDataToolStripMenuItem})
        Me.ToolStripMenuItemData.Name = "ToolStripMenuItemData"
        Me.ToolStripMenuItemData.Size = New System.Drawing.Size(42, 20)
        Me.ToolStripMenuItemData.Text = "&Data"
        '
        'ToolStripMenuItemSend
        '
        Me.ToolStripMenuItemSend.Image = My.Resources.Resources.PublishToWebHS
        Me.ToolStripMenuItemSend.Name = "ToolStripMenuItemSend"
        Me.ToolStripMenuItemSend.Size = New System.Drawing.Size(207, 22)
        Me.ToolStripMenuItemSend.Text = "&Send data to web service"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocalBackupToolStripMenuItem, Me.WebBackupToolStripMenuItem1})
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.BackupToolStripMenuItem.Text = "&Backup"
        '
        'LocalBackupToolStripMenuItem
        '
        Me.LocalBackupToolStripMenuItem.Name = "LocalBackupToolStripMenuItem"
        Me.LocalBackupToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.LocalBackupToolStripMenuItem.Text = "Local backup"
        '
        'WebBackupToolStripMenuItem1
        '
        Me.WebBackupToolStripMenuItem1.Name = "WebBackupToolStripMenuItem1"
        Me.WebBackupToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.WebBackupToolStripMenuItem1.Text = "Web backup"
        '
        'ManageDataToolStripMenuItem
        '
        Me.ManageDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetUpdatesToolStripMenuItem, Me.RemoveOldDataToolStripMenuItem})
        Me.ManageDataToolStripMenuItem.Name = "ManageDataToolStripMenuItem"
        Me.ManageDataToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ManageDataToolStripMenuItem.Text = "&Manage data"
        '
        'GetUpdatesToolStripMenuItem
        '
        Me.GetUpdatesToolStripMenuItem.Name = "GetUpdatesToolStripMenuItem"
        Me.GetUpdatesToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.GetUpdatesToolStripMenuItem.Text = "Get &updates"
        '
        'RemoveOldDataToolStripMenuItem
        '
        Me.RemoveOldDataToolStripMenuItem.Name = "RemoveOldDataToolStripMenuItem"
        Me.RemoveOldDataToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.RemoveOldDataToolStripMenuItem.Text = "&Delete data"
        '
        'ToolStripMenuItemWindows
        '
        Me.ToolStripMenuItemWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNewWindow, Me.ToolStripMenuItemCascade, Me.ToolStripMenuItemTileVertical, Me.ToolStripMenuItemTileHorizontal, Me.ToolStripMenuItemCloseAll})
        Me.ToolStripMenuItemWindows.Name = "ToolStripMenuItemWindows"
        Me.ToolStripMenuItemWindows.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripMenuItemWindows.Text = "&Windows"
        '
        'ToolStripMenuItemNewWindow
        '
        Me.ToolStripMenuItemNewWindow.Name = "ToolStripMenuItemNewWindow"
        Me.ToolStripMenuItemNewWindow.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemNewWindow.Text = "&New Window"
        Me.ToolStripMenuItemNewWindow.Visible = False
        '
        'ToolStripMenuItemCascade
        '
        Me.ToolStripMenuItemCascade.Name = "ToolStripMenuItemCascade"
        Me.ToolStripMenuItemCascade.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemCascade.Text = "&Cascade"
        '
        'ToolStripMenuItemTileVertical
        '
        Me.ToolStripMenuItemTileVertical.Name = "ToolStripMenuItemTileVertical"
        Me.ToolStripMenuItemTileVertical.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemTileVertical.Text = "Tile &Vertical"
        '
        'ToolStripMenuItemTileHorizontal
        '
        Me.ToolStripMenuItemTileHorizontal.Name = "ToolStripMenuItemTileHorizontal"
        Me.ToolStripMenuItemTileHorizontal.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemTileHorizontal.Text = "Tile &Horizontal"
        '
        'ToolStripMenuItemCloseAll
        '
        Me.ToolStripMenuItemCloseAll.Name = "ToolStripMenuItemCloseAll"
        Me.ToolStripMenuItemCloseAll.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemCloseAll.Text = "C&lose All"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemContents, Me.ToolStripMenuItemIndex, Me.ToolStripMenuItemSearch, Me.ToolStripSeparator4, Me.ToolStripMenuItemAbout, Me.OnlineHelpToolStripMenuItem})
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(40, 20)
        Me.ToolStripMenuItemHelp.Text = "&Help"
        '
        'ToolStripMenuItemContents
        '
        Me.ToolStripMenuItemContents.Name = "ToolStripMenuItemContents"
        Me.ToolStripMenuItemContents.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemContents.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemContents.Text = "&Contents"
        Me.ToolStripMenuItemContents.Visible = False
        '
        'ToolStripMenuItemIndex
        '
        Me.ToolStripMenuItemIndex.Image = CType(resources.GetObject("ToolStripMenuItemIndex.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIndex.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemIndex.Name = "ToolStripMenuItemIndex"
        Me.ToolStripMenuItemIndex.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemIndex.Text = "&Index"
        Me.ToolStripMenuItemIndex.Visible = False
        '
        'ToolStripMenuItemSearch
        '
        Me.ToolStripMenuItemSearch.Image = CType(resources.GetObject("ToolStripMenuItemSearch.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSearch.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemSearch.Name = "ToolStripMenuItemSearch"
        Me.ToolStripMenuItemSearch.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemSearch.Text = "&Search"
        Me.ToolStripMenuItemSearch.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'ToolStripMenuItemAbout
        '
        Me.ToolStripMenuItemAbout.Name = "ToolStripMenuItemAbout"
        Me.ToolStripMenuItemAbout.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemAbout.Text = "&About ..."
        '
        'OnlineHelpToolStripMenuItem
        '
        Me.OnlineHelpToolStripMenuItem.Name = "OnlineHelpToolStripMenuItem"
        Me.OnlineHelpToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.OnlineHelpToolStripMenuItem.Text = "&Online help"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'MessagesToolStripMenuItem
        '
        Me.MessagesToolStripMenuItem.BackColor = System.Drawing.Color.Red
        Me.MessagesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MessagesToolStripMenuItem.Name = "MessagesToolStripMenuItem"
        Me.MessagesToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.MessagesToolStripMenuItem.Text = "&Messages"
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(701, 151)
        '
        'TrilinearChartsToolStripMenuItem
        '
        Me.TrilinearChartsToolStripMenuItem.Name = "TrilinearChartsToolStripMenuItem"
        Me.TrilinearChartsToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TrilinearChartsToolStripMenuItem.Text = "&Trilinear charts"
        '
        'MDIParentQC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(1009, 553)
        Me.Controls.Add(Me.MenuStrip)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("WindowState", My.MySettings.Default, "windowStart", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParentQC"
        Me.Text = "zalmeRo"
        Me.WindowState = My.MySettings.Default.windowStart
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents timWebUpdate As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItemFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDataFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OwnershipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLabDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAllCharts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemManageLabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEquipment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAims As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewAim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemManageAim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DensitometerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBackupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTileVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTileHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdjustmentFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveOldDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrilinearChartsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemMemo As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList4Buttons As System.Windows.Forms.ImageList
    Friend WithEvents mnuUpdateData As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemEmailCharts As System.Windows.Forms.MenuItem
End Class
