<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdjustments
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
        Me.lblControlStrip = New System.Windows.Forms.Label
        Me.cmbControlStrip = New System.Windows.Forms.ComboBox
        Me.lblAdjustments = New System.Windows.Forms.Label
        Me.lstAdjustments = New System.Windows.Forms.ListBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.GroupBoxFactors = New System.Windows.Forms.GroupBox
        Me.InputGridFactors = New InputGrid.InputGrid
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBoxFactors.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblControlStrip
        '
        Me.lblControlStrip.AutoSize = True
        Me.lblControlStrip.Location = New System.Drawing.Point(12, 15)
        Me.lblControlStrip.Name = "lblControlStrip"
        Me.lblControlStrip.Size = New System.Drawing.Size(63, 13)
        Me.lblControlStrip.TabIndex = 0
        Me.lblControlStrip.Text = "Control strip"
        '
        'cmbControlStrip
        '
        Me.cmbControlStrip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbControlStrip.Location = New System.Drawing.Point(90, 12)
        Me.cmbControlStrip.Name = "cmbControlStrip"
        Me.cmbControlStrip.Size = New System.Drawing.Size(200, 21)
        Me.cmbControlStrip.TabIndex = 1
        '
        'lblAdjustments
        '
        Me.lblAdjustments.AutoSize = True
        Me.lblAdjustments.Location = New System.Drawing.Point(12, 45)
        Me.lblAdjustments.Name = "lblAdjustments"
        Me.lblAdjustments.Size = New System.Drawing.Size(64, 13)
        Me.lblAdjustments.TabIndex = 2
        Me.lblAdjustments.Text = "Adjustments"
        '
        'lstAdjustments
        '
        Me.lstAdjustments.Location = New System.Drawing.Point(15, 62)
        Me.lstAdjustments.Name = "lstAdjustments"
        Me.lstAdjustments.Size = New System.Drawing.Size(150, 225)
        Me.lstAdjustments.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(180, 45)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(250, 42)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 20)
        Me.txtName.TabIndex = 5
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(180, 71)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 6
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(250, 68)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(200, 20)
        Me.txtDescription.TabIndex = 7
        '
        'GroupBoxFactors
        '
        Me.GroupBoxFactors.Controls.Add(Me.InputGridFactors)
        Me.GroupBoxFactors.Location = New System.Drawing.Point(180, 95)
        Me.GroupBoxFactors.Name = "GroupBoxFactors"
        Me.GroupBoxFactors.Size = New System.Drawing.Size(340, 192)
        Me.GroupBoxFactors.TabIndex = 8
        Me.GroupBoxFactors.TabStop = False
        Me.GroupBoxFactors.Text = "Adjustment factors"
        '
        'InputGridFactors
        '
        Me.InputGridFactors.input = False
        Me.InputGridFactors.isReadOnly = False
        Me.InputGridFactors.Location = New System.Drawing.Point(10, 20)
        Me.InputGridFactors.MaximumSize = New System.Drawing.Size(0, 400)
        Me.InputGridFactors.Name = "InputGridFactors"
        Me.InputGridFactors.Size = New System.Drawing.Size(0, 160)
        Me.InputGridFactors.TabIndex = 0
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(15, 300)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 9
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(96, 300)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(177, 300)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(445, 300)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmAdjustments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(534, 335)
        Me.Controls.Add(Me.lblControlStrip)
        Me.Controls.Add(Me.cmbControlStrip)
        Me.Controls.Add(Me.lblAdjustments)
        Me.Controls.Add(Me.lstAdjustments)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.GroupBoxFactors)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdjustments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adjustment factors"
        Me.GroupBoxFactors.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblControlStrip As System.Windows.Forms.Label
    Friend WithEvents cmbControlStrip As System.Windows.Forms.ComboBox
    Friend WithEvents lblAdjustments As System.Windows.Forms.Label
    Friend WithEvents lstAdjustments As System.Windows.Forms.ListBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxFactors As System.Windows.Forms.GroupBox
    Friend WithEvents InputGridFactors As InputGrid.InputGrid
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
