<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrilinear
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrilinear))
        Me.chklstLabNames = New System.Windows.Forms.CheckedListBox()
        Me.rbPrinter = New System.Windows.Forms.RadioButton()
        Me.rbReversal = New System.Windows.Forms.RadioButton()
        Me.rbPaper = New System.Windows.Forms.RadioButton()
        Me.rbFilm = New System.Windows.Forms.RadioButton()
        Me.GroupBoxCSType = New System.Windows.Forms.GroupBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonGetData = New System.Windows.Forms.Button()
        Me.ListBoxParameter = New System.Windows.Forms.ListBox()
        Me.ListBoxControlStrips = New System.Windows.Forms.ListBox()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.ButtonSelectAll = New System.Windows.Forms.Button()
        Me.GroupBoxLabs = New System.Windows.Forms.GroupBox()
        Me.GroupBoxParameters = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBoxCSType.SuspendLayout()
        Me.GroupBoxLabs.SuspendLayout()
        Me.GroupBoxParameters.SuspendLayout()
        Me.SuspendLayout()
        '
        'chklstLabNames
        '
        Me.chklstLabNames.FormattingEnabled = True
        Me.chklstLabNames.Location = New System.Drawing.Point(6, 19)
        Me.chklstLabNames.Name = "chklstLabNames"
        Me.chklstLabNames.Size = New System.Drawing.Size(189, 124)
        Me.chklstLabNames.TabIndex = 4
        '
        'rbPrinter
        '
        Me.rbPrinter.AutoSize = True
        Me.rbPrinter.Location = New System.Drawing.Point(16, 85)
        Me.rbPrinter.Name = "rbPrinter"
        Me.rbPrinter.Size = New System.Drawing.Size(55, 17)
        Me.rbPrinter.TabIndex = 23
        Me.rbPrinter.TabStop = True
        Me.rbPrinter.Text = "Printer"
        Me.rbPrinter.UseVisualStyleBackColor = True
        '
        'rbReversal
        '
        Me.rbReversal.AutoSize = True
        Me.rbReversal.Location = New System.Drawing.Point(16, 62)
        Me.rbReversal.Name = "rbReversal"
        Me.rbReversal.Size = New System.Drawing.Size(67, 17)
        Me.rbReversal.TabIndex = 17
        Me.rbReversal.Text = "Reversal"
        '
        'rbPaper
        '
        Me.rbPaper.AutoSize = True
        Me.rbPaper.Location = New System.Drawing.Point(16, 42)
        Me.rbPaper.Name = "rbPaper"
        Me.rbPaper.Size = New System.Drawing.Size(53, 17)
        Me.rbPaper.TabIndex = 18
        Me.rbPaper.Text = "Paper"
        '
        'rbFilm
        '
        Me.rbFilm.AutoSize = True
        Me.rbFilm.Location = New System.Drawing.Point(16, 21)
        Me.rbFilm.Name = "rbFilm"
        Me.rbFilm.Size = New System.Drawing.Size(43, 17)
        Me.rbFilm.TabIndex = 19
        Me.rbFilm.Text = "Film"
        '
        'GroupBoxCSType
        '
        Me.GroupBoxCSType.Controls.Add(Me.rbReversal)
        Me.GroupBoxCSType.Controls.Add(Me.rbPrinter)
        Me.GroupBoxCSType.Controls.Add(Me.rbFilm)
        Me.GroupBoxCSType.Controls.Add(Me.rbPaper)
        Me.GroupBoxCSType.Location = New System.Drawing.Point(6, 16)
        Me.GroupBoxCSType.Name = "GroupBoxCSType"
        Me.GroupBoxCSType.Size = New System.Drawing.Size(99, 118)
        Me.GroupBoxCSType.TabIndex = 24
        Me.GroupBoxCSType.TabStop = False
        Me.GroupBoxCSType.Text = "CS type"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(316, 152)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 25
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonGetData
        '
        Me.ButtonGetData.Location = New System.Drawing.Point(177, 152)
        Me.ButtonGetData.Name = "ButtonGetData"
        Me.ButtonGetData.Size = New System.Drawing.Size(114, 23)
        Me.ButtonGetData.TabIndex = 26
        Me.ButtonGetData.Text = "Show chart"
        Me.ButtonGetData.UseVisualStyleBackColor = True
        '
        'ListBoxParameter
        '
        Me.ListBoxParameter.FormattingEnabled = True
        Me.ListBoxParameter.Location = New System.Drawing.Point(297, 38)
        Me.ListBoxParameter.Name = "ListBoxParameter"
        Me.ListBoxParameter.Size = New System.Drawing.Size(94, 95)
        Me.ListBoxParameter.TabIndex = 27
        '
        'ListBoxControlStrips
        '
        Me.ListBoxControlStrips.FormattingEnabled = True
        Me.ListBoxControlStrips.Location = New System.Drawing.Point(119, 41)
        Me.ListBoxControlStrips.Name = "ListBoxControlStrips"
        Me.ListBoxControlStrips.Size = New System.Drawing.Size(157, 95)
        Me.ListBoxControlStrips.TabIndex = 28
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Location = New System.Drawing.Point(6, 149)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(72, 23)
        Me.ButtonClearAll.TabIndex = 29
        Me.ButtonClearAll.Text = "Clear all"
        Me.ButtonClearAll.UseVisualStyleBackColor = True
        '
        'ButtonSelectAll
        '
        Me.ButtonSelectAll.Location = New System.Drawing.Point(101, 149)
        Me.ButtonSelectAll.Name = "ButtonSelectAll"
        Me.ButtonSelectAll.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSelectAll.TabIndex = 30
        Me.ButtonSelectAll.Text = "Select all"
        Me.ButtonSelectAll.UseVisualStyleBackColor = True
        '
        'GroupBoxLabs
        '
        Me.GroupBoxLabs.Controls.Add(Me.ButtonSelectAll)
        Me.GroupBoxLabs.Controls.Add(Me.chklstLabNames)
        Me.GroupBoxLabs.Controls.Add(Me.ButtonClearAll)
        Me.GroupBoxLabs.Location = New System.Drawing.Point(11, 8)
        Me.GroupBoxLabs.Name = "GroupBoxLabs"
        Me.GroupBoxLabs.Size = New System.Drawing.Size(205, 182)
        Me.GroupBoxLabs.TabIndex = 31
        Me.GroupBoxLabs.TabStop = False
        Me.GroupBoxLabs.Text = "Select labs"
        '
        'GroupBoxParameters
        '
        Me.GroupBoxParameters.Controls.Add(Me.Label2)
        Me.GroupBoxParameters.Controls.Add(Me.Label1)
        Me.GroupBoxParameters.Controls.Add(Me.GroupBoxCSType)
        Me.GroupBoxParameters.Controls.Add(Me.ListBoxControlStrips)
        Me.GroupBoxParameters.Controls.Add(Me.ButtonClose)
        Me.GroupBoxParameters.Controls.Add(Me.ButtonGetData)
        Me.GroupBoxParameters.Controls.Add(Me.ListBoxParameter)
        Me.GroupBoxParameters.Location = New System.Drawing.Point(231, 12)
        Me.GroupBoxParameters.Name = "GroupBoxParameters"
        Me.GroupBoxParameters.Size = New System.Drawing.Size(423, 181)
        Me.GroupBoxParameters.TabIndex = 32
        Me.GroupBoxParameters.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(295, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Parameter:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(119, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Control strip:"
        '
        'frmTrilinear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(668, 205)
        Me.Controls.Add(Me.GroupBoxParameters)
        Me.Controls.Add(Me.GroupBoxLabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrilinear"
        Me.Text = "Trilinear"
        Me.GroupBoxCSType.ResumeLayout(False)
        Me.GroupBoxCSType.PerformLayout()
        Me.GroupBoxLabs.ResumeLayout(False)
        Me.GroupBoxParameters.ResumeLayout(False)
        Me.GroupBoxParameters.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chklstLabNames As System.Windows.Forms.CheckedListBox
    Friend WithEvents rbPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents rbReversal As System.Windows.Forms.RadioButton
    Friend WithEvents rbPaper As System.Windows.Forms.RadioButton
    Friend WithEvents rbFilm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCSType As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonGetData As System.Windows.Forms.Button
    Friend WithEvents ListBoxParameter As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxControlStrips As System.Windows.Forms.ListBox
    Friend WithEvents ButtonClearAll As System.Windows.Forms.Button
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents GroupBoxLabs As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxParameters As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
