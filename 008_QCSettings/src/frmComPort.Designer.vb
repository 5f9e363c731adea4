<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComPort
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComPort))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.cmbPorts = New System.Windows.Forms.ComboBox
        Me.gbSpeed = New System.Windows.Forms.GroupBox
        Me.rb300 = New System.Windows.Forms.RadioButton
        Me.rb1200 = New System.Windows.Forms.RadioButton
        Me.rb2400 = New System.Windows.Forms.RadioButton
        Me.rb4800 = New System.Windows.Forms.RadioButton
        Me.rb9600 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbOpen = New System.Windows.Forms.CheckBox
        Me.chkAID = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTerminal = New System.Windows.Forms.TextBox
        Me.btnTest = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.chkEnableCOM = New System.Windows.Forms.CheckBox
        Me.ToolTipCOM = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblMessage = New System.Windows.Forms.Label
        Me.LabelUse3Decimal = New System.Windows.Forms.Label
        Me.tmrRead = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRead.Interval = 100
        Me.tmrRead.Enabled = True
        Me.gbSpeed.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(205, 321)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.ToolTipCOM.SetToolTip(Me.btnClose, "Close this form")
        '
        'cmbPorts
        '
        Me.cmbPorts.FormattingEnabled = True
        Me.cmbPorts.Location = New System.Drawing.Point(112, 36)
        Me.cmbPorts.Name = "cmbPorts"
        Me.cmbPorts.Size = New System.Drawing.Size(73, 21)
        Me.cmbPorts.TabIndex = 1
        Me.ToolTipCOM.SetToolTip(Me.cmbPorts, "COM ports on this PC")
        '
        'gbSpeed
        '
        Me.gbSpeed.Controls.Add(Me.rb300)
        Me.gbSpeed.Controls.Add(Me.rb1200)
        Me.gbSpeed.Controls.Add(Me.rb2400)
        Me.gbSpeed.Controls.Add(Me.rb4800)
        Me.gbSpeed.Controls.Add(Me.rb9600)
        Me.gbSpeed.Location = New System.Drawing.Point(12, 11)
        Me.gbSpeed.Name = "gbSpeed"
        Me.gbSpeed.Size = New System.Drawing.Size(85, 116)
        Me.gbSpeed.TabIndex = 2
        Me.gbSpeed.TabStop = False
        Me.gbSpeed.Text = "Speed"
        Me.ToolTipCOM.SetToolTip(Me.gbSpeed, "The speed or BAUD setting")
        '
        'rb300
        '
        Me.rb300.AutoSize = True
        Me.rb300.Location = New System.Drawing.Point(17, 95)
        Me.rb300.Name = "rb300"
        Me.rb300.Size = New System.Drawing.Size(43, 17)
        Me.rb300.TabIndex = 3
        Me.rb300.Text = "300"
        '
        'rb1200
        '
        Me.rb1200.AutoSize = True
        Me.rb1200.Location = New System.Drawing.Point(17, 75)
        Me.rb1200.Name = "rb1200"
        Me.rb1200.Size = New System.Drawing.Size(49, 17)
        Me.rb1200.TabIndex = 2
        Me.rb1200.Text = "1200"
        '
        'rb2400
        '
        Me.rb2400.AutoSize = True
        Me.rb2400.Location = New System.Drawing.Point(17, 55)
        Me.rb2400.Name = "rb2400"
        Me.rb2400.Size = New System.Drawing.Size(49, 17)
        Me.rb2400.TabIndex = 1
        Me.rb2400.Text = "2400"
        '
        'rb4800
        '
        Me.rb4800.AutoSize = True
        Me.rb4800.Location = New System.Drawing.Point(17, 35)
        Me.rb4800.Name = "rb4800"
        Me.rb4800.Size = New System.Drawing.Size(49, 17)
        Me.rb4800.TabIndex = 0
        Me.rb4800.Text = "4800"
        '
        'rb9600
        '
        Me.rb9600.AutoSize = True
        Me.rb9600.Location = New System.Drawing.Point(17, 15)
        Me.rb9600.Name = "rb9600"
        Me.rb9600.Size = New System.Drawing.Size(49, 17)
        Me.rb9600.TabIndex = 0
        Me.rb9600.Text = "9600"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Port"
        '
        'cbOpen
        '
        Me.cbOpen.AutoSize = True
        Me.cbOpen.Location = New System.Drawing.Point(112, 67)
        Me.cbOpen.Name = "cbOpen"
        Me.cbOpen.Size = New System.Drawing.Size(52, 17)
        Me.cbOpen.TabIndex = 4
        Me.cbOpen.Text = "Open"
        Me.cbOpen.Visible = False
        '
        'chkAID
        '
        Me.chkAID.AutoSize = True
        Me.chkAID.Location = New System.Drawing.Point(112, 129)
        Me.chkAID.Name = "chkAID"
        Me.chkAID.Size = New System.Drawing.Size(169, 17)
        Me.chkAID.TabIndex = 6
        Me.chkAID.Text = "Densitometer identifies colours"
        Me.ToolTipCOM.SetToolTip(Me.chkAID, "The densitometer sends a leading character to identify colour")
        Me.chkAID.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(200, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 69)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Refer to your PC manual for information on serial ports. "
        '
        'txtTerminal
        '
        Me.txtTerminal.Location = New System.Drawing.Point(29, 175)
        Me.txtTerminal.Multiline = True
        Me.txtTerminal.Name = "txtTerminal"
        Me.txtTerminal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTerminal.Size = New System.Drawing.Size(246, 125)
        Me.txtTerminal.TabIndex = 8
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(151, 5)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(43, 26)
        Me.btnTest.TabIndex = 5
        Me.btnTest.Text = "Test"
        Me.btnTest.Visible = False
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(112, 100)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(122, 23)
        Me.btnOpen.TabIndex = 10
        Me.btnOpen.Text = "Button1"
        Me.ToolTipCOM.SetToolTip(Me.btnOpen, "Click to open or close COM port")
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'chkEnableCOM
        '
        Me.chkEnableCOM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEnableCOM.AutoSize = True
        Me.chkEnableCOM.Location = New System.Drawing.Point(16, 325)
        Me.chkEnableCOM.Name = "chkEnableCOM"
        Me.chkEnableCOM.Size = New System.Drawing.Size(139, 17)
        Me.chkEnableCOM.TabIndex = 11
        Me.chkEnableCOM.Text = "Enable use of COM port"
        Me.ToolTipCOM.SetToolTip(Me.chkEnableCOM, "Check to open and use COM port when required, clear to ignore port")
        Me.chkEnableCOM.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(33, 303)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(39, 13)
        Me.lblMessage.TabIndex = 12
        Me.lblMessage.Text = "Label3"
        '
        'LabelUse3Decimal
        '
        Me.LabelUse3Decimal.AutoSize = True
        Me.LabelUse3Decimal.Location = New System.Drawing.Point(13, 149)
        Me.LabelUse3Decimal.Name = "LabelUse3Decimal"
        Me.LabelUse3Decimal.Size = New System.Drawing.Size(123, 13)
        Me.LabelUse3Decimal.TabIndex = 13
        Me.LabelUse3Decimal.Text = "Accept 3 decimal places"
        '
        'frmComPort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(304, 354)
        Me.Controls.Add(Me.LabelUse3Decimal)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.chkEnableCOM)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.txtTerminal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkAID)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.cbOpen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbSpeed)
        Me.Controls.Add(Me.cmbPorts)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmComPort"
        Me.Text = "Com Port settings"
        Me.gbSpeed.ResumeLayout(False)
        Me.gbSpeed.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmbPorts As System.Windows.Forms.ComboBox
    Friend WithEvents gbSpeed As System.Windows.Forms.GroupBox
    Friend WithEvents rb9600 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2400 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1200 As System.Windows.Forms.RadioButton
    Friend WithEvents rb300 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbOpen As System.Windows.Forms.CheckBox
    Friend WithEvents chkAID As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTerminal As System.Windows.Forms.TextBox
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents rb4800 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents chkEnableCOM As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTipCOM As System.Windows.Forms.ToolTip
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents LabelUse3Decimal As System.Windows.Forms.Label
    Friend WithEvents tmrRead As System.Windows.Forms.Timer
End Class
