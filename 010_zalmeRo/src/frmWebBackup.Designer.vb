<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBackup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebBackup))
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblDataFile = New System.Windows.Forms.Label
        Me.btnBackup = New System.Windows.Forms.Button
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.DataGridViewFiles = New System.Windows.Forms.DataGridView
        Me.btnWebRestore = New System.Windows.Forms.Button
        Me.btnListFiles = New System.Windows.Forms.Button
        Me.GroupBoxBackup = New System.Windows.Forms.GroupBox
        Me.GroupBoxRestore = New System.Windows.Forms.GroupBox
        Me.btnDelete = New System.Windows.Forms.Button
        CType(Me.DataGridViewFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxBackup.SuspendLayout()
        Me.GroupBoxRestore.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(528, 406)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblDataFile
        '
        Me.lblDataFile.AutoSize = True
        Me.lblDataFile.Location = New System.Drawing.Point(21, 16)
        Me.lblDataFile.MaximumSize = New System.Drawing.Size(400, 0)
        Me.lblDataFile.Name = "lblDataFile"
        Me.lblDataFile.Size = New System.Drawing.Size(39, 13)
        Me.lblDataFile.TabIndex = 1
        Me.lblDataFile.Text = "Label1"
        '
        'btnBackup
        '
        Me.btnBackup.Location = New System.Drawing.Point(454, 19)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(144, 23)
        Me.btnBackup.TabIndex = 2
        Me.btnBackup.Text = "Backup current data file"
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.ForeColor = System.Drawing.Color.Blue
        Me.lblInstructions.Location = New System.Drawing.Point(11, 9)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(39, 13)
        Me.lblInstructions.TabIndex = 3
        Me.lblInstructions.Text = "Label1"
        '
        'DataGridViewFiles
        '
        Me.DataGridViewFiles.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFiles.Location = New System.Drawing.Point(9, 48)
        Me.DataGridViewFiles.Name = "DataGridViewFiles"
        Me.DataGridViewFiles.Size = New System.Drawing.Size(521, 93)
        Me.DataGridViewFiles.TabIndex = 6
        '
        'btnWebRestore
        '
        Me.btnWebRestore.Location = New System.Drawing.Point(454, 19)
        Me.btnWebRestore.Name = "btnWebRestore"
        Me.btnWebRestore.Size = New System.Drawing.Size(144, 23)
        Me.btnWebRestore.TabIndex = 7
        Me.btnWebRestore.Text = "Restore selected file"
        Me.btnWebRestore.UseVisualStyleBackColor = True
        '
        'btnListFiles
        '
        Me.btnListFiles.Location = New System.Drawing.Point(24, 19)
        Me.btnListFiles.Name = "btnListFiles"
        Me.btnListFiles.Size = New System.Drawing.Size(147, 23)
        Me.btnListFiles.TabIndex = 8
        Me.btnListFiles.Text = "List Files saved on web server"
        Me.btnListFiles.UseVisualStyleBackColor = True
        '
        'GroupBoxBackup
        '
        Me.GroupBoxBackup.Controls.Add(Me.btnBackup)
        Me.GroupBoxBackup.Controls.Add(Me.lblDataFile)
        Me.GroupBoxBackup.Location = New System.Drawing.Point(5, 64)
        Me.GroupBoxBackup.Name = "GroupBoxBackup"
        Me.GroupBoxBackup.Size = New System.Drawing.Size(613, 82)
        Me.GroupBoxBackup.TabIndex = 9
        Me.GroupBoxBackup.TabStop = False
        Me.GroupBoxBackup.Text = "Backup"
        '
        'GroupBoxRestore
        '
        Me.GroupBoxRestore.Controls.Add(Me.btnDelete)
        Me.GroupBoxRestore.Controls.Add(Me.DataGridViewFiles)
        Me.GroupBoxRestore.Controls.Add(Me.btnWebRestore)
        Me.GroupBoxRestore.Controls.Add(Me.btnListFiles)
        Me.GroupBoxRestore.Location = New System.Drawing.Point(5, 152)
        Me.GroupBoxRestore.Name = "GroupBoxRestore"
        Me.GroupBoxRestore.Size = New System.Drawing.Size(613, 239)
        Me.GroupBoxRestore.TabIndex = 10
        Me.GroupBoxRestore.TabStop = False
        Me.GroupBoxRestore.Text = "Restore"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(276, 19)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(144, 23)
        Me.btnDelete.TabIndex = 10
        Me.btnDelete.Text = "Delete selected file"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmWebBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 441)
        Me.Controls.Add(Me.GroupBoxRestore)
        Me.Controls.Add(Me.GroupBoxBackup)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmWebBackup"
        Me.Text = "Web Backup"
        CType(Me.DataGridViewFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxBackup.ResumeLayout(False)
        Me.GroupBoxBackup.PerformLayout()
        Me.GroupBoxRestore.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblDataFile As System.Windows.Forms.Label
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents DataGridViewFiles As System.Windows.Forms.DataGridView
    Friend WithEvents btnWebRestore As System.Windows.Forms.Button
    Friend WithEvents btnListFiles As System.Windows.Forms.Button
    Friend WithEvents GroupBoxBackup As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRestore As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
