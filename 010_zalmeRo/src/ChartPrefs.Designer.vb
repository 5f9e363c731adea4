<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartPrefs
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
        Me.lblBands = New System.Windows.Forms.Label
        Me.cmbBands = New System.Windows.Forms.ComboBox
        Me.lblLineWidth = New System.Windows.Forms.Label
        Me.nudLineWidth = New System.Windows.Forms.NumericUpDown
        Me.lblPoints = New System.Windows.Forms.Label
        Me.nudPoints = New System.Windows.Forms.NumericUpDown
        Me.chkLastComment = New System.Windows.Forms.CheckBox
        Me.GroupBoxPrintSize = New System.Windows.Forms.GroupBox
        Me.lblWidth = New System.Windows.Forms.Label
        Me.nudWidth = New System.Windows.Forms.NumericUpDown
        Me.lblHeight = New System.Windows.Forms.Label
        Me.nudHeight = New System.Windows.Forms.NumericUpDown
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.nudLineWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPrintSize.SuspendLayout()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBands
        '
        Me.lblBands.AutoSize = True
        Me.lblBands.Location = New System.Drawing.Point(12, 15)
        Me.lblBands.Name = "lblBands"
        Me.lblBands.Size = New System.Drawing.Size(61, 13)
        Me.lblBands.TabIndex = 0
        Me.lblBands.Text = "Limit bands"
        '
        'cmbBands
        '
        Me.cmbBands.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBands.Items.AddRange(New Object() {"None", "Light", "Strong"})
        Me.cmbBands.Location = New System.Drawing.Point(120, 12)
        Me.cmbBands.Name = "cmbBands"
        Me.cmbBands.Size = New System.Drawing.Size(90, 21)
        Me.cmbBands.TabIndex = 1
        '
        'lblLineWidth
        '
        Me.lblLineWidth.AutoSize = True
        Me.lblLineWidth.Location = New System.Drawing.Point(12, 42)
        Me.lblLineWidth.Name = "lblLineWidth"
        Me.lblLineWidth.Size = New System.Drawing.Size(55, 13)
        Me.lblLineWidth.TabIndex = 2
        Me.lblLineWidth.Text = "Line width"
        '
        'nudLineWidth
        '
        Me.nudLineWidth.DecimalPlaces = 1
        Me.nudLineWidth.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudLineWidth.Location = New System.Drawing.Point(120, 40)
        Me.nudLineWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudLineWidth.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudLineWidth.Name = "nudLineWidth"
        Me.nudLineWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudLineWidth.TabIndex = 3
        Me.nudLineWidth.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'lblPoints
        '
        Me.lblPoints.AutoSize = True
        Me.lblPoints.Location = New System.Drawing.Point(12, 68)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(85, 13)
        Me.lblPoints.TabIndex = 4
        Me.lblPoints.Text = "Points displayed"
        '
        'nudPoints
        '
        Me.nudPoints.Location = New System.Drawing.Point(120, 66)
        Me.nudPoints.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudPoints.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudPoints.Name = "nudPoints"
        Me.nudPoints.Size = New System.Drawing.Size(60, 20)
        Me.nudPoints.TabIndex = 5
        Me.nudPoints.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'chkLastComment
        '
        Me.chkLastComment.AutoSize = True
        Me.chkLastComment.Location = New System.Drawing.Point(15, 94)
        Me.chkLastComment.Name = "chkLastComment"
        Me.chkLastComment.Size = New System.Drawing.Size(185, 17)
        Me.chkLastComment.TabIndex = 6
        Me.chkLastComment.Text = "Show last comment with the chart"
        Me.chkLastComment.UseVisualStyleBackColor = True
        '
        'GroupBoxPrintSize
        '
        Me.GroupBoxPrintSize.Controls.Add(Me.lblWidth)
        Me.GroupBoxPrintSize.Controls.Add(Me.nudWidth)
        Me.GroupBoxPrintSize.Controls.Add(Me.lblHeight)
        Me.GroupBoxPrintSize.Controls.Add(Me.nudHeight)
        Me.GroupBoxPrintSize.Location = New System.Drawing.Point(12, 120)
        Me.GroupBoxPrintSize.Name = "GroupBoxPrintSize"
        Me.GroupBoxPrintSize.Size = New System.Drawing.Size(250, 75)
        Me.GroupBoxPrintSize.TabIndex = 7
        Me.GroupBoxPrintSize.TabStop = False
        Me.GroupBoxPrintSize.Text = "Copy, save and print size (pixels)"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(10, 22)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblWidth.TabIndex = 0
        Me.lblWidth.Text = "Width"
        '
        'nudWidth
        '
        Me.nudWidth.Location = New System.Drawing.Point(108, 20)
        Me.nudWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudWidth.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudWidth.Name = "nudWidth"
        Me.nudWidth.Size = New System.Drawing.Size(70, 20)
        Me.nudWidth.TabIndex = 1
        Me.nudWidth.Value = New Decimal(New Integer() {720, 0, 0, 0})
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(10, 48)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(38, 13)
        Me.lblHeight.TabIndex = 2
        Me.lblHeight.Text = "Height"
        '
        'nudHeight
        '
        Me.nudHeight.Location = New System.Drawing.Point(108, 46)
        Me.nudHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudHeight.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudHeight.Name = "nudHeight"
        Me.nudHeight.Size = New System.Drawing.Size(70, 20)
        Me.nudHeight.TabIndex = 3
        Me.nudHeight.Value = New Decimal(New Integer() {625, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(25, 205)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(106, 205)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 9
        Me.btnApply.Text = "&Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(187, 205)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ChartPrefs
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(276, 240)
        Me.Controls.Add(Me.lblBands)
        Me.Controls.Add(Me.cmbBands)
        Me.Controls.Add(Me.lblLineWidth)
        Me.Controls.Add(Me.nudLineWidth)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.nudPoints)
        Me.Controls.Add(Me.chkLastComment)
        Me.Controls.Add(Me.GroupBoxPrintSize)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ChartPrefs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chart preferences"
        CType(Me.nudLineWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPrintSize.ResumeLayout(False)
        Me.GroupBoxPrintSize.PerformLayout()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBands As System.Windows.Forms.Label
    Friend WithEvents cmbBands As System.Windows.Forms.ComboBox
    Friend WithEvents lblLineWidth As System.Windows.Forms.Label
    Friend WithEvents nudLineWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents nudPoints As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkLastComment As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxPrintSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents nudWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents nudHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
