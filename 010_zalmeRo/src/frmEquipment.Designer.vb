<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipment))
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbReversal = New System.Windows.Forms.RadioButton
        Me.rbP = New System.Windows.Forms.RadioButton
        Me.rbW = New System.Windows.Forms.RadioButton
        Me.rbV = New System.Windows.Forms.RadioButton
        Me.rbN = New System.Windows.Forms.RadioButton
        Me.btnCustom = New System.Windows.Forms.Button
        Me.cmbProcess = New System.Windows.Forms.ComboBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblDeleted = New System.Windows.Forms.Label
        Me.txtEquipment = New System.Windows.Forms.TextBox
        Me.grpCustom = New System.Windows.Forms.GroupBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeTypeOfSelectedEquipmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameSelectedEquipmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSelectedEquipmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreAllDeletedEquipmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListViewEquipment = New System.Windows.Forms.ListView
        Me.EqName = New System.Windows.Forms.ColumnHeader
        Me.Model = New System.Windows.Forms.ColumnHeader
        Me.Type = New System.Windows.Forms.ColumnHeader
        Me.ProcessName = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ListViewEqMaster = New System.Windows.Forms.ListView
        Me.ModelMaster = New System.Windows.Forms.ColumnHeader
        Me.ProcessMaster = New System.Windows.Forms.ColumnHeader
        Me.lblDescription = New System.Windows.Forms.Label
        Me.rbI = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.grpCustom.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(658, 465)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.rbI)
        Me.GroupBox1.Controls.Add(Me.rbReversal)
        Me.GroupBox1.Controls.Add(Me.rbP)
        Me.GroupBox1.Controls.Add(Me.rbW)
        Me.GroupBox1.Controls.Add(Me.rbV)
        Me.GroupBox1.Controls.Add(Me.rbN)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(238, 102)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Equipment type"
        '
        'rbReversal
        '
        Me.rbReversal.AutoSize = True
        Me.rbReversal.Location = New System.Drawing.Point(134, 20)
        Me.rbReversal.Name = "rbReversal"
        Me.rbReversal.Size = New System.Drawing.Size(67, 17)
        Me.rbReversal.TabIndex = 0
        Me.rbReversal.TabStop = True
        Me.rbReversal.Text = "Reversal"
        Me.rbReversal.UseVisualStyleBackColor = True
        '
        'rbP
        '
        Me.rbP.AutoSize = True
        Me.rbP.Location = New System.Drawing.Point(75, 20)
        Me.rbP.Name = "rbP"
        Me.rbP.Size = New System.Drawing.Size(53, 17)
        Me.rbP.TabIndex = 0
        Me.rbP.TabStop = True
        Me.rbP.Text = "Paper"
        Me.rbP.UseVisualStyleBackColor = True
        '
        'rbW
        '
        Me.rbW.AutoSize = True
        Me.rbW.Location = New System.Drawing.Point(115, 43)
        Me.rbW.Name = "rbW"
        Me.rbW.Size = New System.Drawing.Size(80, 17)
        Me.rbW.TabIndex = 0
        Me.rbW.TabStop = True
        Me.rbW.Text = "B&&W Paper"
        Me.rbW.UseVisualStyleBackColor = True
        '
        'rbV
        '
        Me.rbV.AutoSize = True
        Me.rbV.Location = New System.Drawing.Point(26, 43)
        Me.rbV.Name = "rbV"
        Me.rbV.Size = New System.Drawing.Size(70, 17)
        Me.rbV.TabIndex = 0
        Me.rbV.TabStop = True
        Me.rbV.Text = "B&&W Film"
        Me.rbV.UseVisualStyleBackColor = True
        '
        'rbN
        '
        Me.rbN.AutoSize = True
        Me.rbN.Location = New System.Drawing.Point(26, 20)
        Me.rbN.Name = "rbN"
        Me.rbN.Size = New System.Drawing.Size(43, 17)
        Me.rbN.TabIndex = 0
        Me.rbN.TabStop = True
        Me.rbN.Text = "Film"
        Me.rbN.UseVisualStyleBackColor = True
        '
        'btnCustom
        '
        Me.btnCustom.AutoSize = True
        Me.btnCustom.Location = New System.Drawing.Point(57, 428)
        Me.btnCustom.Name = "btnCustom"
        Me.btnCustom.Size = New System.Drawing.Size(131, 23)
        Me.btnCustom.TabIndex = 4
        Me.btnCustom.Text = "Equipment not in list"
        Me.btnCustom.UseVisualStyleBackColor = True
        '
        'cmbProcess
        '
        Me.cmbProcess.FormattingEnabled = True
        Me.cmbProcess.Location = New System.Drawing.Point(107, 395)
        Me.cmbProcess.Name = "cmbProcess"
        Me.cmbProcess.Size = New System.Drawing.Size(105, 21)
        Me.cmbProcess.TabIndex = 5
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Location = New System.Drawing.Point(57, 117)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(143, 23)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Add selected equipment>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lblDeleted
        '
        Me.lblDeleted.AutoSize = True
        Me.lblDeleted.Location = New System.Drawing.Point(28, 205)
        Me.lblDeleted.Name = "lblDeleted"
        Me.lblDeleted.Size = New System.Drawing.Size(39, 13)
        Me.lblDeleted.TabIndex = 7
        Me.lblDeleted.Text = "Label1"
        '
        'txtEquipment
        '
        Me.txtEquipment.Location = New System.Drawing.Point(26, 19)
        Me.txtEquipment.MaxLength = 25
        Me.txtEquipment.Name = "txtEquipment"
        Me.txtEquipment.Size = New System.Drawing.Size(132, 20)
        Me.txtEquipment.TabIndex = 9
        '
        'grpCustom
        '
        Me.grpCustom.Controls.Add(Me.txtEquipment)
        Me.grpCustom.Location = New System.Drawing.Point(43, 146)
        Me.grpCustom.Name = "grpCustom"
        Me.grpCustom.Size = New System.Drawing.Size(195, 57)
        Me.grpCustom.TabIndex = 10
        Me.grpCustom.TabStop = False
        Me.grpCustom.Text = "Key equipment name"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(768, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "Equipment menu"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeTypeOfSelectedEquipmentToolStripMenuItem, Me.RenameSelectedEquipmentToolStripMenuItem, Me.DeleteSelectedEquipmentToolStripMenuItem, Me.RestoreAllDeletedEquipmentToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ChangeTypeOfSelectedEquipmentToolStripMenuItem
        '
        Me.ChangeTypeOfSelectedEquipmentToolStripMenuItem.Name = "ChangeTypeOfSelectedEquipmentToolStripMenuItem"
        Me.ChangeTypeOfSelectedEquipmentToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ChangeTypeOfSelectedEquipmentToolStripMenuItem.Text = "Change type of selected equipment"
        '
        'RenameSelectedEquipmentToolStripMenuItem
        '
        Me.RenameSelectedEquipmentToolStripMenuItem.Name = "RenameSelectedEquipmentToolStripMenuItem"
        Me.RenameSelectedEquipmentToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.RenameSelectedEquipmentToolStripMenuItem.Text = "Rename selected equipment"
        '
        'DeleteSelectedEquipmentToolStripMenuItem
        '
        Me.DeleteSelectedEquipmentToolStripMenuItem.Name = "DeleteSelectedEquipmentToolStripMenuItem"
        Me.DeleteSelectedEquipmentToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.DeleteSelectedEquipmentToolStripMenuItem.Text = "Delete selected equipment"
        '
        'RestoreAllDeletedEquipmentToolStripMenuItem
        '
        Me.RestoreAllDeletedEquipmentToolStripMenuItem.Name = "RestoreAllDeletedEquipmentToolStripMenuItem"
        Me.RestoreAllDeletedEquipmentToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.RestoreAllDeletedEquipmentToolStripMenuItem.Text = "Restore all deleted equipment"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 398)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Process name"
        '
        'ListViewEquipment
        '
        Me.ListViewEquipment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.EqName, Me.Model, Me.Type, Me.ProcessName})
        Me.ListViewEquipment.GridLines = True
        Me.ListViewEquipment.Location = New System.Drawing.Point(6, 20)
        Me.ListViewEquipment.Name = "ListViewEquipment"
        Me.ListViewEquipment.Size = New System.Drawing.Size(408, 120)
        Me.ListViewEquipment.TabIndex = 16
        Me.ListViewEquipment.UseCompatibleStateImageBehavior = False
        Me.ListViewEquipment.View = System.Windows.Forms.View.Details
        '
        'EqName
        '
        Me.EqName.Text = "Name"
        Me.EqName.Width = 120
        '
        'Model
        '
        Me.Model.Text = "Model"
        Me.Model.Width = 120
        '
        'Type
        '
        Me.Type.Text = "Type"
        '
        'ProcessName
        '
        Me.ProcessName.Text = "Process"
        Me.ProcessName.Width = 91
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListViewEquipment)
        Me.GroupBox2.Controls.Add(Me.lblDeleted)
        Me.GroupBox2.Location = New System.Drawing.Point(302, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(431, 235)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Current lab equipment"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListViewEqMaster)
        Me.GroupBox3.Controls.Add(Me.btnCustom)
        Me.GroupBox3.Controls.Add(Me.cmbProcess)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.grpCustom)
        Me.GroupBox3.Controls.Add(Me.btnAdd)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(284, 457)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Master equipment list"
        '
        'ListViewEqMaster
        '
        Me.ListViewEqMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ModelMaster, Me.ProcessMaster})
        Me.ListViewEqMaster.HideSelection = False
        Me.ListViewEqMaster.Location = New System.Drawing.Point(17, 155)
        Me.ListViewEqMaster.Name = "ListViewEqMaster"
        Me.ListViewEqMaster.Size = New System.Drawing.Size(248, 228)
        Me.ListViewEqMaster.TabIndex = 11
        Me.ListViewEqMaster.UseCompatibleStateImageBehavior = False
        Me.ListViewEqMaster.View = System.Windows.Forms.View.Details
        '
        'ModelMaster
        '
        Me.ModelMaster.Text = "Model"
        Me.ModelMaster.Width = 155
        '
        'ProcessMaster
        '
        Me.ProcessMaster.Text = "Process"
        Me.ProcessMaster.Width = 66
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(329, 303)
        Me.lblDescription.MaximumSize = New System.Drawing.Size(400, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(39, 13)
        Me.lblDescription.TabIndex = 19
        Me.lblDescription.Text = "Label1"
        '
        'rbI
        '
        Me.rbI.AutoSize = True
        Me.rbI.Location = New System.Drawing.Point(75, 66)
        Me.rbI.Name = "rbI"
        Me.rbI.Size = New System.Drawing.Size(55, 17)
        Me.rbI.TabIndex = 1
        Me.rbI.TabStop = True
        Me.rbI.Text = "Printer"
        Me.rbI.UseVisualStyleBackColor = True
        '
        'frmEquipment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(768, 506)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmEquipment"
        Me.Text = "Equipment"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpCustom.ResumeLayout(False)
        Me.grpCustom.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbReversal As System.Windows.Forms.RadioButton
    Friend WithEvents rbP As System.Windows.Forms.RadioButton
    Friend WithEvents rbN As System.Windows.Forms.RadioButton
    Friend WithEvents btnCustom As System.Windows.Forms.Button
    Friend WithEvents cmbProcess As System.Windows.Forms.ComboBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblDeleted As System.Windows.Forms.Label
    Friend WithEvents txtEquipment As System.Windows.Forms.TextBox
    Friend WithEvents grpCustom As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameSelectedEquipmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedEquipmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreAllDeletedEquipmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChangeTypeOfSelectedEquipmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbW As System.Windows.Forms.RadioButton
    Friend WithEvents rbV As System.Windows.Forms.RadioButton
    Friend WithEvents ListViewEquipment As System.Windows.Forms.ListView
    Friend WithEvents EqName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Model As System.Windows.Forms.ColumnHeader
    Friend WithEvents [Type] As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProcessName As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewEqMaster As System.Windows.Forms.ListView
    Friend WithEvents ModelMaster As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProcessMaster As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents rbI As System.Windows.Forms.RadioButton
End Class
