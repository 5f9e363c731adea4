''' <summary>
''' A Windows form for viewing, adding, editing and deleting memos held by a DataMemo object.
''' GetData reloads the memo table and refills the list view each time data changes. Selecting a row
''' copies its text, date and id into the editor, and the id is stored in icurrMemo. EnterMemo then
''' either updates that memo or, when nothing is selected, adds a new one stamped with the current
''' time. The selection handler relies on list items staying in the same order as the table rows.
''' </summary>
Public Class frmMemo
    Private myDataMemo As DataMemo
    Private alMemos As DataTable
    ''' <summary>
    ''' Id of the most recently selected memo, set on selection and used by EnterMemo to update that
    ''' memo.
    ''' </summary>
    Private icurrMemo As Integer
    ''' <summary>
    ''' True once the loaded table has a Source column, so a fourth list column is filled.
    ''' </summary>
    Private bBy As Boolean = False


    Private Sub frmMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDate.Text = ""
        ListViewMemos.MultiSelect = True
        GetData()
        Me.SetTopLevel(True)
    End Sub

    Private Sub GetData()
        ' A new DataMemo is created on every reload, so the table always reflects the latest adds,
        ' updates and removals.
        myDataMemo = New DataMemo
        alMemos = myDataMemo.Memos

        txtNewMemo.Text = ""
        ListViewMemos.Items.Clear()
        If alMemos.Columns.Contains("Source") Then
            bBy = True
        Else
            ' With no Source column, the fourth list column is hidden by setting its width to
            ' zero.
            ListViewMemos.Columns(3).Width = 0
        End If

        Dim i As Integer
        For i = 0 To alMemos.Rows.Count - 1
            ' Inserting at i keeps list index equal to table row index, which the selection
            ' handler relies on.
            ListViewMemos.Items.Insert(i, alMemos.Rows(i).Item("DateTime"))
            ListViewMemos.Items(i).SubItems.Add(alMemos.Rows(i).Item("Memo"))
            ListViewMemos.Items(i).SubItems.Add(alMemos.Rows(i).Item("id"))
            If bBy Then
                ' A null Source leaves that item with only three subitems.
                If Not IsDBNull(alMemos.Rows(i).Item("Source")) Then
                    ListViewMemos.Items(i).SubItems.Add(alMemos.Rows(i).Item("Source"))
                End If
            End If
        Next i
        If ListViewMemos.Items.Count > 0 Then
            ListViewMemos.EnsureVisible(ListViewMemos.Items.Count - 1)
        End If
        txtNewMemo.SelectionStart = 0
        txtNewMemo.SelectionLength = 0
        btnRemove.Enabled = False
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        'If no selection, just enter what's in the box.
        If EnterMemo() = False Then Return
        GetData()
        Return
    End Sub

    Private Function EnterMemo() As Boolean
        If ListViewMemos.SelectedIndices.Count = 0 Then    ' new comment
            ' Empty text with no selection returns False, so btnEnter_Click skips the reload.
            If txtNewMemo.Text = "" Then Return False
            If bBy Then
                myDataMemo.MemoAddDirect(Now, txtNewMemo.Text)
            Else
                myDataMemo.MemoAddDirect(Now, txtNewMemo.Text)
            End If
        Else                            'we edit existing comment
            Dim iindex As Integer = CInt(alMemos.Rows(ListViewMemos.SelectedIndices.Item(0)).Item("id"))
            ' The memo id comes from icurrMemo, set when the row was selected.
            myDataMemo.MemoUpdate(txtNewMemo.Text, icurrMemo)
        End If
        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Pending text is saved before closing, added if nothing is selected or updated otherwise.
        EnterMemo()
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim nitemstoRemove As Integer = ListViewMemos.SelectedItems.Count

        If nitemstoRemove = 0 Then
            Exit Sub
        End If
        If nitemstoRemove > 1 Then
            If Not (MessageBox.Show("Multiple items will be deleted. Are you sure?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then Exit Sub
        End If

        Dim i As Integer
        For i = 0 To nitemstoRemove - 1
            ' Subitem 2 holds the memo id written by GetData.
            myDataMemo.MemoRemove(CInt(ListViewMemos.SelectedItems.Item(i).SubItems(2).Text))
        Next i
        GetData()
        Exit Sub
    End Sub

    Private Sub txtNewMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewMemo.TextChanged
        btnEnter.Enabled = True
        If txtNewMemo.Text.Length > 255 Then
            MessageBox.Show("Sorry, the message is too long")
            ' Assigning the cut text raises TextChanged again, but at 255 characters it passes
            ' without another message.
            txtNewMemo.Text = txtNewMemo.Text.Substring(0, 255)
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Clearing the selection makes the next Enter add a new memo rather than update one.
        For Each lvitem As ListViewItem In ListViewMemos.Items()
            lvitem.Selected = False
        Next
        txtNewMemo.Clear()
        lblDate.Text = ""
        ' Enter stays disabled until typing re-enables it in TextChanged.
        btnEnter.Enabled = False
        txtNewMemo.Select()
    End Sub

    Private Sub ListViewMemos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMemos.SelectedIndexChanged
        If ListViewMemos.SelectedItems.Count = 0 Then Exit Sub
        Dim iselectedNum As Integer = ListViewMemos.SelectedIndices(0)
        txtNewMemo.Text = alMemos.Rows(iselectedNum).Item("Memo")
        lblDate.Text = alMemos.Rows(iselectedNum).Item("DateTime")
        icurrMemo = CInt(alMemos.Rows(iselectedNum).Item("id"))
        btnRemove.Enabled = True
    End Sub

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Same as the default constructor, but sets the window caption to msg.
    ''' </summary>
    Public Sub New(ByVal msg As String)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Text = msg
    End Sub

End Class
