<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartLinear
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TrackBarZoom = New System.Windows.Forms.TrackBar()
        Me.PictureBoxLinear = New System.Windows.Forms.PictureBox()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLinear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBarZoom
        '
        Me.TrackBarZoom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TrackBarZoom.Location = New System.Drawing.Point(0, 105)
        Me.TrackBarZoom.Name = "TrackBarZoom"
        Me.TrackBarZoom.Size = New System.Drawing.Size(150, 45)
        Me.TrackBarZoom.TabIndex = 0
        '
        'PictureBoxLinear
        '
        Me.PictureBoxLinear.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxLinear.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxLinear.Name = "PictureBoxLinear"
        Me.PictureBoxLinear.Size = New System.Drawing.Size(150, 90)
        Me.PictureBoxLinear.TabIndex = 1
        Me.PictureBoxLinear.TabStop = False
        '
        'ChartLinear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PictureBoxLinear)
        Me.Controls.Add(Me.TrackBarZoom)
        Me.Name = "ChartLinear"
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLinear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBarZoom As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBoxLinear As System.Windows.Forms.PictureBox
    Friend WithEvents titleLabel As System.Windows.Forms.Label
End Class
