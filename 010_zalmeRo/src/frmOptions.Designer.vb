<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.chkInternet = New System.Windows.Forms.CheckBox
        Me.DateTimePickerDataSend = New System.Windows.Forms.DateTimePicker
        Me.chkWebService = New System.Windows.Forms.CheckBox
        Me.GroupBoxAutoSend = New System.Windows.Forms.GroupBox
        Me.chkAutoSave = New System.Windows.Forms.CheckBox
        Me.grpMultiLab = New System.Windows.Forms.GroupBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelImageFolder = New System.Windows.Forms.Label
        Me.GroupBoxAutoSend.SuspendLayout()
        Me.grpMultiLab.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(399, 134)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Close options form")
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkInternet
        '
        Me.chkInternet.AutoSize = True
        Me.chkInternet.Location = New System.Drawing.Point(42, 63)
        Me.chkInternet.Name = "chkInternet"
        Me.chkInternet.Size = New System.Drawing.Size(167, 17)
        Me.chkInternet.TabIndex = 1
        Me.chkInternet.Text = "Ask before accessing Internet"
        Me.ToolTip1.SetToolTip(Me.chkInternet, "Promt when accessing the internet")
        Me.chkInternet.UseVisualStyleBackColor = True
        '
        'DateTimePickerDataSend
        '
        Me.DateTimePickerDataSend.Location = New System.Drawing.Point(220, 16)
        Me.DateTimePickerDataSend.Name = "DateTimePickerDataSend"
        Me.DateTimePickerDataSend.Size = New System.Drawing.Size(83, 20)
        Me.DateTimePickerDataSend.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.DateTimePickerDataSend, "Time to automatically send data")
        '
        'chkWebService
        '
        Me.chkWebService.AutoSize = True
        Me.chkWebService.Location = New System.Drawing.Point(6, 19)
        Me.chkWebService.Name = "chkWebService"
        Me.chkWebService.Size = New System.Drawing.Size(195, 17)
        Me.chkWebService.TabIndex = 3
        Me.chkWebService.Text = "Daily auto send data to web service"
        Me.ToolTip1.SetToolTip(Me.chkWebService, "Automatically send new data each day at the time specified")
        Me.chkWebService.UseVisualStyleBackColor = True
        '
        'GroupBoxAutoSend
        '
        Me.GroupBoxAutoSend.Controls.Add(Me.chkWebService)
        Me.GroupBoxAutoSend.Controls.Add(Me.DateTimePickerDataSend)
        Me.GroupBoxAutoSend.Location = New System.Drawing.Point(36, 10)
        Me.GroupBoxAutoSend.Name = "GroupBoxAutoSend"
        Me.GroupBoxAutoSend.Size = New System.Drawing.Size(350, 47)
        Me.GroupBoxAutoSend.TabIndex = 6
        Me.GroupBoxAutoSend.TabStop = False
        Me.GroupBoxAutoSend.Text = "Auto send data"
        '
        'chkAutoSave
        '
        Me.chkAutoSave.AutoSize = True
        Me.chkAutoSave.Location = New System.Drawing.Point(6, 19)
        Me.chkAutoSave.Name = "chkAutoSave"
        Me.chkAutoSave.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoSave.TabIndex = 7
        Me.chkAutoSave.Text = "Autosave charts at close"
        Me.ToolTip1.SetToolTip(Me.chkAutoSave, "Check to save charts and comments for emailing when close button pressed")
        Me.chkAutoSave.UseVisualStyleBackColor = True
        '
        'grpMultiLab
        '
        Me.grpMultiLab.Controls.Add(Me.LabelImageFolder)
        Me.grpMultiLab.Controls.Add(Me.chkAutoSave)
        Me.grpMultiLab.Location = New System.Drawing.Point(26, 103)
        Me.grpMultiLab.Name = "grpMultiLab"
        Me.grpMultiLab.Size = New System.Drawing.Size(354, 64)
        Me.grpMultiLab.TabIndex = 8
        Me.grpMultiLab.TabStop = False
        Me.grpMultiLab.Text = "Multi lab options"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(227, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "(Daily auto send, if enabled will not ask)"
        '
        'LabelImageFolder
        '
        Me.LabelImageFolder.AutoSize = True
        Me.LabelImageFolder.Location = New System.Drawing.Point(66, 39)
        Me.LabelImageFolder.Name = "LabelImageFolder"
        Me.LabelImageFolder.Size = New System.Drawing.Size(39, 13)
        Me.LabelImageFolder.TabIndex = 8
        Me.LabelImageFolder.Text = "Label2"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 179)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpMultiLab)
        Me.Controls.Add(Me.GroupBoxAutoSend)
        Me.Controls.Add(Me.chkInternet)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOptions"
        Me.Text = "Options"
        Me.GroupBoxAutoSend.ResumeLayout(False)
        Me.GroupBoxAutoSend.PerformLayout()
        Me.grpMultiLab.ResumeLayout(False)
        Me.grpMultiLab.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkInternet As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePickerDataSend As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkWebService As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAutoSend As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents grpMultiLab As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelImageFolder As System.Windows.Forms.Label
End Class
