<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoveData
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRemoveData))
        Me.btnClose = New System.Windows.Forms.Button
        Me.MonthCalendarRemove = New System.Windows.Forms.MonthCalendar
        Me.GroupBoxRemove = New System.Windows.Forms.GroupBox
        Me.chkCorrectionFactors = New System.Windows.Forms.CheckBox
        Me.chkReference = New System.Windows.Forms.CheckBox
        Me.chkAims = New System.Windows.Forms.CheckBox
        Me.chkEquipment = New System.Windows.Forms.CheckBox
        Me.chkResults = New System.Windows.Forms.CheckBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.lblSelectedDate = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBoxRemove.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(371, 343)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Click to close form")
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'MonthCalendarRemove
        '
        Me.MonthCalendarRemove.Location = New System.Drawing.Point(28, 45)
        Me.MonthCalendarRemove.MaxSelectionCount = 1
        Me.MonthCalendarRemove.Name = "MonthCalendarRemove"
        Me.MonthCalendarRemove.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.MonthCalendarRemove, "Select date")
        '
        'GroupBoxRemove
        '
        Me.GroupBoxRemove.Controls.Add(Me.GroupBox1)
        Me.GroupBoxRemove.Controls.Add(Me.chkCorrectionFactors)
        Me.GroupBoxRemove.Controls.Add(Me.chkReference)
        Me.GroupBoxRemove.Controls.Add(Me.chkAims)
        Me.GroupBoxRemove.Controls.Add(Me.chkResults)
        Me.GroupBoxRemove.Location = New System.Drawing.Point(254, 22)
        Me.GroupBoxRemove.Name = "GroupBoxRemove"
        Me.GroupBoxRemove.Size = New System.Drawing.Size(220, 197)
        Me.GroupBoxRemove.TabIndex = 2
        Me.GroupBoxRemove.TabStop = False
        Me.GroupBoxRemove.Text = "Select what will be deleted"
        '
        'chkCorrectionFactors
        '
        Me.chkCorrectionFactors.AutoSize = True
        Me.chkCorrectionFactors.Location = New System.Drawing.Point(21, 161)
        Me.chkCorrectionFactors.Name = "chkCorrectionFactors"
        Me.chkCorrectionFactors.Size = New System.Drawing.Size(143, 17)
        Me.chkCorrectionFactors.TabIndex = 0
        Me.chkCorrectionFactors.Text = "Correction factors values"
        Me.chkCorrectionFactors.UseVisualStyleBackColor = True
        '
        'chkReference
        '
        Me.chkReference.AutoSize = True
        Me.chkReference.Location = New System.Drawing.Point(21, 138)
        Me.chkReference.Name = "chkReference"
        Me.chkReference.Size = New System.Drawing.Size(132, 17)
        Me.chkReference.TabIndex = 0
        Me.chkReference.Text = "Reference strip values"
        Me.chkReference.UseVisualStyleBackColor = True
        '
        'chkAims
        '
        Me.chkAims.AutoSize = True
        Me.chkAims.Location = New System.Drawing.Point(21, 115)
        Me.chkAims.Name = "chkAims"
        Me.chkAims.Size = New System.Drawing.Size(48, 17)
        Me.chkAims.TabIndex = 0
        Me.chkAims.Text = "Aims"
        Me.ToolTip1.SetToolTip(Me.chkAims, "Remove aims equal to or older than selected date")
        Me.chkAims.UseVisualStyleBackColor = True
        '
        'chkEquipment
        '
        Me.chkEquipment.AutoSize = True
        Me.chkEquipment.Location = New System.Drawing.Point(6, 18)
        Me.chkEquipment.Name = "chkEquipment"
        Me.chkEquipment.Size = New System.Drawing.Size(147, 17)
        Me.chkEquipment.TabIndex = 0
        Me.chkEquipment.Text = "Delete unused equipment"
        Me.ToolTip1.SetToolTip(Me.chkEquipment, "Remove equipment that has been hidden in equipment settings")
        Me.chkEquipment.UseVisualStyleBackColor = True
        '
        'chkResults
        '
        Me.chkResults.AutoSize = True
        Me.chkResults.Location = New System.Drawing.Point(21, 81)
        Me.chkResults.Name = "chkResults"
        Me.chkResults.Size = New System.Drawing.Size(114, 17)
        Me.chkResults.TabIndex = 0
        Me.chkResults.Text = "Control strip results"
        Me.ToolTip1.SetToolTip(Me.chkResults, "Remove results equal to or older than selected date")
        Me.chkResults.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(61, 315)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(145, 23)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "Delete selected data"
        Me.ToolTip1.SetToolTip(Me.btnRemove, "Click to delete selected data")
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(12, 22)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(216, 13)
        Me.lblDescription.TabIndex = 4
        Me.lblDescription.Text = "Select date before which to remove old data"
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.Location = New System.Drawing.Point(200, 231)
        Me.lblInstructions.MaximumSize = New System.Drawing.Size(240, 0)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(39, 13)
        Me.lblInstructions.TabIndex = 5
        Me.lblInstructions.Text = "Label2"
        '
        'lblSelectedDate
        '
        Me.lblSelectedDate.AutoSize = True
        Me.lblSelectedDate.Location = New System.Drawing.Point(25, 242)
        Me.lblSelectedDate.Name = "lblSelectedDate"
        Me.lblSelectedDate.Size = New System.Drawing.Size(39, 13)
        Me.lblSelectedDate.TabIndex = 6
        Me.lblSelectedDate.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkEquipment)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(172, 41)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'frmRemoveData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(486, 378)
        Me.Controls.Add(Me.lblSelectedDate)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.MonthCalendarRemove)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.GroupBoxRemove)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRemoveData"
        Me.Text = "Delete data"
        Me.GroupBoxRemove.ResumeLayout(False)
        Me.GroupBoxRemove.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents MonthCalendarRemove As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBoxRemove As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents chkAims As System.Windows.Forms.CheckBox
    Friend WithEvents chkResults As System.Windows.Forms.CheckBox
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents chkReference As System.Windows.Forms.CheckBox
    Friend WithEvents chkCorrectionFactors As System.Windows.Forms.CheckBox
    Friend WithEvents lblSelectedDate As System.Windows.Forms.Label
    Friend WithEvents chkEquipment As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
