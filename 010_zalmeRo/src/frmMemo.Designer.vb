<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemo))
        Me.txtNewMemo = New System.Windows.Forms.TextBox
        Me.btnEnter = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnRemove = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.btnNew = New System.Windows.Forms.Button
        Me.ListViewMemos = New System.Windows.Forms.ListView
        Me.clmDate = New System.Windows.Forms.ColumnHeader
        Me.clmComment = New System.Windows.Forms.ColumnHeader
        Me.id = New System.Windows.Forms.ColumnHeader
        Me.by = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'txtNewMemo
        '
        Me.txtNewMemo.Location = New System.Drawing.Point(24, 243)
        Me.txtNewMemo.Multiline = True
        Me.txtNewMemo.Name = "txtNewMemo"
        Me.txtNewMemo.Size = New System.Drawing.Size(478, 51)
        Me.txtNewMemo.TabIndex = 0
        '
        'btnEnter
        '
        Me.btnEnter.Location = New System.Drawing.Point(270, 300)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(75, 23)
        Me.btnEnter.TabIndex = 1
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(415, 300)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Entered memos:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Current memo:"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(47, 300)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 6
        Me.btnRemove.Text = "Delete"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(120, 224)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(39, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Label3"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(155, 300)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 8
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'ListViewMemos
        '
        Me.ListViewMemos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmDate, Me.clmComment, Me.id, Me.by})
        Me.ListViewMemos.Location = New System.Drawing.Point(24, 19)
        Me.ListViewMemos.Name = "ListViewMemos"
        Me.ListViewMemos.Size = New System.Drawing.Size(478, 191)
        Me.ListViewMemos.TabIndex = 9
        Me.ListViewMemos.UseCompatibleStateImageBehavior = False
        Me.ListViewMemos.View = System.Windows.Forms.View.Details
        '
        'clmDate
        '
        Me.clmDate.Text = "Date"
        Me.clmDate.Width = 140
        '
        'clmComment
        '
        Me.clmComment.Text = "Comment"
        Me.clmComment.Width = 320
        '
        'id
        '
        Me.id.Text = "id"
        Me.id.Width = 0
        '
        'by
        '
        Me.by.Text = "By"
        '
        'frmMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 345)
        Me.Controls.Add(Me.ListViewMemos)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.txtNewMemo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMemo"
        Me.Text = "Add Memo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNewMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents ListViewMemos As System.Windows.Forms.ListView
    Friend WithEvents clmDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents id As System.Windows.Forms.ColumnHeader
    Friend WithEvents by As System.Windows.Forms.ColumnHeader
End Class
