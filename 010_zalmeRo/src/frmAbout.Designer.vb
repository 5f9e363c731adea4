Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnActivate As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.btnUpdates = New System.Windows.Forms.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkUpgrade = New System.Windows.Forms.LinkLabel()
        Me.LinkBuy = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMessage.Location = New System.Drawing.Point(19, 12)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(374, 92)
        Me.txtMessage.TabIndex = 0
        Me.txtMessage.TabStop = False
        Me.txtMessage.Text = "TextBox1"
        Me.txtMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(308, 288)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Cancel"
        '
        'btnContinue
        '
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnContinue.Location = New System.Drawing.Point(295, 148)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(77, 24)
        Me.btnContinue.TabIndex = 2
        Me.btnContinue.Text = "Close"
        '
        'btnActivate
        '
        Me.btnActivate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnActivate.Location = New System.Drawing.Point(128, 288)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(151, 24)
        Me.btnActivate.TabIndex = 3
        Me.btnActivate.Text = "Activate this software"
        '
        'btnUpdates
        '
        Me.btnUpdates.AutoSize = True
        Me.btnUpdates.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUpdates.Location = New System.Drawing.Point(12, 249)
        Me.btnUpdates.Name = "btnUpdates"
        Me.btnUpdates.Size = New System.Drawing.Size(179, 24)
        Me.btnUpdates.TabIndex = 5
        Me.btnUpdates.Text = "Check for updated software"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(32, 107)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(192, 23)
        Me.lblVersion.TabIndex = 6
        Me.lblVersion.Text = "Label1"
        '
        'lblLicense
        '
        Me.lblLicense.Location = New System.Drawing.Point(13, 154)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(257, 23)
        Me.lblLicense.TabIndex = 8
        Me.lblLicense.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "License owner:"
        '
        'LinkUpgrade
        '
        Me.LinkUpgrade.AutoSize = True
        Me.LinkUpgrade.Location = New System.Drawing.Point(167, 228)
        Me.LinkUpgrade.Name = "LinkUpgrade"
        Me.LinkUpgrade.Size = New System.Drawing.Size(192, 13)
        Me.LinkUpgrade.TabIndex = 10
        Me.LinkUpgrade.TabStop = True
        Me.LinkUpgrade.Text = "http://www.photolab-support.example/support.aspx"
        '
        'LinkBuy
        '
        Me.LinkBuy.AutoSize = True
        Me.LinkBuy.Location = New System.Drawing.Point(167, 199)
        Me.LinkBuy.Name = "LinkBuy"
        Me.LinkBuy.Size = New System.Drawing.Size(132, 13)
        Me.LinkBuy.TabIndex = 11
        Me.LinkBuy.TabStop = True
        Me.LinkBuy.Text = "http://www.photolab-support.example/"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Buy or update license:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(81, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Support:"
        '
        'frmAbout
        '
        Me.ClientSize = New System.Drawing.Size(421, 324)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkBuy)
        Me.Controls.Add(Me.LinkUpgrade)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnUpdates)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdates As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkUpgrade As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkBuy As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
 

End Class
