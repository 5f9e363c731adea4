<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.lblRegText = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnWebRegister = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnPaste = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnEnterKey = New System.Windows.Forms.Button
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnCalcKey = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.TabControlRegister = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnKeyFile = New System.Windows.Forms.Button
        Me.lblKeyFile = New System.Windows.Forms.Label
        Me.OpenFileDialogKey = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControlRegister.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRegText
        '
        Me.lblRegText.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblRegText.Location = New System.Drawing.Point(24, 16)
        Me.lblRegText.Name = "lblRegText"
        Me.lblRegText.Size = New System.Drawing.Size(432, 32)
        Me.lblRegText.TabIndex = 2
        Me.lblRegText.Text = "Provide us with the registration code and we will send you an Activation Key to en" & _
            "ter in the Activation Key box"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnWebRegister)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 140)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Internet activation"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(259, 86)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(39, 13)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "Label2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(128, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Click to activate:"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(334, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "If an Internet connection is available, activate via the Internet:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnWebRegister
        '
        Me.btnWebRegister.AutoSize = True
        Me.btnWebRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWebRegister.Location = New System.Drawing.Point(252, 49)
        Me.btnWebRegister.Name = "btnWebRegister"
        Me.btnWebRegister.Size = New System.Drawing.Size(142, 24)
        Me.btnWebRegister.TabIndex = 2
        Me.btnWebRegister.Text = "Internet activation"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnPaste)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btnEnterKey)
        Me.GroupBox2.Controls.Add(Me.txtKey)
        Me.GroupBox2.Controls.Add(Me.lblRegText)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 140)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Manual activation"
        '
        'btnPaste
        '
        Me.btnPaste.AutoSize = True
        Me.btnPaste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPaste.Location = New System.Drawing.Point(381, 72)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(52, 25)
        Me.btnPaste.TabIndex = 9
        Me.btnPaste.Text = "Paste"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(24, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Activation Key:"
        '
        'btnEnterKey
        '
        Me.btnEnterKey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnterKey.Location = New System.Drawing.Point(237, 101)
        Me.btnEnterKey.Name = "btnEnterKey"
        Me.btnEnterKey.Size = New System.Drawing.Size(120, 24)
        Me.btnEnterKey.TabIndex = 5
        Me.btnEnterKey.Text = "Enter Key"
        '
        'txtKey
        '
        Me.txtKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKey.Location = New System.Drawing.Point(115, 75)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(242, 20)
        Me.txtKey.TabIndex = 4
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCode.Location = New System.Drawing.Point(259, 39)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(50, 22)
        Me.lblCode.TabIndex = 10
        Me.lblCode.Text = "code"
        '
        'btnCopy
        '
        Me.btnCopy.AutoSize = True
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(402, 38)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(70, 25)
        Me.btnCopy.TabIndex = 8
        Me.btnCopy.Text = "Copy code"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Your registration code:"
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(471, 310)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'btnCalcKey
        '
        Me.btnCalcKey.Location = New System.Drawing.Point(39, 314)
        Me.btnCalcKey.Name = "btnCalcKey"
        Me.btnCalcKey.Size = New System.Drawing.Size(75, 16)
        Me.btnCalcKey.TabIndex = 6
        Me.btnCalcKey.Text = "Calc Key"
        Me.btnCalcKey.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(12, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(540, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "After purchasing a software license, select one of these 3 methods to activate th" & _
            "is software:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 21)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Purchase a software license at:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(224, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(232, 13)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://qclicensing.example/QCInfo/License.aspx"
        '
        'TabControlRegister
        '
        Me.TabControlRegister.Controls.Add(Me.TabPage1)
        Me.TabControlRegister.Controls.Add(Me.TabPage2)
        Me.TabControlRegister.Controls.Add(Me.TabPage3)
        Me.TabControlRegister.Location = New System.Drawing.Point(15, 102)
        Me.TabControlRegister.Name = "TabControlRegister"
        Me.TabControlRegister.SelectedIndex = 0
        Me.TabControlRegister.Size = New System.Drawing.Size(552, 202)
        Me.TabControlRegister.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(544, 176)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1. Internet activation (recommended)"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(544, 176)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. Manual activation"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(544, 176)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3. Key file"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnKeyFile)
        Me.GroupBox3.Controls.Add(Me.lblKeyFile)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(500, 140)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "No internet acces from this PC"
        '
        'btnKeyFile
        '
        Me.btnKeyFile.Location = New System.Drawing.Point(175, 90)
        Me.btnKeyFile.Name = "btnKeyFile"
        Me.btnKeyFile.Size = New System.Drawing.Size(229, 23)
        Me.btnKeyFile.TabIndex = 0
        Me.btnKeyFile.Text = "Get key from zalmero.key file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnKeyFile.UseVisualStyleBackColor = True
        '
        'lblKeyFile
        '
        Me.lblKeyFile.AutoSize = True
        Me.lblKeyFile.Location = New System.Drawing.Point(24, 26)
        Me.lblKeyFile.MaximumSize = New System.Drawing.Size(450, 0)
        Me.lblKeyFile.Name = "lblKeyFile"
        Me.lblKeyFile.Size = New System.Drawing.Size(449, 78)
        Me.lblKeyFile.TabIndex = 1
        Me.lblKeyFile.Text = resources.GetString("lblKeyFile.Text")
        '
        'frmRegister
        '
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(595, 346)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.TabControlRegister)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnCalcKey)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRegister"
        Me.Text = "Register"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControlRegister.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblRegText As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnWebRegister As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnEnterKey As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnCalcKey As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControlRegister As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblKeyFile As System.Windows.Forms.Label
    Friend WithEvents btnKeyFile As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialogKey As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
#End Region
End Class
