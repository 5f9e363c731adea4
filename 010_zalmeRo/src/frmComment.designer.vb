<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComment))
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtEditComment = New System.Windows.Forms.TextBox
        Me.lblDetails = New System.Windows.Forms.Label
        Me.lblDateTime = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageComment = New System.Windows.Forms.TabPage
        Me.TabPageWebComment = New System.Windows.Forms.TabPage
        Me.txtWebComment = New System.Windows.Forms.TextBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPageComment.SuspendLayout()
        Me.TabPageWebComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(217, 166)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(136, 166)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtEditComment
        '
        Me.txtEditComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEditComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEditComment.Location = New System.Drawing.Point(3, 3)
        Me.txtEditComment.MaxLength = 255
        Me.txtEditComment.Multiline = True
        Me.txtEditComment.Name = "txtEditComment"
        Me.txtEditComment.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEditComment.Size = New System.Drawing.Size(270, 98)
        Me.txtEditComment.TabIndex = 2
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.Location = New System.Drawing.Point(12, 9)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(39, 13)
        Me.lblDetails.TabIndex = 3
        Me.lblDetails.Text = "Label1"
        '
        'lblDateTime
        '
        Me.lblDateTime.AutoSize = True
        Me.lblDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime.Location = New System.Drawing.Point(164, 9)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(47, 13)
        Me.lblDateTime.TabIndex = 4
        Me.lblDateTime.Text = "datetime"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageComment)
        Me.TabControl1.Controls.Add(Me.TabPageWebComment)
        Me.TabControl1.Location = New System.Drawing.Point(12, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(284, 130)
        Me.TabControl1.TabIndex = 5
        '
        'TabPageComment
        '
        Me.TabPageComment.Controls.Add(Me.txtEditComment)
        Me.TabPageComment.Location = New System.Drawing.Point(4, 22)
        Me.TabPageComment.Name = "TabPageComment"
        Me.TabPageComment.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageComment.Size = New System.Drawing.Size(276, 104)
        Me.TabPageComment.TabIndex = 0
        Me.TabPageComment.Text = "Comment"
        Me.TabPageComment.UseVisualStyleBackColor = True
        '
        'TabPageWebComment
        '
        Me.TabPageWebComment.Controls.Add(Me.txtWebComment)
        Me.TabPageWebComment.Location = New System.Drawing.Point(4, 22)
        Me.TabPageWebComment.Name = "TabPageWebComment"
        Me.TabPageWebComment.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageWebComment.Size = New System.Drawing.Size(276, 104)
        Me.TabPageWebComment.TabIndex = 1
        Me.TabPageWebComment.Text = "Web comment"
        Me.TabPageWebComment.UseVisualStyleBackColor = True
        '
        'txtWebComment
        '
        Me.txtWebComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWebComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebComment.Location = New System.Drawing.Point(3, 3)
        Me.txtWebComment.MaxLength = 255
        Me.txtWebComment.Multiline = True
        Me.txtWebComment.Name = "txtWebComment"
        Me.txtWebComment.ReadOnly = True
        Me.txtWebComment.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtWebComment.Size = New System.Drawing.Size(270, 98)
        Me.txtWebComment.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(12, 166)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmComment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(309, 201)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblDateTime)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmComment"
        Me.Text = "Add or edit comment"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageComment.ResumeLayout(False)
        Me.TabPageComment.PerformLayout()
        Me.TabPageWebComment.ResumeLayout(False)
        Me.TabPageWebComment.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtEditComment As System.Windows.Forms.TextBox
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageComment As System.Windows.Forms.TabPage
    Friend WithEvents TabPageWebComment As System.Windows.Forms.TabPage
    Friend WithEvents txtWebComment As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
