Partial Class frmDensInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents imgDensInput As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents txtDateTime As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents lblCSType As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblEquipment As System.Windows.Forms.Label
    Friend WithEvents grpResults As System.Windows.Forms.GroupBox
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDensInput))
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.imgDensInput = New System.Windows.Forms.ImageList(Me.components)
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.lblLastResult = New System.Windows.Forms.Label
        Me.lblDensIndicator = New System.Windows.Forms.Label
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.lblDateOffset = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtDateTime = New System.Windows.Forms.TextBox
        Me.lblDateTime = New System.Windows.Forms.Label
        Me.pictIcon = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblUsesAdjustment = New System.Windows.Forms.Label
        Me.lblCodedesc = New System.Windows.Forms.Label
        Me.lblEquipment = New System.Windows.Forms.Label
        Me.lblCSType = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblProcess = New System.Windows.Forms.Label
        Me.grpResults = New System.Windows.Forms.GroupBox
        Me.ToolStripInput = New System.Windows.Forms.ToolStrip
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton
        Me.tsbDate = New System.Windows.Forms.ToolStripButton
        Me.tsbDensitometer = New System.Windows.Forms.ToolStripButton
        Me.tsbClear = New System.Windows.Forms.ToolStripButton
        Me.tsbInvert = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButtonCodes = New System.Windows.Forms.ToolStripDropDownButton
        Me.chkChart = New System.Windows.Forms.CheckBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpInput.SuspendLayout()
        CType(Me.pictIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStripInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Location = New System.Drawing.Point(430, 495)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 8
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Save/Close"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Saves data and closes this form")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(48, 495)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Closes form, does not save data")
        '
        'imgDensInput
        '
        Me.imgDensInput.ImageStream = CType(resources.GetObject("imgDensInput.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDensInput.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDensInput.Images.SetKeyName(0, "")
        Me.imgDensInput.Images.SetKeyName(1, "SECUR02A.ICO")
        Me.imgDensInput.Images.SetKeyName(2, "date.ico")
        Me.imgDensInput.Images.SetKeyName(3, "310.ico")
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.lblLastResult)
        Me.grpInput.Controls.Add(Me.lblDensIndicator)
        Me.grpInput.Controls.Add(Me.lblInstructions)
        Me.grpInput.Controls.Add(Me.lblDateOffset)
        Me.grpInput.Controls.Add(Me.lblComment)
        Me.grpInput.Controls.Add(Me.txtComment)
        Me.grpInput.Controls.Add(Me.txtDateTime)
        Me.grpInput.Controls.Add(Me.lblDateTime)
        Me.grpInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInput.Location = New System.Drawing.Point(16, 86)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(605, 211)
        Me.grpInput.TabIndex = 15
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Input data"
        '
        'lblLastResult
        '
        Me.lblLastResult.AutoSize = True
        Me.lblLastResult.Location = New System.Drawing.Point(330, 15)
        Me.lblLastResult.Name = "lblLastResult"
        Me.lblLastResult.Size = New System.Drawing.Size(78, 17)
        Me.lblLastResult.TabIndex = 23
        Me.lblLastResult.Text = "Last result:"
        '
        'lblDensIndicator
        '
        Me.lblDensIndicator.AutoSize = True
        Me.lblDensIndicator.Location = New System.Drawing.Point(281, 48)
        Me.lblDensIndicator.Name = "lblDensIndicator"
        Me.lblDensIndicator.Size = New System.Drawing.Size(51, 17)
        Me.lblDensIndicator.TabIndex = 22
        Me.lblDensIndicator.Text = "Label1"
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.Location = New System.Drawing.Point(337, 48)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(51, 17)
        Me.lblInstructions.TabIndex = 21
        Me.lblInstructions.Text = "Label1"
        '
        'lblDateOffset
        '
        Me.lblDateOffset.AutoSize = True
        Me.lblDateOffset.Location = New System.Drawing.Point(235, 16)
        Me.lblDateOffset.MaximumSize = New System.Drawing.Size(80, 0)
        Me.lblDateOffset.Name = "lblDateOffset"
        Me.lblDateOffset.Size = New System.Drawing.Size(51, 17)
        Me.lblDateOffset.TabIndex = 20
        Me.lblDateOffset.Text = "Label2"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(337, 94)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(104, 16)
        Me.lblComment.TabIndex = 12
        Me.lblComment.Text = "Comment:"
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Location = New System.Drawing.Point(340, 113)
        Me.txtComment.MaxLength = 255
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(232, 77)
        Me.txtComment.TabIndex = 10
        Me.txtComment.TabStop = False
        Me.txtComment.Text = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.txtComment, "Enter a comment that is relevant to the current data")
        '
        'txtDateTime
        '
        Me.txtDateTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateTime.Location = New System.Drawing.Point(83, 12)
        Me.txtDateTime.Name = "txtDateTime"
        Me.txtDateTime.Size = New System.Drawing.Size(146, 22)
        Me.txtDateTime.TabIndex = 8
        Me.txtDateTime.TabStop = False
        Me.txtDateTime.Text = "TextBox2"
        Me.ToolTip1.SetToolTip(Me.txtDateTime, "Double click to open calendar")
        '
        'lblDateTime
        '
        Me.lblDateTime.AutoSize = True
        Me.lblDateTime.Location = New System.Drawing.Point(13, 16)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(77, 17)
        Me.lblDateTime.TabIndex = 7
        Me.lblDateTime.Text = "Date/Time:"
        '
        'pictIcon
        '
        Me.pictIcon.Location = New System.Drawing.Point(6, 16)
        Me.pictIcon.Name = "pictIcon"
        Me.pictIcon.Size = New System.Drawing.Size(68, 24)
        Me.pictIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pictIcon.TabIndex = 21
        Me.pictIcon.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblUsesAdjustment)
        Me.GroupBox2.Controls.Add(Me.pictIcon)
        Me.GroupBox2.Controls.Add(Me.lblCodedesc)
        Me.GroupBox2.Controls.Add(Me.lblEquipment)
        Me.GroupBox2.Controls.Add(Me.lblCSType)
        Me.GroupBox2.Controls.Add(Me.lblCode)
        Me.GroupBox2.Controls.Add(Me.lblProcess)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(16, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(605, 52)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details"
        '
        'lblUsesAdjustment
        '
        Me.lblUsesAdjustment.AutoSize = True
        Me.lblUsesAdjustment.Location = New System.Drawing.Point(309, 35)
        Me.lblUsesAdjustment.Name = "lblUsesAdjustment"
        Me.lblUsesAdjustment.Size = New System.Drawing.Size(164, 17)
        Me.lblUsesAdjustment.TabIndex = 24
        Me.lblUsesAdjustment.Text = "Using adjustment factors"
        '
        'lblCodedesc
        '
        Me.lblCodedesc.AutoSize = True
        Me.lblCodedesc.Location = New System.Drawing.Point(271, 16)
        Me.lblCodedesc.Name = "lblCodedesc"
        Me.lblCodedesc.Size = New System.Drawing.Size(45, 17)
        Me.lblCodedesc.TabIndex = 22
        Me.lblCodedesc.Text = "Code:"
        '
        'lblEquipment
        '
        Me.lblEquipment.AutoSize = True
        Me.lblEquipment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquipment.Location = New System.Drawing.Point(80, 16)
        Me.lblEquipment.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblEquipment.Name = "lblEquipment"
        Me.lblEquipment.Size = New System.Drawing.Size(77, 19)
        Me.lblEquipment.TabIndex = 18
        Me.lblEquipment.Text = "Equipment"
        Me.ToolTip1.SetToolTip(Me.lblEquipment, "Selected equipment name")
        '
        'lblCSType
        '
        Me.lblCSType.AutoSize = True
        Me.lblCSType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCSType.Location = New System.Drawing.Point(414, 16)
        Me.lblCSType.Name = "lblCSType"
        Me.lblCSType.Size = New System.Drawing.Size(60, 19)
        Me.lblCSType.TabIndex = 16
        Me.lblCSType.Text = "CSType"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(324, 14)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(47, 19)
        Me.lblCode.TabIndex = 15
        Me.lblCode.Text = "Code"
        Me.ToolTip1.SetToolTip(Me.lblCode, "Current code")
        '
        'lblProcess
        '
        Me.lblProcess.AutoSize = True
        Me.lblProcess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProcess.Location = New System.Drawing.Point(182, 16)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(61, 19)
        Me.lblProcess.TabIndex = 13
        Me.lblProcess.Text = "Process"
        '
        'grpResults
        '
        Me.grpResults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpResults.Location = New System.Drawing.Point(16, 303)
        Me.grpResults.Name = "grpResults"
        Me.grpResults.Size = New System.Drawing.Size(605, 186)
        Me.grpResults.TabIndex = 17
        Me.grpResults.TabStop = False
        Me.grpResults.Text = "Results: Calculations / Deviations"
        '
        'ToolStripInput
        '
        Me.ToolStripInput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEdit, Me.tsbDate, Me.tsbDensitometer, Me.tsbClear, Me.tsbInvert, Me.ToolStripDropDownButtonCodes})
        Me.ToolStripInput.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripInput.Name = "ToolStripInput"
        Me.ToolStripInput.Size = New System.Drawing.Size(635, 25)
        Me.ToolStripInput.TabIndex = 18
        Me.ToolStripInput.Text = "ToolStripInput"
        '
        'tsbEdit
        '
        Me.tsbEdit.AutoSize = False
        Me.tsbEdit.Checked = True
        Me.tsbEdit.CheckOnClick = True
        Me.tsbEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbEdit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.tsbEdit.Image = My.Resources.Resources.UNLocked1
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(90, 20)
        Me.tsbEdit.Text = "Edit"
        '
        'tsbDate
        '
        Me.tsbDate.AutoSize = False
        Me.tsbDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tsbDate.Image = My.Resources.Resources.Calendar
        Me.tsbDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDate.Name = "tsbDate"
        Me.tsbDate.Size = New System.Drawing.Size(66, 20)
        Me.tsbDate.Text = "Date"
        '
        'tsbDensitometer
        '
        Me.tsbDensitometer.AutoSize = False
        Me.tsbDensitometer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tsbDensitometer.Image = My.Resources.Resources.densitometer
        Me.tsbDensitometer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDensitometer.Name = "tsbDensitometer"
        Me.tsbDensitometer.Size = New System.Drawing.Size(107, 20)
        Me.tsbDensitometer.Text = "Densitometer"
        '
        'tsbClear
        '
        Me.tsbClear.AutoSize = False
        Me.tsbClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tsbClear.Image = My.Resources.Resources.Clear
        Me.tsbClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClear.Name = "tsbClear"
        Me.tsbClear.Size = New System.Drawing.Size(68, 20)
        Me.tsbClear.Text = "Clear"
        '
        'tsbInvert
        '
        Me.tsbInvert.AutoSize = False
        Me.tsbInvert.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tsbInvert.Image = My.Resources.Resources.Invert
        Me.tsbInvert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInvert.Name = "tsbInvert"
        Me.tsbInvert.Size = New System.Drawing.Size(73, 20)
        Me.tsbInvert.Text = "Invert"
        '
        'ToolStripDropDownButtonCodes
        '
        Me.ToolStripDropDownButtonCodes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ToolStripDropDownButtonCodes.Image = My.Resources.Resources.codes
        Me.ToolStripDropDownButtonCodes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonCodes.Name = "ToolStripDropDownButtonCodes"
        Me.ToolStripDropDownButtonCodes.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripDropDownButtonCodes.Text = "Aims"
        '
        'chkChart
        '
        Me.chkChart.AutoSize = True
        Me.chkChart.Location = New System.Drawing.Point(528, 500)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.Size = New System.Drawing.Size(97, 21)
        Me.chkChart.TabIndex = 19
        Me.chkChart.TabStop = False
        Me.chkChart.Text = "Show chart"
        Me.ToolTip1.SetToolTip(Me.chkChart, "Check to go to chart after data saved")
        Me.chkChart.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(316, 495)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(88, 24)
        Me.btnNext.TabIndex = 20
        Me.btnNext.TabStop = False
        Me.btnNext.Text = "Save/New"
        Me.ToolTip1.SetToolTip(Me.btnNext, "Saves current data and re-opens for next data")
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'frmDensInput
        '
        Me.ClientSize = New System.Drawing.Size(635, 526)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.chkChart)
        Me.Controls.Add(Me.ToolStripInput)
        Me.Controls.Add(Me.grpResults)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grpInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDensInput"
        Me.Text = "Density Input"
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        CType(Me.pictIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStripInput.ResumeLayout(False)
        Me.ToolStripInput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#Region "inputgrid setup"
    Friend WithEvents ToolStripInput As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDate As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDensitometer As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbInvert As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblCodedesc As System.Windows.Forms.Label
    Friend WithEvents lblDateOffset As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkChart As System.Windows.Forms.CheckBox
    Friend WithEvents pictIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents lblDensIndicator As System.Windows.Forms.Label
    Friend WithEvents ToolStripDropDownButtonCodes As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents lblUsesAdjustment As System.Windows.Forms.Label
    Friend WithEvents lblLastResult As System.Windows.Forms.Label
#End Region

End Class
