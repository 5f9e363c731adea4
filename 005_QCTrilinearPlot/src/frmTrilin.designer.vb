<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrilin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrilin))
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.TabControlCharts = New System.Windows.Forms.TabControl
        Me.TabPageTrilinear = New System.Windows.Forms.TabPage
        Me.ChartTrilinear1 = New QCTrilinear.ChartTrilinear
        Me.TabPageLinear = New System.Windows.Forms.TabPage
        Me.ChartLinear1 = New QCTrilinear.ChartLinear
        Me.ButtonReset = New System.Windows.Forms.Button
        Me.CheckBoxShowLabels = New System.Windows.Forms.CheckBox
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ButtonPrint = New System.Windows.Forms.Button
        Me.TabControlCharts.SuspendLayout()
        Me.TabPageTrilinear.SuspendLayout()
        Me.TabPageLinear.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(441, 462)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(64, 23)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'TabControlCharts
        '
        Me.TabControlCharts.Controls.Add(Me.TabPageTrilinear)
        Me.TabControlCharts.Controls.Add(Me.TabPageLinear)
        Me.TabControlCharts.Location = New System.Drawing.Point(12, 12)
        Me.TabControlCharts.Name = "TabControlCharts"
        Me.TabControlCharts.SelectedIndex = 0
        Me.TabControlCharts.Size = New System.Drawing.Size(377, 417)
        Me.TabControlCharts.TabIndex = 4
        '
        'TabPageTrilinear
        '
        Me.TabPageTrilinear.Controls.Add(Me.ChartTrilinear1)
        Me.TabPageTrilinear.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTrilinear.Name = "TabPageTrilinear"
        Me.TabPageTrilinear.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTrilinear.Size = New System.Drawing.Size(369, 391)
        Me.TabPageTrilinear.TabIndex = 0
        Me.TabPageTrilinear.Text = "Trilinear"
        Me.TabPageTrilinear.UseVisualStyleBackColor = True
        '
        'ChartTrilinear1
        '
        Me.ChartTrilinear1.BackColor = System.Drawing.Color.White
        Me.ChartTrilinear1.boundaries = Nothing
        Me.ChartTrilinear1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartTrilinear1.legendXoffset = 0
        Me.ChartTrilinear1.legendYoffset = 0
        Me.ChartTrilinear1.Location = New System.Drawing.Point(3, 3)
        Me.ChartTrilinear1.magnification = 1
        Me.ChartTrilinear1.maxZoom = 4
        Me.ChartTrilinear1.Name = "ChartTrilinear1"
        Me.ChartTrilinear1.showLabels = True
        Me.ChartTrilinear1.Size = New System.Drawing.Size(363, 385)
        Me.ChartTrilinear1.TabIndex = 2
        Me.ChartTrilinear1.title = Nothing
        Me.ChartTrilinear1.Type = QCTrilinear.ChartTrilinear.chartType.Isotopes
        Me.ChartTrilinear1.values = Nothing
        Me.ChartTrilinear1.xOffset = 0
        Me.ChartTrilinear1.yOffset = 0
        '
        'TabPageLinear
        '
        Me.TabPageLinear.Controls.Add(Me.ChartLinear1)
        Me.TabPageLinear.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLinear.Name = "TabPageLinear"
        Me.TabPageLinear.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLinear.Size = New System.Drawing.Size(369, 391)
        Me.TabPageLinear.TabIndex = 1
        Me.TabPageLinear.Text = "Density"
        Me.TabPageLinear.UseVisualStyleBackColor = True
        '
        'ChartLinear1
        '
        Me.ChartLinear1.BackColor = System.Drawing.Color.White
        Me.ChartLinear1.boundaries = Nothing
        Me.ChartLinear1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartLinear1.legendXoffset = 0
        Me.ChartLinear1.legendYoffset = 0
        Me.ChartLinear1.Location = New System.Drawing.Point(3, 3)
        Me.ChartLinear1.magnification = 1
        Me.ChartLinear1.maxDimension = 0
        Me.ChartLinear1.maxZoom = 4
        Me.ChartLinear1.Name = "ChartLinear1"
        Me.ChartLinear1.showLabels = True
        Me.ChartLinear1.Size = New System.Drawing.Size(363, 385)
        Me.ChartLinear1.TabIndex = 3
        Me.ChartLinear1.title = Nothing
        Me.ChartLinear1.values = Nothing
        Me.ChartLinear1.yOffset = 0
        '
        'ButtonReset
        '
        Me.ButtonReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReset.Location = New System.Drawing.Point(350, 462)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(75, 23)
        Me.ButtonReset.TabIndex = 5
        Me.ButtonReset.Text = "Reset"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'CheckBoxShowLabels
        '
        Me.CheckBoxShowLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxShowLabels.AutoSize = True
        Me.CheckBoxShowLabels.Checked = True
        Me.CheckBoxShowLabels.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowLabels.Location = New System.Drawing.Point(242, 466)
        Me.CheckBoxShowLabels.Name = "CheckBoxShowLabels"
        Me.CheckBoxShowLabels.Size = New System.Drawing.Size(83, 17)
        Me.CheckBoxShowLabels.TabIndex = 6
        Me.CheckBoxShowLabels.Text = "Show labels"
        Me.CheckBoxShowLabels.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Location = New System.Drawing.Point(137, 462)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrint.TabIndex = 7
        Me.ButtonPrint.Text = "Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'frmTrilin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 490)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.CheckBoxShowLabels)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.TabControlCharts)
        Me.Controls.Add(Me.ButtonClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrilin"
        Me.Text = "Trilinear chart"
        Me.TabControlCharts.ResumeLayout(False)
        Me.TabPageTrilinear.ResumeLayout(False)
        Me.TabPageLinear.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ChartTrilinear1 As QCTrilinear.ChartTrilinear
    Friend WithEvents ChartLinear1 As QCTrilinear.ChartLinear
    Friend WithEvents TabControlCharts As System.Windows.Forms.TabControl
    Friend WithEvents TabPageTrilinear As System.Windows.Forms.TabPage
    Friend WithEvents TabPageLinear As System.Windows.Forms.TabPage
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents CheckBoxShowLabels As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
End Class
