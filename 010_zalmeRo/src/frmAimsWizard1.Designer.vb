<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAimsWizard1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAimsWizard1))
        Me.btnSaveRefs = New System.Windows.Forms.Button
        Me.lblExpiryDate = New System.Windows.Forms.Label
        Me.txtExpiryDate = New System.Windows.Forms.TextBox
        Me.chkCorrectionFactors = New System.Windows.Forms.CheckBox
        Me.btnSaveFactors = New System.Windows.Forms.Button
        Me.lblVariant = New System.Windows.Forms.Label
        Me.btnSaveAim = New System.Windows.Forms.Button
        Me.TabControlViewAims = New System.Windows.Forms.TabControl
        Me.TabPageViewAims = New System.Windows.Forms.TabPage
        Me.GroupBoxViewAims = New System.Windows.Forms.GroupBox
        Me.chkShowDetails = New System.Windows.Forms.CheckBox
        Me.lblSelectedAim = New System.Windows.Forms.Label
        Me.GroupBoxEquipment = New System.Windows.Forms.GroupBox
        Me.lstEquipment = New System.Windows.Forms.CheckedListBox
        Me.ListViewAims = New System.Windows.Forms.ListView
        Me.Aim = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Type = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ControlStripType = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.VariantName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Adjustment = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AimsSourceID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NPR = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.chkAllCodes = New System.Windows.Forms.CheckBox
        Me.btnCopyAim = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.TabPageNewAim = New System.Windows.Forms.TabPage
        Me.grpNewCode = New System.Windows.Forms.GroupBox
        Me.grpCSType = New System.Windows.Forms.GroupBox
        Me.rbPrinter = New System.Windows.Forms.RadioButton
        Me.rbChemical = New System.Windows.Forms.RadioButton
        Me.lstVariants = New System.Windows.Forms.ListBox
        Me.lblNoVariants = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCSDescription = New System.Windows.Forms.Label
        Me.rbBWPaper = New System.Windows.Forms.RadioButton
        Me.rbBWFilm = New System.Windows.Forms.RadioButton
        Me.rbReversal = New System.Windows.Forms.RadioButton
        Me.rbPaper = New System.Windows.Forms.RadioButton
        Me.rbFilm = New System.Windows.Forms.RadioButton
        Me.lstControlStripType = New System.Windows.Forms.ListBox
        Me.lblAlias = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNewAim = New System.Windows.Forms.TextBox
        Me.txtNewCode = New System.Windows.Forms.TextBox
        Me.btnEnterNewCode = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonLock = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonDensitometer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.RecalculateSelectedAimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecalculateAllAimsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeVariantForSelectedAimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBoxRButtons = New System.Windows.Forms.GroupBox
        Me.GroupBoxAdjustment = New System.Windows.Forms.GroupBox
        Me.lblAdjustment = New System.Windows.Forms.Label
        Me.btnSaveAdjustment = New System.Windows.Forms.Button
        Me.cmbAdjustment = New System.Windows.Forms.ComboBox
        Me.chkAdustment = New System.Windows.Forms.CheckBox
        Me.RadioButtonAFactors = New System.Windows.Forms.RadioButton
        Me.GroupBoxAim = New System.Windows.Forms.GroupBox
        Me.lblAimMessage = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.RadioButtonAim = New System.Windows.Forms.RadioButton
        Me.GroupBoxRef = New System.Windows.Forms.GroupBox
        Me.CheckBoxAverage = New System.Windows.Forms.CheckBox
        Me.lblCodePrompt = New System.Windows.Forms.Label
        Me.lblRefCode = New System.Windows.Forms.Label
        Me.RadioButtonCFactors = New System.Windows.Forms.RadioButton
        Me.GroupBoxCFactors = New System.Windows.Forms.GroupBox
        Me.ComboBoxVariants = New System.Windows.Forms.ComboBox
        Me.InputGridCorrFactors = New InputGrid.InputGrid
        Me.lblVariantPrompt = New System.Windows.Forms.Label
        Me.RadioButtonRefs = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxInstructions = New System.Windows.Forms.GroupBox
        Me.LabelInstructions = New System.Windows.Forms.Label
        Me.TabControlViewAims.SuspendLayout()
        Me.TabPageViewAims.SuspendLayout()
        Me.GroupBoxViewAims.SuspendLayout()
        Me.GroupBoxEquipment.SuspendLayout()
        Me.TabPageNewAim.SuspendLayout()
        Me.grpNewCode.SuspendLayout()
        Me.grpCSType.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBoxRButtons.SuspendLayout()
        Me.GroupBoxAdjustment.SuspendLayout()
        Me.GroupBoxAim.SuspendLayout()
        Me.GroupBoxRef.SuspendLayout()
        Me.GroupBoxCFactors.SuspendLayout()
        Me.GroupBoxInstructions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSaveRefs
        '
        Me.btnSaveRefs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveRefs.Location = New System.Drawing.Point(302, 201)
        Me.btnSaveRefs.Name = "btnSaveRefs"
        Me.btnSaveRefs.Size = New System.Drawing.Size(80, 23)
        Me.btnSaveRefs.TabIndex = 4
        Me.btnSaveRefs.Text = "Save"
        Me.btnSaveRefs.UseVisualStyleBackColor = True
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.AutoSize = True
        Me.lblExpiryDate.Location = New System.Drawing.Point(299, 43)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(62, 13)
        Me.lblExpiryDate.TabIndex = 3
        Me.lblExpiryDate.Text = "Expiry date:"
        '
        'txtExpiryDate
        '
        Me.txtExpiryDate.Location = New System.Drawing.Point(320, 59)
        Me.txtExpiryDate.Name = "txtExpiryDate"
        Me.txtExpiryDate.Size = New System.Drawing.Size(100, 20)
        Me.txtExpiryDate.TabIndex = 2
        '
        'chkCorrectionFactors
        '
        Me.chkCorrectionFactors.AutoSize = True
        Me.chkCorrectionFactors.Location = New System.Drawing.Point(304, 71)
        Me.chkCorrectionFactors.Name = "chkCorrectionFactors"
        Me.chkCorrectionFactors.Size = New System.Drawing.Size(130, 17)
        Me.chkCorrectionFactors.TabIndex = 4
        Me.chkCorrectionFactors.Text = "Use correction factors"
        Me.chkCorrectionFactors.UseVisualStyleBackColor = True
        '
        'btnSaveFactors
        '
        Me.btnSaveFactors.Location = New System.Drawing.Point(317, 211)
        Me.btnSaveFactors.Name = "btnSaveFactors"
        Me.btnSaveFactors.Size = New System.Drawing.Size(80, 23)
        Me.btnSaveFactors.TabIndex = 3
        Me.btnSaveFactors.Text = "Save"
        Me.btnSaveFactors.UseVisualStyleBackColor = True
        '
        'lblVariant
        '
        Me.lblVariant.AutoSize = True
        Me.lblVariant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVariant.Location = New System.Drawing.Point(321, 33)
        Me.lblVariant.Name = "lblVariant"
        Me.lblVariant.Size = New System.Drawing.Size(41, 15)
        Me.lblVariant.TabIndex = 2
        Me.lblVariant.Text = "variant"
        Me.ToolTip1.SetToolTip(Me.lblVariant, "Control strip variant")
        '
        'btnSaveAim
        '
        Me.btnSaveAim.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveAim.Location = New System.Drawing.Point(298, 96)
        Me.btnSaveAim.Name = "btnSaveAim"
        Me.btnSaveAim.Size = New System.Drawing.Size(80, 23)
        Me.btnSaveAim.TabIndex = 2
        Me.btnSaveAim.Text = "Save"
        Me.btnSaveAim.UseVisualStyleBackColor = True
        '
        'TabControlViewAims
        '
        Me.TabControlViewAims.Controls.Add(Me.TabPageViewAims)
        Me.TabControlViewAims.Controls.Add(Me.TabPageNewAim)
        Me.TabControlViewAims.Location = New System.Drawing.Point(17, 28)
        Me.TabControlViewAims.Name = "TabControlViewAims"
        Me.TabControlViewAims.SelectedIndex = 0
        Me.TabControlViewAims.Size = New System.Drawing.Size(740, 263)
        Me.TabControlViewAims.TabIndex = 1
        '
        'TabPageViewAims
        '
        Me.TabPageViewAims.Controls.Add(Me.GroupBoxViewAims)
        Me.TabPageViewAims.Location = New System.Drawing.Point(4, 22)
        Me.TabPageViewAims.Name = "TabPageViewAims"
        Me.TabPageViewAims.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageViewAims.Size = New System.Drawing.Size(732, 237)
        Me.TabPageViewAims.TabIndex = 0
        Me.TabPageViewAims.Text = "View Aims"
        Me.TabPageViewAims.UseVisualStyleBackColor = True
        '
        'GroupBoxViewAims
        '
        Me.GroupBoxViewAims.AutoSize = True
        Me.GroupBoxViewAims.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxViewAims.Controls.Add(Me.chkShowDetails)
        Me.GroupBoxViewAims.Controls.Add(Me.lblSelectedAim)
        Me.GroupBoxViewAims.Controls.Add(Me.GroupBoxEquipment)
        Me.GroupBoxViewAims.Controls.Add(Me.ListViewAims)
        Me.GroupBoxViewAims.Controls.Add(Me.chkAllCodes)
        Me.GroupBoxViewAims.Controls.Add(Me.btnCopyAim)
        Me.GroupBoxViewAims.Controls.Add(Me.btnDelete)
        Me.GroupBoxViewAims.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxViewAims.Name = "GroupBoxViewAims"
        Me.GroupBoxViewAims.Size = New System.Drawing.Size(659, 223)
        Me.GroupBoxViewAims.TabIndex = 18
        Me.GroupBoxViewAims.TabStop = False
        Me.GroupBoxViewAims.Text = "Select aim to view data"
        '
        'chkShowDetails
        '
        Me.chkShowDetails.AutoSize = True
        Me.chkShowDetails.Location = New System.Drawing.Point(18, 185)
        Me.chkShowDetails.Name = "chkShowDetails"
        Me.chkShowDetails.Size = New System.Drawing.Size(86, 17)
        Me.chkShowDetails.TabIndex = 15
        Me.chkShowDetails.Text = "Show details"
        Me.chkShowDetails.UseVisualStyleBackColor = True
        '
        'lblSelectedAim
        '
        Me.lblSelectedAim.AutoSize = True
        Me.lblSelectedAim.Location = New System.Drawing.Point(440, 11)
        Me.lblSelectedAim.Name = "lblSelectedAim"
        Me.lblSelectedAim.Size = New System.Drawing.Size(177, 13)
        Me.lblSelectedAim.TabIndex = 19
        Me.lblSelectedAim.Text = "Select aim to view data and settings"
        '
        'GroupBoxEquipment
        '
        Me.GroupBoxEquipment.AutoSize = True
        Me.GroupBoxEquipment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxEquipment.Controls.Add(Me.lstEquipment)
        Me.GroupBoxEquipment.Location = New System.Drawing.Point(494, 31)
        Me.GroupBoxEquipment.Name = "GroupBoxEquipment"
        Me.GroupBoxEquipment.Size = New System.Drawing.Size(159, 132)
        Me.GroupBoxEquipment.TabIndex = 14
        Me.GroupBoxEquipment.TabStop = False
        Me.GroupBoxEquipment.Text = "Equipment"
        '
        'lstEquipment
        '
        Me.lstEquipment.BackColor = System.Drawing.SystemColors.Window
        Me.lstEquipment.FormattingEnabled = True
        Me.lstEquipment.Location = New System.Drawing.Point(6, 34)
        Me.lstEquipment.Name = "lstEquipment"
        Me.lstEquipment.Size = New System.Drawing.Size(147, 79)
        Me.lstEquipment.TabIndex = 4
        '
        'ListViewAims
        '
        Me.ListViewAims.BackColor = System.Drawing.SystemColors.Window
        Me.ListViewAims.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Aim, Me.Type, Me.ControlStripType, Me.VariantName, Me.Adjustment, Me.AimsSourceID, Me.NPR})
        Me.ListViewAims.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewAims.FullRowSelect = True
        Me.ListViewAims.Location = New System.Drawing.Point(9, 19)
        Me.ListViewAims.Name = "ListViewAims"
        Me.ListViewAims.Size = New System.Drawing.Size(443, 152)
        Me.ListViewAims.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.ListViewAims, "Aims installed for this lab")
        Me.ListViewAims.UseCompatibleStateImageBehavior = False
        Me.ListViewAims.View = System.Windows.Forms.View.Details
        '
        'Aim
        '
        Me.Aim.Text = "Aim"
        Me.Aim.Width = 100
        '
        'Type
        '
        Me.Type.Text = "CS Type"
        Me.Type.Width = 80
        '
        'ControlStripType
        '
        Me.ControlStripType.Text = "Control Strip"
        Me.ControlStripType.Width = 80
        '
        'VariantName
        '
        Me.VariantName.Text = "Variant"
        Me.VariantName.Width = 80
        '
        'Adjustment
        '
        Me.Adjustment.Text = "Adjustment"
        Me.Adjustment.Width = 90
        '
        'AimsSourceID
        '
        Me.AimsSourceID.Width = 0
        '
        'NPR
        '
        Me.NPR.Width = 0
        '
        'chkAllCodes
        '
        Me.chkAllCodes.AutoSize = True
        Me.chkAllCodes.Location = New System.Drawing.Point(300, 185)
        Me.chkAllCodes.Name = "chkAllCodes"
        Me.chkAllCodes.Size = New System.Drawing.Size(118, 17)
        Me.chkAllCodes.TabIndex = 17
        Me.chkAllCodes.Text = "Hide unused codes"
        Me.chkAllCodes.UseVisualStyleBackColor = True
        Me.chkAllCodes.Visible = False
        '
        'btnCopyAim
        '
        Me.btnCopyAim.Location = New System.Drawing.Point(133, 181)
        Me.btnCopyAim.Name = "btnCopyAim"
        Me.btnCopyAim.Size = New System.Drawing.Size(66, 23)
        Me.btnCopyAim.TabIndex = 15
        Me.btnCopyAim.Text = "Copy aim"
        Me.ToolTip1.SetToolTip(Me.btnCopyAim, "Copy selected aim")
        Me.btnCopyAim.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(217, 181)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(61, 23)
        Me.btnDelete.TabIndex = 16
        Me.btnDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete selected aim")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'TabPageNewAim
        '
        Me.TabPageNewAim.Controls.Add(Me.grpNewCode)
        Me.TabPageNewAim.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNewAim.Name = "TabPageNewAim"
        Me.TabPageNewAim.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageNewAim.Size = New System.Drawing.Size(732, 237)
        Me.TabPageNewAim.TabIndex = 1
        Me.TabPageNewAim.Text = "New Aim"
        Me.TabPageNewAim.UseVisualStyleBackColor = True
        '
        'grpNewCode
        '
        Me.grpNewCode.AutoSize = True
        Me.grpNewCode.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpNewCode.Controls.Add(Me.grpCSType)
        Me.grpNewCode.Controls.Add(Me.lblAlias)
        Me.grpNewCode.Controls.Add(Me.Label6)
        Me.grpNewCode.Controls.Add(Me.txtNewAim)
        Me.grpNewCode.Controls.Add(Me.txtNewCode)
        Me.grpNewCode.Controls.Add(Me.btnEnterNewCode)
        Me.grpNewCode.Location = New System.Drawing.Point(6, 6)
        Me.grpNewCode.Name = "grpNewCode"
        Me.grpNewCode.Size = New System.Drawing.Size(635, 228)
        Me.grpNewCode.TabIndex = 12
        Me.grpNewCode.TabStop = False
        '
        'grpCSType
        '
        Me.grpCSType.AutoSize = True
        Me.grpCSType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpCSType.Controls.Add(Me.rbPrinter)
        Me.grpCSType.Controls.Add(Me.rbChemical)
        Me.grpCSType.Controls.Add(Me.lstVariants)
        Me.grpCSType.Controls.Add(Me.lblNoVariants)
        Me.grpCSType.Controls.Add(Me.Label4)
        Me.grpCSType.Controls.Add(Me.Label2)
        Me.grpCSType.Controls.Add(Me.lblCSDescription)
        Me.grpCSType.Controls.Add(Me.rbBWPaper)
        Me.grpCSType.Controls.Add(Me.rbBWFilm)
        Me.grpCSType.Controls.Add(Me.rbReversal)
        Me.grpCSType.Controls.Add(Me.rbPaper)
        Me.grpCSType.Controls.Add(Me.rbFilm)
        Me.grpCSType.Controls.Add(Me.lstControlStripType)
        Me.grpCSType.Location = New System.Drawing.Point(7, 14)
        Me.grpCSType.Name = "grpCSType"
        Me.grpCSType.Size = New System.Drawing.Size(400, 195)
        Me.grpCSType.TabIndex = 1
        Me.grpCSType.TabStop = False
        Me.grpCSType.Text = "Select control strip type"
        '
        'rbPrinter
        '
        Me.rbPrinter.AutoSize = True
        Me.rbPrinter.Location = New System.Drawing.Point(15, 159)
        Me.rbPrinter.Name = "rbPrinter"
        Me.rbPrinter.Size = New System.Drawing.Size(55, 17)
        Me.rbPrinter.TabIndex = 15
        Me.rbPrinter.TabStop = True
        Me.rbPrinter.Text = "Printer"
        Me.rbPrinter.UseVisualStyleBackColor = True
        '
        'rbChemical
        '
        Me.rbChemical.AutoSize = True
        Me.rbChemical.Location = New System.Drawing.Point(15, 138)
        Me.rbChemical.Name = "rbChemical"
        Me.rbChemical.Size = New System.Drawing.Size(68, 17)
        Me.rbChemical.TabIndex = 14
        Me.rbChemical.TabStop = True
        Me.rbChemical.Text = "Chemical"
        Me.rbChemical.UseVisualStyleBackColor = True
        '
        'lstVariants
        '
        Me.lstVariants.FormattingEnabled = True
        Me.lstVariants.Location = New System.Drawing.Point(276, 32)
        Me.lstVariants.Name = "lstVariants"
        Me.lstVariants.Size = New System.Drawing.Size(118, 121)
        Me.lstVariants.TabIndex = 1
        '
        'lblNoVariants
        '
        Me.lblNoVariants.AutoSize = True
        Me.lblNoVariants.Location = New System.Drawing.Point(314, 52)
        Me.lblNoVariants.MaximumSize = New System.Drawing.Size(100, 0)
        Me.lblNoVariants.Name = "lblNoVariants"
        Me.lblNoVariants.Size = New System.Drawing.Size(79, 26)
        Me.lblNoVariants.TabIndex = 13
        Me.lblNoVariants.Text = "No variants for selected type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(334, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Variant"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Control strip type"
        '
        'lblCSDescription
        '
        Me.lblCSDescription.AutoSize = True
        Me.lblCSDescription.ForeColor = System.Drawing.Color.Blue
        Me.lblCSDescription.Location = New System.Drawing.Point(106, 134)
        Me.lblCSDescription.MaximumSize = New System.Drawing.Size(300, 0)
        Me.lblCSDescription.Name = "lblCSDescription"
        Me.lblCSDescription.Size = New System.Drawing.Size(58, 13)
        Me.lblCSDescription.TabIndex = 1
        Me.lblCSDescription.Text = "description"
        '
        'rbBWPaper
        '
        Me.rbBWPaper.AutoSize = True
        Me.rbBWPaper.Location = New System.Drawing.Point(15, 117)
        Me.rbBWPaper.Name = "rbBWPaper"
        Me.rbBWPaper.Size = New System.Drawing.Size(80, 17)
        Me.rbBWPaper.TabIndex = 1
        Me.rbBWPaper.Text = "B&&W Paper"
        '
        'rbBWFilm
        '
        Me.rbBWFilm.AutoSize = True
        Me.rbBWFilm.Location = New System.Drawing.Point(15, 95)
        Me.rbBWFilm.Name = "rbBWFilm"
        Me.rbBWFilm.Size = New System.Drawing.Size(70, 17)
        Me.rbBWFilm.TabIndex = 1
        Me.rbBWFilm.Text = "B&&W Film"
        '
        'rbReversal
        '
        Me.rbReversal.AutoSize = True
        Me.rbReversal.Location = New System.Drawing.Point(15, 72)
        Me.rbReversal.Name = "rbReversal"
        Me.rbReversal.Size = New System.Drawing.Size(67, 17)
        Me.rbReversal.TabIndex = 1
        Me.rbReversal.Text = "Reversal"
        '
        'rbPaper
        '
        Me.rbPaper.AutoSize = True
        Me.rbPaper.Location = New System.Drawing.Point(15, 52)
        Me.rbPaper.Name = "rbPaper"
        Me.rbPaper.Size = New System.Drawing.Size(53, 17)
        Me.rbPaper.TabIndex = 1
        Me.rbPaper.Text = "Paper"
        '
        'rbFilm
        '
        Me.rbFilm.AutoSize = True
        Me.rbFilm.Location = New System.Drawing.Point(15, 34)
        Me.rbFilm.Name = "rbFilm"
        Me.rbFilm.Size = New System.Drawing.Size(43, 17)
        Me.rbFilm.TabIndex = 1
        Me.rbFilm.Text = "Film"
        '
        'lstControlStripType
        '
        Me.lstControlStripType.FormattingEnabled = True
        Me.lstControlStripType.Location = New System.Drawing.Point(103, 31)
        Me.lstControlStripType.Name = "lstControlStripType"
        Me.lstControlStripType.Size = New System.Drawing.Size(168, 95)
        Me.lstControlStripType.TabIndex = 1
        '
        'lblAlias
        '
        Me.lblAlias.AutoSize = True
        Me.lblAlias.Location = New System.Drawing.Point(466, 93)
        Me.lblAlias.MaximumSize = New System.Drawing.Size(165, 0)
        Me.lblAlias.Name = "lblAlias"
        Me.lblAlias.Size = New System.Drawing.Size(163, 39)
        Me.lblAlias.TabIndex = 10
        Me.lblAlias.Text = "Optional: Key a name for the aim if you wish it to diifferent to the manufacturer" & _
            "'s code:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(466, 17)
        Me.Label6.MaximumSize = New System.Drawing.Size(165, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 39)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Select the type and enter the code as shown on the packaging:"
        '
        'txtNewAim
        '
        Me.txtNewAim.Location = New System.Drawing.Point(472, 141)
        Me.txtNewAim.MaxLength = 15
        Me.txtNewAim.Name = "txtNewAim"
        Me.txtNewAim.Size = New System.Drawing.Size(114, 20)
        Me.txtNewAim.TabIndex = 4
        '
        'txtNewCode
        '
        Me.txtNewCode.Location = New System.Drawing.Point(472, 61)
        Me.txtNewCode.MaxLength = 15
        Me.txtNewCode.Name = "txtNewCode"
        Me.txtNewCode.Size = New System.Drawing.Size(100, 20)
        Me.txtNewCode.TabIndex = 3
        '
        'btnEnterNewCode
        '
        Me.btnEnterNewCode.Location = New System.Drawing.Point(508, 170)
        Me.btnEnterNewCode.Name = "btnEnterNewCode"
        Me.btnEnterNewCode.Size = New System.Drawing.Size(78, 23)
        Me.btnEnterNewCode.TabIndex = 9
        Me.btnEnterNewCode.Text = "Enter"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(467, 699)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonLock, Me.ToolStripSeparator2, Me.CutToolStripButton, Me.toolStripSeparator1, Me.ToolStripButtonDensitometer, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(188, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(179, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonLock
        '
        Me.ToolStripButtonLock.AutoSize = False
        Me.ToolStripButtonLock.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ToolStripButtonLock.Image = CType(resources.GetObject("ToolStripButtonLock.Image"), System.Drawing.Image)
        Me.ToolStripButtonLock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLock.Name = "ToolStripButtonLock"
        Me.ToolStripButtonLock.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButtonLock.Text = "Locked"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonDensitometer
        '
        Me.ToolStripButtonDensitometer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDensitometer.Image = Global.zalmeRo.My.Resources.Resources.densitometer
        Me.ToolStripButtonDensitometer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDensitometer.Name = "ToolStripButtonDensitometer"
        Me.ToolStripButtonDensitometer.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDensitometer.Text = "ToolStripButton1"
        Me.ToolStripButtonDensitometer.ToolTipText = "Densitometer settings"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecalculateSelectedAimToolStripMenuItem, Me.RecalculateAllAimsToolStripMenuItem, Me.ChangeVariantForSelectedAimToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ToolTipText = "Actions"
        '
        'RecalculateSelectedAimToolStripMenuItem
        '
        Me.RecalculateSelectedAimToolStripMenuItem.Name = "RecalculateSelectedAimToolStripMenuItem"
        Me.RecalculateSelectedAimToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.RecalculateSelectedAimToolStripMenuItem.Text = "Recalculate selected aim"
        '
        'RecalculateAllAimsToolStripMenuItem
        '
        Me.RecalculateAllAimsToolStripMenuItem.Name = "RecalculateAllAimsToolStripMenuItem"
        Me.RecalculateAllAimsToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.RecalculateAllAimsToolStripMenuItem.Text = "Check/Recalculate all aims"
        '
        'ChangeVariantForSelectedAimToolStripMenuItem
        '
        Me.ChangeVariantForSelectedAimToolStripMenuItem.Name = "ChangeVariantForSelectedAimToolStripMenuItem"
        Me.ChangeVariantForSelectedAimToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ChangeVariantForSelectedAimToolStripMenuItem.Text = "Change variant for selected aim"
        '
        'GroupBoxRButtons
        '
        Me.GroupBoxRButtons.Controls.Add(Me.GroupBoxAdjustment)
        Me.GroupBoxRButtons.Controls.Add(Me.RadioButtonAFactors)
        Me.GroupBoxRButtons.Controls.Add(Me.GroupBoxAim)
        Me.GroupBoxRButtons.Controls.Add(Me.lblHelp)
        Me.GroupBoxRButtons.Controls.Add(Me.RadioButtonAim)
        Me.GroupBoxRButtons.Controls.Add(Me.GroupBoxRef)
        Me.GroupBoxRButtons.Controls.Add(Me.RadioButtonCFactors)
        Me.GroupBoxRButtons.Controls.Add(Me.GroupBoxCFactors)
        Me.GroupBoxRButtons.Controls.Add(Me.RadioButtonRefs)
        Me.GroupBoxRButtons.Location = New System.Drawing.Point(17, 297)
        Me.GroupBoxRButtons.Name = "GroupBoxRButtons"
        Me.GroupBoxRButtons.Size = New System.Drawing.Size(1176, 485)
        Me.GroupBoxRButtons.TabIndex = 13
        Me.GroupBoxRButtons.TabStop = False
        Me.GroupBoxRButtons.Text = "Select view"
        '
        'GroupBoxAdjustment
        '
        Me.GroupBoxAdjustment.Controls.Add(Me.lblAdjustment)
        Me.GroupBoxAdjustment.Controls.Add(Me.btnSaveAdjustment)
        Me.GroupBoxAdjustment.Controls.Add(Me.cmbAdjustment)
        Me.GroupBoxAdjustment.Controls.Add(Me.chkAdustment)
        Me.GroupBoxAdjustment.Location = New System.Drawing.Point(934, 264)
        Me.GroupBoxAdjustment.Name = "GroupBoxAdjustment"
        Me.GroupBoxAdjustment.Size = New System.Drawing.Size(242, 189)
        Me.GroupBoxAdjustment.TabIndex = 16
        Me.GroupBoxAdjustment.TabStop = False
        Me.GroupBoxAdjustment.Text = "Adjustment factors"
        '
        'lblAdjustment
        '
        Me.lblAdjustment.AutoSize = True
        Me.lblAdjustment.Location = New System.Drawing.Point(170, 29)
        Me.lblAdjustment.MaximumSize = New System.Drawing.Size(250, 0)
        Me.lblAdjustment.Name = "lblAdjustment"
        Me.lblAdjustment.Size = New System.Drawing.Size(39, 13)
        Me.lblAdjustment.TabIndex = 3
        Me.lblAdjustment.Text = "Label1"
        '
        'btnSaveAdjustment
        '
        Me.btnSaveAdjustment.Location = New System.Drawing.Point(161, 138)
        Me.btnSaveAdjustment.Name = "btnSaveAdjustment"
        Me.btnSaveAdjustment.Size = New System.Drawing.Size(80, 23)
        Me.btnSaveAdjustment.TabIndex = 2
        Me.btnSaveAdjustment.Text = "Save"
        Me.btnSaveAdjustment.UseVisualStyleBackColor = True
        '
        'cmbAdjustment
        '
        Me.cmbAdjustment.FormattingEnabled = True
        Me.cmbAdjustment.Location = New System.Drawing.Point(21, 67)
        Me.cmbAdjustment.Name = "cmbAdjustment"
        Me.cmbAdjustment.Size = New System.Drawing.Size(121, 21)
        Me.cmbAdjustment.TabIndex = 1
        '
        'chkAdustment
        '
        Me.chkAdustment.AutoSize = True
        Me.chkAdustment.Location = New System.Drawing.Point(30, 28)
        Me.chkAdustment.Name = "chkAdustment"
        Me.chkAdustment.Size = New System.Drawing.Size(134, 17)
        Me.chkAdustment.TabIndex = 0
        Me.chkAdustment.Text = "Use adjustment factors"
        Me.chkAdustment.UseVisualStyleBackColor = True
        '
        'RadioButtonAFactors
        '
        Me.RadioButtonAFactors.Location = New System.Drawing.Point(234, 15)
        Me.RadioButtonAFactors.Name = "RadioButtonAFactors"
        Me.RadioButtonAFactors.Size = New System.Drawing.Size(112, 17)
        Me.RadioButtonAFactors.TabIndex = 15
        Me.RadioButtonAFactors.TabStop = True
        Me.RadioButtonAFactors.Text = "Adjustment factors"
        Me.RadioButtonAFactors.UseVisualStyleBackColor = True
        '
        'GroupBoxAim
        '
        Me.GroupBoxAim.Controls.Add(Me.lblAimMessage)
        Me.GroupBoxAim.Controls.Add(Me.btnSaveAim)
        Me.GroupBoxAim.Location = New System.Drawing.Point(530, 264)
        Me.GroupBoxAim.Name = "GroupBoxAim"
        Me.GroupBoxAim.Size = New System.Drawing.Size(381, 165)
        Me.GroupBoxAim.TabIndex = 14
        Me.GroupBoxAim.TabStop = False
        Me.GroupBoxAim.Text = "Aim"
        '
        'lblAimMessage
        '
        Me.lblAimMessage.AutoSize = True
        Me.lblAimMessage.Location = New System.Drawing.Point(269, 28)
        Me.lblAimMessage.MaximumSize = New System.Drawing.Size(250, 0)
        Me.lblAimMessage.Name = "lblAimMessage"
        Me.lblAimMessage.Size = New System.Drawing.Size(77, 13)
        Me.lblAimMessage.TabIndex = 3
        Me.lblAimMessage.Text = "lblAimMessage"
        '
        'lblHelp
        '
        Me.lblHelp.ForeColor = System.Drawing.Color.Blue
        Me.lblHelp.Location = New System.Drawing.Point(432, 19)
        Me.lblHelp.MaximumSize = New System.Drawing.Size(200, 0)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(39, 0)
        Me.lblHelp.TabIndex = 14
        Me.lblHelp.Text = "Help"
        '
        'RadioButtonAim
        '
        Me.RadioButtonAim.Location = New System.Drawing.Point(367, 15)
        Me.RadioButtonAim.Name = "RadioButtonAim"
        Me.RadioButtonAim.Size = New System.Drawing.Size(42, 17)
        Me.RadioButtonAim.TabIndex = 0
        Me.RadioButtonAim.TabStop = True
        Me.RadioButtonAim.Text = "Aim"
        Me.RadioButtonAim.UseVisualStyleBackColor = True
        '
        'GroupBoxRef
        '
        Me.GroupBoxRef.Controls.Add(Me.CheckBoxAverage)
        Me.GroupBoxRef.Controls.Add(Me.lblCodePrompt)
        Me.GroupBoxRef.Controls.Add(Me.lblRefCode)
        Me.GroupBoxRef.Controls.Add(Me.btnSaveRefs)
        Me.GroupBoxRef.Controls.Add(Me.lblExpiryDate)
        Me.GroupBoxRef.Controls.Add(Me.txtExpiryDate)
        Me.GroupBoxRef.Location = New System.Drawing.Point(567, 19)
        Me.GroupBoxRef.Name = "GroupBoxRef"
        Me.GroupBoxRef.Size = New System.Drawing.Size(396, 239)
        Me.GroupBoxRef.TabIndex = 14
        Me.GroupBoxRef.TabStop = False
        Me.GroupBoxRef.Text = "Reference strip"
        '
        'CheckBoxAverage
        '
        Me.CheckBoxAverage.AutoSize = True
        Me.CheckBoxAverage.Location = New System.Drawing.Point(146, 207)
        Me.CheckBoxAverage.Name = "CheckBoxAverage"
        Me.CheckBoxAverage.Size = New System.Drawing.Size(147, 17)
        Me.CheckBoxAverage.TabIndex = 7
        Me.CheckBoxAverage.Text = "Average multiple readings"
        Me.CheckBoxAverage.UseVisualStyleBackColor = True
        '
        'lblCodePrompt
        '
        Me.lblCodePrompt.AutoSize = True
        Me.lblCodePrompt.Location = New System.Drawing.Point(184, 20)
        Me.lblCodePrompt.Name = "lblCodePrompt"
        Me.lblCodePrompt.Size = New System.Drawing.Size(109, 13)
        Me.lblCodePrompt.TabIndex = 6
        Me.lblCodePrompt.Text = "Reference strip code:"
        '
        'lblRefCode
        '
        Me.lblRefCode.AutoSize = True
        Me.lblRefCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRefCode.Location = New System.Drawing.Point(299, 20)
        Me.lblRefCode.Name = "lblRefCode"
        Me.lblRefCode.Size = New System.Drawing.Size(41, 15)
        Me.lblRefCode.TabIndex = 5
        Me.lblRefCode.Text = "Label1"
        Me.ToolTip1.SetToolTip(Me.lblRefCode, "Control strip code")
        '
        'RadioButtonCFactors
        '
        Me.RadioButtonCFactors.Location = New System.Drawing.Point(120, 15)
        Me.RadioButtonCFactors.Name = "RadioButtonCFactors"
        Me.RadioButtonCFactors.Size = New System.Drawing.Size(108, 17)
        Me.RadioButtonCFactors.TabIndex = 0
        Me.RadioButtonCFactors.TabStop = True
        Me.RadioButtonCFactors.Text = "Correction factors"
        Me.RadioButtonCFactors.UseVisualStyleBackColor = True
        '
        'GroupBoxCFactors
        '
        Me.GroupBoxCFactors.Controls.Add(Me.ComboBoxVariants)
        Me.GroupBoxCFactors.Controls.Add(Me.InputGridCorrFactors)
        Me.GroupBoxCFactors.Controls.Add(Me.lblVariantPrompt)
        Me.GroupBoxCFactors.Controls.Add(Me.btnSaveFactors)
        Me.GroupBoxCFactors.Controls.Add(Me.chkCorrectionFactors)
        Me.GroupBoxCFactors.Controls.Add(Me.lblVariant)
        Me.GroupBoxCFactors.Location = New System.Drawing.Point(37, 48)
        Me.GroupBoxCFactors.Name = "GroupBoxCFactors"
        Me.GroupBoxCFactors.Size = New System.Drawing.Size(487, 274)
        Me.GroupBoxCFactors.TabIndex = 14
        Me.GroupBoxCFactors.TabStop = False
        Me.GroupBoxCFactors.Text = "Correction factors"
        '
        'ComboBoxVariants
        '
        Me.ComboBoxVariants.FormattingEnabled = True
        Me.ComboBoxVariants.Location = New System.Drawing.Point(304, 111)
        Me.ComboBoxVariants.Name = "ComboBoxVariants"
        Me.ComboBoxVariants.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVariants.TabIndex = 8
        '
        'InputGridCorrFactors
        '
        Me.InputGridCorrFactors.gridheight = 150
        Me.InputGridCorrFactors.input = False
        Me.InputGridCorrFactors.inputDataSource = Nothing
        Me.InputGridCorrFactors.inputEnableResult = Nothing
        Me.InputGridCorrFactors.inputLimits = Nothing
        Me.InputGridCorrFactors.isReadOnly = False
        Me.InputGridCorrFactors.Location = New System.Drawing.Point(32, 54)
        Me.InputGridCorrFactors.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.InputGridCorrFactors.maxHeight = 0
        Me.InputGridCorrFactors.MaximumSize = New System.Drawing.Size(0, 400)
        Me.InputGridCorrFactors.Name = "InputGridCorrFactors"
        Me.InputGridCorrFactors.Size = New System.Drawing.Size(0, 150)
        Me.InputGridCorrFactors.TabIndex = 7
        '
        'lblVariantPrompt
        '
        Me.lblVariantPrompt.AutoSize = True
        Me.lblVariantPrompt.Location = New System.Drawing.Point(159, 33)
        Me.lblVariantPrompt.Name = "lblVariantPrompt"
        Me.lblVariantPrompt.Size = New System.Drawing.Size(128, 13)
        Me.lblVariantPrompt.TabIndex = 6
        Me.lblVariantPrompt.Text = "Correction factors variant:"
        '
        'RadioButtonRefs
        '
        Me.RadioButtonRefs.Location = New System.Drawing.Point(15, 15)
        Me.RadioButtonRefs.Name = "RadioButtonRefs"
        Me.RadioButtonRefs.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonRefs.TabIndex = 0
        Me.RadioButtonRefs.TabStop = True
        Me.RadioButtonRefs.Text = "Reference Strip"
        Me.RadioButtonRefs.UseVisualStyleBackColor = True
        '
        'GroupBoxInstructions
        '
        Me.GroupBoxInstructions.Controls.Add(Me.LabelInstructions)
        Me.GroupBoxInstructions.Location = New System.Drawing.Point(75, 56)
        Me.GroupBoxInstructions.Name = "GroupBoxInstructions"
        Me.GroupBoxInstructions.Size = New System.Drawing.Size(176, 190)
        Me.GroupBoxInstructions.TabIndex = 14
        Me.GroupBoxInstructions.TabStop = False
        '
        'LabelInstructions
        '
        Me.LabelInstructions.AutoSize = True
        Me.LabelInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInstructions.Location = New System.Drawing.Point(3, 16)
        Me.LabelInstructions.MaximumSize = New System.Drawing.Size(140, 0)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(39, 13)
        Me.LabelInstructions.TabIndex = 0
        Me.LabelInstructions.Text = "Label1"
        '
        'frmAimsWizard1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(964, 815)
        Me.Controls.Add(Me.GroupBoxInstructions)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBoxRButtons)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControlViewAims)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAimsWizard1"
        Me.Text = "Aims setup"
        Me.TabControlViewAims.ResumeLayout(False)
        Me.TabPageViewAims.ResumeLayout(False)
        Me.TabPageViewAims.PerformLayout()
        Me.GroupBoxViewAims.ResumeLayout(False)
        Me.GroupBoxViewAims.PerformLayout()
        Me.GroupBoxEquipment.ResumeLayout(False)
        Me.TabPageNewAim.ResumeLayout(False)
        Me.TabPageNewAim.PerformLayout()
        Me.grpNewCode.ResumeLayout(False)
        Me.grpNewCode.PerformLayout()
        Me.grpCSType.ResumeLayout(False)
        Me.grpCSType.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBoxRButtons.ResumeLayout(False)
        Me.GroupBoxAdjustment.ResumeLayout(False)
        Me.GroupBoxAdjustment.PerformLayout()
        Me.GroupBoxAim.ResumeLayout(False)
        Me.GroupBoxAim.PerformLayout()
        Me.GroupBoxRef.ResumeLayout(False)
        Me.GroupBoxRef.PerformLayout()
        Me.GroupBoxCFactors.ResumeLayout(False)
        Me.GroupBoxCFactors.PerformLayout()
        Me.GroupBoxInstructions.ResumeLayout(False)
        Me.GroupBoxInstructions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtExpiryDate As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveRefs As System.Windows.Forms.Button
    Friend WithEvents lblExpiryDate As System.Windows.Forms.Label
    Friend WithEvents btnSaveFactors As System.Windows.Forms.Button
    Friend WithEvents lblVariant As System.Windows.Forms.Label
    Friend WithEvents btnSaveAim As System.Windows.Forms.Button
    Friend WithEvents TabControlViewAims As System.Windows.Forms.TabControl
    Friend WithEvents TabPageViewAims As System.Windows.Forms.TabPage
    Friend WithEvents TabPageNewAim As System.Windows.Forms.TabPage
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpNewCode As System.Windows.Forms.GroupBox
    Friend WithEvents grpCSType As System.Windows.Forms.GroupBox
    Friend WithEvents lstVariants As System.Windows.Forms.ListBox
    Friend WithEvents lblNoVariants As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCSDescription As System.Windows.Forms.Label
    Friend WithEvents rbBWPaper As System.Windows.Forms.RadioButton
    Friend WithEvents rbBWFilm As System.Windows.Forms.RadioButton
    Friend WithEvents rbReversal As System.Windows.Forms.RadioButton
    Friend WithEvents rbPaper As System.Windows.Forms.RadioButton
    Friend WithEvents rbFilm As System.Windows.Forms.RadioButton
    Friend WithEvents lstControlStripType As System.Windows.Forms.ListBox
    Friend WithEvents lblAlias As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNewAim As System.Windows.Forms.TextBox
    Friend WithEvents txtNewCode As System.Windows.Forms.TextBox
    Friend WithEvents btnEnterNewCode As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonLock As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonDensitometer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCopyAim As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkAllCodes As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents RecalculateAllAimsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCorrectionFactors As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxRButtons As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonAim As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCFactors As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRefs As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxRef As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCFactors As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxAim As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxEquipment As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxViewAims As System.Windows.Forms.GroupBox
    Friend WithEvents lblRefCode As System.Windows.Forms.Label
    Friend WithEvents lblCodePrompt As System.Windows.Forms.Label
    Friend WithEvents lblVariantPrompt As System.Windows.Forms.Label
    Friend WithEvents ListViewAims As System.Windows.Forms.ListView
    Friend WithEvents Aim As System.Windows.Forms.ColumnHeader
    Friend WithEvents Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ControlStripType As System.Windows.Forms.ColumnHeader
    Friend WithEvents VariantName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSelectedAim As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lstEquipment As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents chkShowDetails As System.Windows.Forms.CheckBox
    Friend WithEvents NPR As System.Windows.Forms.ColumnHeader
    Friend WithEvents RadioButtonAFactors As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxAdjustment As System.Windows.Forms.GroupBox
    Friend WithEvents cmbAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents chkAdustment As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveAdjustment As System.Windows.Forms.Button
    Friend WithEvents InputGridCorrFactors As InputGrid.InputGrid
    Friend WithEvents lblAdjustment As System.Windows.Forms.Label
    Friend WithEvents lblAimMessage As System.Windows.Forms.Label
    Friend WithEvents ChangeVariantForSelectedAimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBoxVariants As System.Windows.Forms.ComboBox
    Friend WithEvents Adjustment As System.Windows.Forms.ColumnHeader
    Friend WithEvents AimsSourceID As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbChemical As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents RecalculateSelectedAimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents LabelInstructions As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAverage As System.Windows.Forms.CheckBox
End Class
