<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAllItems As System.Windows.Forms.RadioButton
    Friend WithEvents rbNewItems As System.Windows.Forms.RadioButton
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents lblInstructions As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendData))
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbAllItems = New System.Windows.Forms.RadioButton
        Me.rbNewItems = New System.Windows.Forms.RadioButton
        Me.btnSend = New System.Windows.Forms.Button
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.chklstLabNames = New System.Windows.Forms.CheckedListBox
        Me.GroupBoxLabs = New System.Windows.Forms.GroupBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblLabName = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbSelectedLab = New System.Windows.Forms.RadioButton
        Me.GroupBoxSendOptions = New System.Windows.Forms.GroupBox
        Me.rbCheckedLabs = New System.Windows.Forms.RadioButton
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.lblStatusMessage = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxLabs.SuspendLayout()
        Me.GroupBoxSendOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(213, 277)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbAllItems)
        Me.GroupBox1.Controls.Add(Me.rbNewItems)
        Me.GroupBox1.Location = New System.Drawing.Point(30, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 40)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select option"
        '
        'rbAllItems
        '
        Me.rbAllItems.AutoSize = True
        Me.rbAllItems.Location = New System.Drawing.Point(155, 19)
        Me.rbAllItems.Name = "rbAllItems"
        Me.rbAllItems.Size = New System.Drawing.Size(69, 17)
        Me.rbAllItems.TabIndex = 0
        Me.rbAllItems.TabStop = True
        Me.rbAllItems.Text = "All results"
        Me.rbAllItems.UseVisualStyleBackColor = True
        '
        'rbNewItems
        '
        Me.rbNewItems.AutoSize = True
        Me.rbNewItems.Location = New System.Drawing.Point(40, 19)
        Me.rbNewItems.Name = "rbNewItems"
        Me.rbNewItems.Size = New System.Drawing.Size(80, 17)
        Me.rbNewItems.TabIndex = 0
        Me.rbNewItems.TabStop = True
        Me.rbNewItems.Text = "New results"
        Me.rbNewItems.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(115, 277)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.Location = New System.Drawing.Point(13, 13)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(39, 13)
        Me.lblInstructions.TabIndex = 3
        Me.lblInstructions.Text = "Label1"
        '
        'chklstLabNames
        '
        Me.chklstLabNames.FormattingEnabled = True
        Me.chklstLabNames.Location = New System.Drawing.Point(20, 19)
        Me.chklstLabNames.Name = "chklstLabNames"
        Me.chklstLabNames.Size = New System.Drawing.Size(280, 184)
        Me.chklstLabNames.TabIndex = 6
        '
        'GroupBoxLabs
        '
        Me.GroupBoxLabs.Controls.Add(Me.btnClear)
        Me.GroupBoxLabs.Controls.Add(Me.btnSave)
        Me.GroupBoxLabs.Controls.Add(Me.chklstLabNames)
        Me.GroupBoxLabs.Location = New System.Drawing.Point(340, 53)
        Me.GroupBoxLabs.Name = "GroupBoxLabs"
        Me.GroupBoxLabs.Size = New System.Drawing.Size(319, 243)
        Me.GroupBoxLabs.TabIndex = 7
        Me.GroupBoxLabs.TabStop = False
        Me.GroupBoxLabs.Text = "Select the labs:"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(43, 209)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "Clear all"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(207, 209)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save settings"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(13, 90)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(39, 13)
        Me.lblLabName.TabIndex = 4
        Me.lblLabName.Text = "Label1"
        '
        'rbSelectedLab
        '
        Me.rbSelectedLab.AutoSize = True
        Me.rbSelectedLab.Checked = True
        Me.rbSelectedLab.Location = New System.Drawing.Point(20, 12)
        Me.rbSelectedLab.Name = "rbSelectedLab"
        Me.rbSelectedLab.Size = New System.Drawing.Size(76, 17)
        Me.rbSelectedLab.TabIndex = 8
        Me.rbSelectedLab.TabStop = True
        Me.rbSelectedLab.Text = "Current lab"
        Me.rbSelectedLab.UseVisualStyleBackColor = True
        '
        'GroupBoxSendOptions
        '
        Me.GroupBoxSendOptions.Controls.Add(Me.rbCheckedLabs)
        Me.GroupBoxSendOptions.Controls.Add(Me.rbSelectedLab)
        Me.GroupBoxSendOptions.Location = New System.Drawing.Point(340, 12)
        Me.GroupBoxSendOptions.Name = "GroupBoxSendOptions"
        Me.GroupBoxSendOptions.Size = New System.Drawing.Size(319, 35)
        Me.GroupBoxSendOptions.TabIndex = 9
        Me.GroupBoxSendOptions.TabStop = False
        Me.GroupBoxSendOptions.Text = "Select which lab data to send"
        '
        'rbCheckedLabs
        '
        Me.rbCheckedLabs.AutoSize = True
        Me.rbCheckedLabs.Location = New System.Drawing.Point(173, 12)
        Me.rbCheckedLabs.Name = "rbCheckedLabs"
        Me.rbCheckedLabs.Size = New System.Drawing.Size(120, 17)
        Me.rbCheckedLabs.TabIndex = 8
        Me.rbCheckedLabs.Text = "Multible labs (below)"
        Me.rbCheckedLabs.UseVisualStyleBackColor = True
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(16, 125)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(238, 131)
        Me.txtStatus.TabIndex = 10
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.AutoSize = True
        Me.lblStatusMessage.Location = New System.Drawing.Point(99, 109)
        Me.lblStatusMessage.Name = "lblStatusMessage"
        Me.lblStatusMessage.Size = New System.Drawing.Size(39, 13)
        Me.lblStatusMessage.TabIndex = 11
        Me.lblStatusMessage.Text = "Label1"
        '
        'frmSendData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(684, 312)
        Me.Controls.Add(Me.lblStatusMessage)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.GroupBoxSendOptions)
        Me.Controls.Add(Me.GroupBoxLabs)
        Me.Controls.Add(Me.lblLabName)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSendData"
        Me.Text = "Send Data to web service"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxLabs.ResumeLayout(False)
        Me.GroupBoxSendOptions.ResumeLayout(False)
        Me.GroupBoxSendOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chklstLabNames As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBoxLabs As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents rbSelectedLab As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxSendOptions As System.Windows.Forms.GroupBox
    Friend WithEvents rbCheckedLabs As System.Windows.Forms.RadioButton
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblStatusMessage As System.Windows.Forms.Label
End Class
