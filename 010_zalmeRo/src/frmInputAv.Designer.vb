<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputAv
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputAv))
        Me.TabControlInput = New System.Windows.Forms.TabControl()
        Me.ButtonAverage = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TabControlInput
        '
        Me.TabControlInput.Location = New System.Drawing.Point(12, 12)
        Me.TabControlInput.Name = "TabControlInput"
        Me.TabControlInput.SelectedIndex = 0
        Me.TabControlInput.Size = New System.Drawing.Size(332, 202)
        Me.TabControlInput.TabIndex = 0
        '
        'ButtonAverage
        '
        Me.ButtonAverage.Location = New System.Drawing.Point(177, 223)
        Me.ButtonAverage.Name = "ButtonAverage"
        Me.ButtonAverage.Size = New System.Drawing.Size(77, 23)
        Me.ButtonAverage.TabIndex = 1
        Me.ButtonAverage.Text = "Average"
        Me.ButtonAverage.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(12, 223)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(104, 23)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "Delete selected"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(260, 223)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(84, 23)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "Close"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'frmInputAv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(374, 258)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAverage)
        Me.Controls.Add(Me.TabControlInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInputAv"
        Me.Text = "Averages"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlInput As System.Windows.Forms.TabControl
    Friend WithEvents ButtonAverage As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
End Class
