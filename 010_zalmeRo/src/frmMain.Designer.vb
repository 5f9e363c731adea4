<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.dgvMain = New System.Windows.Forms.DataGridView
        Me.btnLabName = New System.Windows.Forms.Button
        Me.LabelLabStatus = New System.Windows.Forms.Label
        Me.lblLabName = New System.Windows.Forms.Label
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvMain
        '
        Me.dgvMain.AllowUserToAddRows = False
        Me.dgvMain.AllowUserToDeleteRows = False
        Me.dgvMain.AllowUserToResizeColumns = False
        Me.dgvMain.AllowUserToResizeRows = False
        Me.dgvMain.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvMain.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.dgvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvMain.Location = New System.Drawing.Point(0, 0)
        Me.dgvMain.MultiSelect = False
        Me.dgvMain.Name = "dgvMain"
        Me.dgvMain.ReadOnly = True
        Me.dgvMain.RowHeadersWidth = 35
        Me.dgvMain.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvMain.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMain.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgvMain.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvMain.RowTemplate.DividerHeight = 1
        Me.dgvMain.RowTemplate.Height = 24
        Me.dgvMain.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMain.Size = New System.Drawing.Size(0, 126)
        Me.dgvMain.TabIndex = 14
        '
        'btnLabName
        '
        Me.btnLabName.AutoSize = True
        Me.btnLabName.ForeColor = System.Drawing.Color.Black
        Me.btnLabName.Location = New System.Drawing.Point(22, 44)
        Me.btnLabName.Name = "btnLabName"
        Me.btnLabName.Size = New System.Drawing.Size(75, 28)
        Me.btnLabName.TabIndex = 16
        Me.btnLabName.Text = "Button1"
        Me.btnLabName.UseVisualStyleBackColor = True
        Me.btnLabName.Visible = False
        '
        'LabelLabStatus
        '
        Me.LabelLabStatus.AutoSize = True
        Me.LabelLabStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLabStatus.ForeColor = System.Drawing.Color.Black
        Me.LabelLabStatus.Location = New System.Drawing.Point(270, 5)
        Me.LabelLabStatus.Name = "LabelLabStatus"
        Me.LabelLabStatus.Size = New System.Drawing.Size(114, 25)
        Me.LabelLabStatus.TabIndex = 17
        Me.LabelLabStatus.Text = "Lab status -"
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabName.ForeColor = System.Drawing.Color.Blue
        Me.lblLabName.Location = New System.Drawing.Point(18, 2)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(90, 25)
        Me.lblLabName.TabIndex = 18
        Me.lblLabName.Text = "labName"
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(594, 126)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLabName)
        Me.Controls.Add(Me.LabelLabStatus)
        Me.Controls.Add(Me.btnLabName)
        Me.Controls.Add(Me.dgvMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Opacity = 0.1
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Lab Status"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents dgvMain As System.Windows.Forms.DataGridView
    Friend WithEvents btnLabName As System.Windows.Forms.Button
    Friend WithEvents LabelLabStatus As System.Windows.Forms.Label
    Friend WithEvents lblLabName As System.Windows.Forms.Label

End Class
