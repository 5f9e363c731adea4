' Manages the list of lab data files (.mdb). Each lab's name, ID, file path and last update appear
' in a sortable list view, and the user can add files, remove entries, create a new file or open
' one. Adding and removing both go through the shared lab list object myLabList; LoadList then
' rebuilds the view from it and enables Add only while the lab count is below pubSettings.LabType.
' Opening stores the chosen path in pubSettings.FileName and raises LoadFile before the form
' closes, and LabsChanged tells the caller that the list was modified.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports QCPlugin
Public Class frmFile
    Inherits System.Windows.Forms.Form

    Private myLabsChanged As Boolean = False

    Private tLabList As DataView

    ''' <summary>
    ''' Sub-item indexes that match the order in which LoadList adds columns: 0 is the lab name, 1
    ''' is the lab ID and 2 is the file path.
    ''' </summary>
    Private Const cFILENAME As Integer = 2
    Private Const cID As Integer = 1
    Private Const cLABNAME As Integer = 0
    ''' <summary>
    ''' Raised only after pubSettings.FileName holds the selected path, so a handler reads the file
    ''' to load from that setting.
    ''' </summary>
    Public Event LoadFile()
#Region " columnSorter "
    Private lvwColumnSorter As ListViewColumnSorter

#End Region
    ''' <summary>
    ''' Processes each chosen file that is not already listed. It opens the file through
    ''' DataConnect, reads the lab details, runs cFileCheck, adds the lab to myLabList and saves the
    ''' settings. It then rebuilds the view with the last accepted file selected.
    ''' </summary>
    Private Sub btnFindFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindFile.Click
        OpenFileDialog1.DefaultExt = ".mdb"
        OpenFileDialog1.InitialDirectory = pubSettings.DataFolder
        OpenFileDialog1.Multiselect = True 'allow multiple files
        OpenFileDialog1.Filter = "data files (*.mdb)|*.mdb"
        OpenFileDialog1.FilterIndex = 0
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            Dim sFN As String
            Dim sLabid As String
            Dim ResultInfo As DataLabDetails
            Dim sFile As String() = OpenFileDialog1.FileNames

            sFN = ""
            ' With three files chosen, GetUpperBound(0) is 2, so i runs from 0 to 2.
            For i = 0 To sFile.GetUpperBound(0)
                If Not CheckFileMatch(sFile(i)) Then
                    Dim DC As New DataConnect(sFile(i))
                    ResultInfo = New DataLabDetails(DC.oleConnection)
                    ResultInfo.OpenLabData()

                    If ResultInfo.Status Then
                        Dim myFC As New cFileCheck
                        Dim bResult As Boolean = False

                        ' A failed check leaves the whole handler. Files later in the selection
                        ' are not processed, and LoadList and LabsChanged are not reached.
                        If Not myFC.FileCheck(DC.oleConnection) Then
                            '''error message would be posted by check routine
                            ResultInfo = Nothing
                            myFC = Nothing
                            Exit Sub
                        End If
                        sLabid = ResultInfo.LabID
                        ' sFN keeps the last file that passed the checks, and LoadList selects
                        ' that row afterwards.
                        sFN = sFile(i)
                        If IsNothing(myLabList) Then
                            myLabList = New cLabSettings.QCLabGroups.LabsList
                        End If
                        Dim errMsg As String = ""
                        ' When AddLab2List returns False, Continue For skips SaveLabSettings. The
                        ' message is shown only when the lab ID is empty.
                        If Not myLabList.AddLab2List(sLabid, ResultInfo.LabName, sFile(i), errMsg) Then
                            myLabsChanged = True
                            If sLabid = "" Then
                                MessageBox.Show(errMsg, "Duplicate ID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                            Continue For
                        End If

                        myLabList.SaveLabSettings()

                    Else
                        MessageBox.Show("Error opening data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                    ResultInfo = Nothing
                Else
                    MessageBox.Show(sFile(i) & " is already in the file list", "Duplicate file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Next

            ' If no file passed, sFN stays empty and no row is selected.
            LoadList(sFN)
            LabsChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Compares the path exactly, case included, with the File column of every row. An empty path
    ''' never matches, so it returns False.
    ''' </summary>
    Private Function CheckFileMatch(ByVal sFN As String) As Boolean
        Dim i As Integer
        For i = 0 To lvFiles.Items.Count - 1
            If sFN <> "" Then
                If sFN = lvFiles.Items(i).SubItems(cFILENAME).Text Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Remove and Open stay disabled until the list raises SelectedIndexChanged.
    ''' </summary>
    Private Sub frmFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadList("")
        btnRemoveFile.Enabled = False
        btnOpen.Enabled = False
    End Sub
    ''' <summary>
    ''' Creates a new LabsList into the shared myLabList and treats pubSettings.LabType as the lab
    ''' limit. For example, with a limit of 5 and 5 labs it returns False.
    ''' </summary>
    Private Function CheckLicense() As Boolean
        ' returns TRUE if license allows another lab to be added
        Dim iCount As Integer
        myLabList = New cLabSettings.QCLabGroups.LabsList
        iCount = myLabList.LabCount
        If iCount >= pubSettings.LabType Then

            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Clears the sorter before inserting rows, so each row stays at index i while its sub-items
    ''' are added by that index. The columns are rebuilt on every call.
    ''' </summary>
    Private Sub LoadList(ByVal labFile As String)
        lvwColumnSorter = Nothing
        lvFiles.ListViewItemSorter = Nothing
        Dim i As Integer

        lvFiles.View = System.Windows.Forms.View.Details
        lvFiles.Items.Clear()
        lvFiles.Columns.Clear()
        lvFiles.Groups.Clear()
        lvFiles.Columns.Add("Lab", 200, HorizontalAlignment.Left)
        lvFiles.Columns.Add("LabID", 100, HorizontalAlignment.Left)
        lvFiles.Columns.Add("File", 400, HorizontalAlignment.Left)
        lvFiles.Columns.Add("Last update", 150, HorizontalAlignment.Left)

        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList
        End If
        tLabList = myLabList.Labs

        If Not IsNothing(tLabList) Then
            For i = 0 To tLabList.Count - 1
                lvFiles.Items.Insert(i, tLabList.Item(i).Item("LabName").ToString)
                lvFiles.Items.Item(i).SubItems.Add(tLabList.Item(i).Item("LabID").ToString)
                lvFiles.Items.Item(i).SubItems.Add(tLabList.Item(i).Item("LabFile").ToString)
                ' Dates in year 2000 or earlier show as a blank cell. For example, a default date
                ' of year 1 shows nothing.
                If CType(tLabList.Item(i).Item("LastUpdate"), Date).Year > 2000 Then
                    lvFiles.Items.Item(i).SubItems.Add(tLabList.Item(i).Item("LastUpdate").ToString)
                Else
                    lvFiles.Items.Item(i).SubItems.Add("")
                End If

            Next
            ' Selects the row whose File column equals labFile and gives focus to the list.
            If labFile <> "" Then
                For i = 0 To tLabList.Table.Rows.Count - 1
                    If lvFiles.Items.Item(i).SubItems(cFILENAME).Text = labFile Then
                        lvFiles.Items.Item(i).Selected = True
                        lvFiles.Select()
                        Exit For
                    End If
                Next
            End If
        End If
        ' For example, with 3 labs and LabType 5 the label reads "3 Labs. Max= 5".
        lblLabCount.Text = lvFiles.Items.Count.ToString & " Labs. Max= " & pubSettings.LabType.ToString
        ' CheckLicense replaces myLabList with a new instance, so later calls work on that fresh
        ' object.
        Me.btnFindFile.Enabled = CheckLicense()
        'add sort code
        ' Create an instance of a column sorter and assign it 
        ' to the ListView controls.
        lvwColumnSorter = New ListViewColumnSorter()
        ' A new sorter is attached after the rows are filled, so any earlier sort column and order
        ' are reset on each reload.
        Me.lvFiles.ListViewItemSorter = lvwColumnSorter


    End Sub

    ''' <summary>
    ''' Clicking the current sort column flips its order. Clicking another column sorts that column
    ''' ascending.
    ''' </summary>
    Private Sub LlvFiles_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvFiles.ColumnClick
        ' Determine if the clicked column is already the 
        ' one that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.lvFiles.Sort()
    End Sub

    Public Property LabsChanged() As Boolean
        Get
            Return myLabsChanged
        End Get
        Set(ByVal value As Boolean)
            myLabsChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Asks for confirmation by listing the selected lab names, then removes each lab by its LabID
    ''' column rather than its path. The data file on disk is left in place.
    ''' </summary>
    Private Sub btnRemoveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFile.Click

        If lvFiles.SelectedItems.Count = 0 Then Exit Sub
        Dim ss As ListView.SelectedListViewItemCollection = lvFiles.SelectedItems
        Dim sItemList As String = ""
        Dim sItem As ListViewItem
        For Each sItem In ss
            sItemList += "- " + sItem.Text + vbCrLf
        Next

        If MessageBox.Show(sItemList + vbCrLf + "Remove file(s) from the list; they will be removed from Labs menu." + vbCrLf + "Lab file will not be deleted", "Remove lab from list", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        If IsNothing(myLabList) Then
            myLabList = New cLabSettings.QCLabGroups.LabsList
        End If
        For Each sItem In ss
            myLabList.RemoveLab(sItem.SubItems(cID).Text)
        Next
        ' Rebuilding the view clears the selection.
        LoadList("")
        LabsChanged = True
    End Sub

    ''' <summary>
    ''' Any selection change enables both buttons, including one that leaves nothing selected. Their
    ''' click handlers therefore check for an empty selection themselves.
    ''' </summary>
    Private Sub lvFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
        btnRemoveFile.Enabled = True
        btnOpen.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the first selected item is used, even when several are selected.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        'should open first one selected
        If lvFiles.SelectedItems.Count = 0 Then Exit Sub
        pubSettings.FileName = lvFiles.SelectedItems(0).SubItems(cFILENAME).Text
        RaiseEvent LoadFile()
        Me.Close()
    End Sub

    Private Sub btnNewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFile.Click
        MDIParentQC.NewFileSetup()
        ' Reloads the view so that a lab added during the new-file setup appears in the list.
        LoadList("")
    End Sub
End Class
