<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessages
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnErase = New System.Windows.Forms.Button
        Me.ListViewMessages = New System.Windows.Forms.ListView
        Me.clmUser = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmLabNAme = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmDate = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmEquipment = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmMessage = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(387, 193)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnErase
        '
        Me.btnErase.Location = New System.Drawing.Point(12, 193)
        Me.btnErase.Name = "btnErase"
        Me.btnErase.Size = New System.Drawing.Size(119, 23)
        Me.btnErase.TabIndex = 2
        Me.btnErase.Text = "Clear messages"
        Me.btnErase.UseVisualStyleBackColor = True
        '
        'ListViewMessages
        '
        Me.ListViewMessages.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListViewMessages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmUser, Me.clmLabNAme, Me.clmDate, Me.clmEquipment, Me.clmMessage})
        Me.ListViewMessages.Location = New System.Drawing.Point(12, 12)
        Me.ListViewMessages.Name = "ListViewMessages"
        Me.ListViewMessages.Size = New System.Drawing.Size(450, 97)
        Me.ListViewMessages.TabIndex = 3
        Me.ListViewMessages.UseCompatibleStateImageBehavior = False
        Me.ListViewMessages.View = System.Windows.Forms.View.Details
        '
        'clmUser
        '
        Me.clmUser.Text = "From"
        Me.clmUser.Width = 100
        '
        'clmLabNAme
        '
        Me.clmLabNAme.Text = "to Lab"
        '
        'clmDate
        '
        Me.clmDate.Text = "Date"
        Me.clmDate.Width = 100
        '
        'clmEquipment
        '
        Me.clmEquipment.Text = "Equipment"
        Me.clmEquipment.Width = 150
        '
        'clmMessage
        '
        Me.clmMessage.Text = "Messsage"
        Me.clmMessage.Width = 0
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMessage.Location = New System.Drawing.Point(12, 128)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(450, 48)
        Me.txtMessage.TabIndex = 4
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(137, 193)
        Me.lblMessage.MaximumSize = New System.Drawing.Size(250, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(244, 26)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.Text = "These messages have also been added to results and can be viewed from chart view." & _
            ""
        '
        'frmMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 228)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.ListViewMessages)
        Me.Controls.Add(Me.btnErase)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMessages"
        Me.Text = "Messages"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnErase As System.Windows.Forms.Button
    Friend WithEvents ListViewMessages As System.Windows.Forms.ListView
    Friend WithEvents clmDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmEquipment As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmLabNAme As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents clmMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
