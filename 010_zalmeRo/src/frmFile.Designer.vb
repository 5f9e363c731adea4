<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFile))
        Me.btnClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnFindFile = New System.Windows.Forms.Button
        Me.grpFiles = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLabCount = New System.Windows.Forms.Label
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.btnRemoveFile = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnNewFile = New System.Windows.Forms.Button
        Me.grpFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(706, 320)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(139, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnFindFile
        '
        Me.btnFindFile.Location = New System.Drawing.Point(706, 12)
        Me.btnFindFile.Name = "btnFindFile"
        Me.btnFindFile.Size = New System.Drawing.Size(139, 23)
        Me.btnFindFile.TabIndex = 1
        Me.btnFindFile.Text = "Add existing  file to list"
        '
        'grpFiles
        '
        Me.grpFiles.Controls.Add(Me.Label1)
        Me.grpFiles.Controls.Add(Me.lblLabCount)
        Me.grpFiles.Controls.Add(Me.lvFiles)
        Me.grpFiles.Location = New System.Drawing.Point(12, 12)
        Me.grpFiles.Name = "grpFiles"
        Me.grpFiles.Size = New System.Drawing.Size(688, 332)
        Me.grpFiles.TabIndex = 4
        Me.grpFiles.TabStop = False
        Me.grpFiles.Text = "Lab list files"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Select lab name to perform action. Press Enter to open"
        '
        'lblLabCount
        '
        Me.lblLabCount.AutoSize = True
        Me.lblLabCount.Location = New System.Drawing.Point(31, 313)
        Me.lblLabCount.Name = "lblLabCount"
        Me.lblLabCount.Size = New System.Drawing.Size(39, 13)
        Me.lblLabCount.TabIndex = 8
        Me.lblLabCount.Text = "Label1"
        '
        'lvFiles
        '
        Me.lvFiles.Location = New System.Drawing.Point(1, 38)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(671, 261)
        Me.lvFiles.TabIndex = 7
        Me.lvFiles.UseCompatibleStateImageBehavior = False
        Me.lvFiles.View = System.Windows.Forms.View.List
        '
        'btnRemoveFile
        '
        Me.btnRemoveFile.Location = New System.Drawing.Point(706, 148)
        Me.btnRemoveFile.Name = "btnRemoveFile"
        Me.btnRemoveFile.Size = New System.Drawing.Size(139, 23)
        Me.btnRemoveFile.TabIndex = 5
        Me.btnRemoveFile.Text = "Remove selected labs"
        Me.btnRemoveFile.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(706, 264)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(139, 23)
        Me.btnOpen.TabIndex = 6
        Me.btnOpen.Text = "Open selected lab"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnNewFile
        '
        Me.btnNewFile.Location = New System.Drawing.Point(706, 89)
        Me.btnNewFile.Name = "btnNewFile"
        Me.btnNewFile.Size = New System.Drawing.Size(139, 23)
        Me.btnNewFile.TabIndex = 7
        Me.btnNewFile.Text = "New Lab"
        Me.btnNewFile.UseVisualStyleBackColor = True
        '
        'frmFile
        '
        Me.AcceptButton = Me.btnOpen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(857, 366)
        Me.Controls.Add(Me.btnNewFile)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnRemoveFile)
        Me.Controls.Add(Me.grpFiles)
        Me.Controls.Add(Me.btnFindFile)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFile"
        Me.Text = "File list"
        Me.grpFiles.ResumeLayout(False)
        Me.grpFiles.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnFindFile As System.Windows.Forms.Button
    Friend WithEvents grpFiles As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemoveFile As System.Windows.Forms.Button
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents lblLabCount As System.Windows.Forms.Label
    Friend WithEvents btnNewFile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
