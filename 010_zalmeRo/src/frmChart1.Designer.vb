<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart1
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
            Me.lblLabName = New System.Windows.Forms.Label
            Me.lblComment = New System.Windows.Forms.Label
            Me.HScrollChart = New System.Windows.Forms.HScrollBar
            Me.MenuStripChart = New System.Windows.Forms.MenuStrip
            Me.ChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
            Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
            Me.CopyToClipboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
            Me.SaveChartToFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
            Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
            Me.btnClose = New System.Windows.Forms.Button
            Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
            Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
            Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
            Me.MenuStripChart.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblLabName
            '
            Me.lblLabName.AutoSize = True
            Me.lblLabName.Location = New System.Drawing.Point(316, 279)
            Me.lblLabName.Name = "lblLabName"
            Me.lblLabName.Size = New System.Drawing.Size(39, 13)
            Me.lblLabName.TabIndex = 1
            Me.lblLabName.Text = "Label1"
            '
            'lblComment
            '
            Me.lblComment.AutoSize = True
            Me.lblComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.lblComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lblComment.Location = New System.Drawing.Point(428, 328)
            Me.lblComment.Name = "lblComment"
            Me.lblComment.Size = New System.Drawing.Size(2, 15)
            Me.lblComment.TabIndex = 2
            Me.lblComment.Visible = False
            '
            'HScrollChart
            '
            Me.HScrollChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.HScrollChart.Location = New System.Drawing.Point(9, 478)
            Me.HScrollChart.Name = "HScrollChart"
            Me.HScrollChart.Size = New System.Drawing.Size(369, 15)
            Me.HScrollChart.TabIndex = 3
            '
            'MenuStripChart
            '
            Me.MenuStripChart.BackColor = System.Drawing.SystemColors.Control
            Me.MenuStripChart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChartToolStripMenuItem})
            Me.MenuStripChart.Location = New System.Drawing.Point(0, 0)
            Me.MenuStripChart.Name = "MenuStripChart"
            Me.MenuStripChart.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
            Me.MenuStripChart.Size = New System.Drawing.Size(710, 24)
            Me.MenuStripChart.TabIndex = 6
            Me.MenuStripChart.Text = "MenuStripChart"
            '
            'ChartToolStripMenuItem
            '
            Me.ChartToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
            Me.ChartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem, Me.CopyToClipboardToolStripMenuItem1, Me.SaveChartToFileToolStripMenuItem1, Me.PrintToolStripMenuItem})
            Me.ChartToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!)
            Me.ChartToolStripMenuItem.ForeColor = System.Drawing.SystemColors.MenuText
            Me.ChartToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
            Me.ChartToolStripMenuItem.MergeIndex = 6
            Me.ChartToolStripMenuItem.Name = "ChartToolStripMenuItem"
            Me.ChartToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
            Me.ChartToolStripMenuItem.Text = "Chart"
            '
            'PreferencesToolStripMenuItem
            '
            Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
            Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
            Me.PreferencesToolStripMenuItem.Text = "Preferences"
            '
            'CopyToClipboardToolStripMenuItem1
            '
            Me.CopyToClipboardToolStripMenuItem1.Name = "CopyToClipboardToolStripMenuItem1"
            Me.CopyToClipboardToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
            Me.CopyToClipboardToolStripMenuItem1.Text = "Copy to Clipboard"
            '
            'SaveChartToFileToolStripMenuItem1
            '
            Me.SaveChartToFileToolStripMenuItem1.Name = "SaveChartToFileToolStripMenuItem1"
            Me.SaveChartToFileToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
            Me.SaveChartToFileToolStripMenuItem1.Text = "Save chart to file"
            '
            'PrintToolStripMenuItem
            '
            Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
            Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
            Me.PrintToolStripMenuItem.Text = "Print"
            '
            'btnClose
            '
            Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnClose.Location = New System.Drawing.Point(655, 474)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(43, 19)
            Me.btnClose.TabIndex = 7
            Me.btnClose.Text = "&Close"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'PrintDialog1
            '
            Me.PrintDialog1.UseEXDialog = True
            '
            'frmChart1
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.White
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(710, 491)
            Me.Controls.Add(Me.btnClose)
            Me.Controls.Add(Me.MenuStripChart)
            Me.Controls.Add(Me.HScrollChart)
            Me.Controls.Add(Me.lblComment)
            Me.Controls.Add(Me.lblLabName)
            Me.Name = "frmChart1"
            Me.Text = "frmChart1"
            Me.MenuStripChart.ResumeLayout(False)
            Me.MenuStripChart.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents HScrollChart As System.Windows.Forms.HScrollBar
    Friend WithEvents ChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CopyToClipboardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveChartToFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MenuStripChart As System.Windows.Forms.MenuStrip
End Class
