' Manages the lab's equipment list in a form. It loads the user's equipment from the settings file
' into one list view and a master catalogue, filtered by type, into another, and lets the user
' add, rename, retype, delete and restore equipment. The type radio buttons go through
' GetMasterRows, which stores the chosen type code in sNPRselect and filters the catalogue again.
' Each change goes through the DataEquipment object in myEq and is followed by GetData, which
' rebuilds that object from the file and refills the equipment list. bChangeFlag tells the caller
' on close whether anything changed.
Option Explicit On 
Option Strict On
Public Class frmEquipment
    ''' <summary>
    ''' Recreated by every GetData call, so after an add, delete, restore or rename it reflects the
    ''' file rather than any earlier in-memory state.
    ''' </summary>
    Private myEq As DataEquipment
    ''' <summary>
    ''' Supplies the process table that feeds cmbProcess through eqProcessView.
    ''' </summary>
    Private myProcess As DataProcess
    Private tblProcess As DataTable
    ''' <summary>
    ''' eqMasterView filters the master catalogue by type code; eqProcessView is the process combo's
    ''' data source and is also filtered when a type is chosen.
    ''' </summary>
    Private eqMasterView, eqProcessView As DataView
    ''' <summary>
    ''' Type code used when adding equipment: set from a radio button, then replaced by the selected
    ''' master row's NPR in btnAdd_Click; empty means no type chosen yet.
    ''' </summary>
    Private sNPRselect As String
    ''' <summary>
    ''' Count of deleted (hidden) equipment from the last GetData; btnAdd_Click checks deleted names
    ''' only when it is above zero.
    ''' </summary>
    Private iDeletedEq As Integer
    ''' <summary>
    ''' Becomes True once any add, delete, restore or rename path starts, and decides the dialog
    ''' result in btnClose_Click.
    ''' </summary>
    Private bChangeFlag As Boolean
    Private dvEquipment As DataView

    Private Sub frmEquipment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rbI type button is offered only when the lab type setting is above 1.
        If pubSettings.LabType > 1 Then
            rbI.Visible = True
        Else
            rbI.Visible = False
        End If
        myProcess = New DataProcess
        grpCustom.Visible = False
        ' GetData must run before the master view is built, because it is what creates myEq.
        GetData()
        eqMasterView = New DataView(myEq.EqMaster)
        tblProcess = myProcess.ProcessDatatable
        eqProcessView = New DataView(tblProcess)
        cmbProcess.DataSource = eqProcessView
        cmbProcess.DisplayMember = "ProcessName"
        cmbProcess.ValueMember = "ID"
        ' An empty code shows every master row whose NPR is not null, so no type is selected at
        ' start.
        GetMasterRows("")
        ' Add stays disabled until a master row is selected or a custom name is typed.
        btnAdd.Enabled = False
        bChangeFlag = False  'has the equipment table been changed?
        ' The custom entry group and the master list share the same spot, so btnCustom_Click can
        ' show one in place of the other.
        grpCustom.Location = New Point(40, 155)
        ListViewEqMaster.Location = New Point(17, 155)
        lblDescription.Text = "To add equipment: Under Master equipment list, select 'Equipment type' " & _
            "then select model and click 'Add selected equipment' button."
        lblDescription.Text &= vbCrLf & "If your equipment model is not in the list then click " & _
            "'Equipment not in list' and key the equipment name."
        lblDescription.ForeColor = Color.Blue
    End Sub

    Private Sub getMasterData(ByVal sNPR As String)
        'need to build 2 data views - filtered for this process type and filtered for process type + NPR
        'fill list view with contents of equipment master.
        'this part is kept (almost) separate from actually getting the data so a different query on the database could be implemented.
        ListViewEqMaster.Items.Clear()
        ' The codes come from the radio buttons as single letters, so quoting them in the filter
        ' needs no escaping.
        If sNPR <> "" Then
            eqMasterView.RowFilter = "NPR='" & sNPR & "'"
            eqProcessView.RowFilter = "NPR='" & sNPR & " '"
        Else
            eqMasterView.RowFilter = "NPR Is Not Null"
        End If
        For i As Integer = 0 To eqMasterView.Count - 1
            Dim myRow As datasetEquipment.EquipmentMasterRow = CType(eqMasterView.Item(i).Row, datasetEquipment.EquipmentMasterRow)
            Dim myItem As New ListViewItem
            ' Needed so the subitems keep their own style rather than taking the item's colour.
            myItem.UseItemStyleForSubItems = False
            myItem.ForeColor = Color.Blue
            ' Each subitem is given a key so other methods can read it by name, e.g. "eqMNPR" in
            ' btnAdd_Click and RenameModel.
            myItem.Name = "eqMModel"
            myItem.Text = myRow.Model
            Dim myProcessItem As New ListViewItem.ListViewSubItem
            myProcessItem.Name = "eqMProcess"
            ' Null Process or NPR columns become empty text, so the list never holds a null and
            ' later text comparisons simply fail to match.
            If myRow.IsProcessNull Then
                myProcessItem.Text = ""
            Else
                myProcessItem.Text = myRow.Process
            End If
            myItem.SubItems.Add(myProcessItem)
            Dim myNPRItem As New ListViewItem.ListViewSubItem
            myNPRItem.Name = "eqMNPR"
            If myRow.IsNPRNull Then
                myNPRItem.Text = ""
            Else
                myNPRItem.Text = myRow.NPR
            End If
            myItem.SubItems.Add(myNPRItem)
            Dim myID As New ListViewItem.ListViewSubItem
            myID.Name = "eqMID"
            myID.Text = myRow.ID.ToString
            myItem.SubItems.Add(myID)
            ListViewEqMaster.Items.Add(myItem)
        Next
    End Sub

    Private Sub GetData()
        'should only show non deleted equipment
        myEq = New DataEquipment(pubSettings.FileName)
        ' Passing False counts the deleted equipment, which drives the label and the restore menu
        ' below.
        iDeletedEq = myEq.eqCount(False)
        Dim iCount As Integer = 0
        ListViewEquipment.Items.Clear()
        For Each rowEquipment As datasetEquipment.EquipmentRow In myEq.EqTable.Rows
            iCount += 1
            Dim eqItem As ListViewItem
            ' Column order is name (item text), model, npr, process, id; other methods read these
            ' by key, and the id key is what delete and rename turn back into an integer.
            eqItem = New ListViewItem(rowEquipment.Name)
            eqItem.ForeColor = Color.Blue
            eqItem.UseItemStyleForSubItems = False
            Dim eqModel As New ListViewItem.ListViewSubItem
            eqModel.Text = rowEquipment.Model
            eqModel.Name = "model"
            eqItem.SubItems.Add(eqModel)
            Dim eqNPR As New ListViewItem.ListViewSubItem
            If Not rowEquipment.IsNPRNull Then
                ' The NPR column shows the display name from nprName, not the raw code, and
                ' RenameModel compares against that display text.
                eqNPR.Text = pubSettings.nprName(rowEquipment.NPR)
            End If
            eqNPR.Name = "npr"
            eqItem.SubItems.Add(eqNPR)
            Dim eqProcess As New ListViewItem.ListViewSubItem
            If Not rowEquipment.IsProcessNameNull Then
                eqProcess.Text = rowEquipment.ProcessName
            Else
                eqProcess.Text = ""
            End If
            eqProcess.Name = "process"
            eqItem.SubItems.Add(eqProcess)
            Dim eqID As New ListViewItem.ListViewSubItem
            eqID.Text = rowEquipment.ID.ToString
            eqID.Name = "id"
            eqItem.SubItems.Add(eqID)
            ListViewEquipment.Items.Add(eqItem)
        Next
        ' The restore menu item is enabled only when there is something to restore.
        If iDeletedEq > 0 Then
            lblDeleted.Text = iDeletedEq.ToString & " equipment deleted"
            lblDeleted.Visible = True
            RestoreAllDeletedEquipmentToolStripMenuItem.Enabled = True
        Else
            lblDeleted.Visible = False
            RestoreAllDeletedEquipmentToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' OK tells the caller that equipment changed and it should reload; Cancel means nothing
        ' was touched.
        If bChangeFlag Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub rbN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbN.CheckedChanged
        If rbN.Checked Then
            GetMasterRows("N")
        End If
    End Sub

    Private Sub rbV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbV.CheckedChanged
        If rbV.Checked Then
            GetMasterRows("V")
        End If
    End Sub

    Private Sub rbW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbW.CheckedChanged
        If rbW.Checked Then
            GetMasterRows("W")
        End If
    End Sub

    Private Sub rbI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbI.CheckedChanged
        If rbI.Checked Then
            GetMasterRows("I")
        End If
    End Sub

    ''' <summary>
    ''' Single path for all type buttons: remember the code for btnAdd_Click, then refilter and
    ''' refill the master list.
    ''' </summary>
    Private Sub GetMasterRows(ByVal sNPR As String)
        'code repeated from radio button change events - can this be cleaned up somehow?
        'i.e. a subclassed radiobutton, show/hide filtered masterequipment and save npr
        sNPRselect = sNPR
        getMasterData(sNPR)
    End Sub

    Private Sub rbP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP.CheckedChanged
        If rbP.Checked Then
            GetMasterRows("P")
        End If
    End Sub

    Private Sub rbReversal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReversal.CheckedChanged
        If rbReversal.Checked Then
            GetMasterRows("R")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'adds selected model in user data
        If IsNothing(cmbProcess.SelectedItem) Then
            ' With no selection and exactly one process, that one is picked so the add can go
            ' ahead without a choice.
            If cmbProcess.Items.Count = 1 Then
                cmbProcess.SelectedIndex = 0
            End If
        End If
        Dim bNameOK As Boolean
        Dim iItem As Integer
        ' Set at the first click, before any check or prompt, so an add that is later abandoned
        ' still makes the form close with OK.
        bChangeFlag = True
        Dim sProcessName, sEquipmentName, sModel As String
        Dim iProcessID As Integer

        ' With no process chosen, the equipment is added with an empty process name and ID 0.
        If IsNothing(cmbProcess.SelectedItem) Then
            sProcessName = ""
            iProcessID = 0
        Else
            Dim rowSelect As DataRowView = CType(cmbProcess.SelectedItem, DataRowView)
            sProcessName = rowSelect.Item("ProcessName").ToString
            iProcessID = CType(cmbProcess.SelectedValue, Integer)
        End If

        ' The visible control decides the source of the model: the selected catalogue row, or the
        ' typed name when the custom group is showing.
        If ListViewEqMaster.Visible Then
            If ListViewEqMaster.SelectedItems.Count = 0 Then
                MessageBox.Show("Select an equipment model from the list", "No equipment model selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                Dim lviSelected As ListViewItem = ListViewEqMaster.SelectedItems(0)
                sModel = lviSelected.Text
                ' The catalogue row's own type replaces any radio button choice; in custom mode
                ' the last radio choice (or the last added type) is kept.
                sNPRselect = lviSelected.SubItems("eqMNPR").Text
            End If
        Else
            sModel = txtEquipment.Text
        End If
        If sNPRselect = "" Then
            MessageBox.Show("Select an equipment type", "No type selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The loop prompts again only after a duplicate is accepted with OK; Cancel, an empty name
        ' or a name over 25 characters leave without adding. E.g. typing an existing "Oven1" and
        ' pressing OK brings the prompt back with the model as default.
        Do
            bNameOK = False
            sEquipmentName = InputBox("Name for this equipment", "New equipment", sModel)
            ' An empty string is what InputBox returns on Cancel, so this covers both Cancel and a
            ' blank entry.
            If sEquipmentName = "" Then Exit Sub
            ' Unlike Rename, a name that is too long ends the add instead of asking again.
            If sEquipmentName.Length > 25 Then
                MessageBox.Show("Sorry: Equipment name is more than 25 characters which is too long", "Invalid name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            For iItem = 0 To ListViewEquipment.Items.Count - 1
                If sEquipmentName = ListViewEquipment.Items(iItem).Text Then
                    If MessageBox.Show("Duplicate equipment name: " & sEquipmentName, "Duplicate", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                        Exit Sub
                    End If
                    bNameOK = True
                End If
            Next
            ' Hidden equipment is not in the visible list, so its names are checked separately
            ' against the deleted table.
            If iDeletedEq > 0 Then
                Dim tblE As DataTable = myEq.EqDeletedTable
                If Not IsNothing(tblE) Then
                    For Each rowE As datasetEquipment.EquipmentRow In tblE.Rows
                        If rowE.Name = sEquipmentName Then
                            If MessageBox.Show("Duplicate equipment name to deleted equipment: " & sEquipmentName, "Duplicate", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                                Exit Sub
                            End If
                            bNameOK = True
                        End If
                    Next
                End If
            End If
        Loop While bNameOK
        ' Both the process name and its ID are passed, along with the type code resolved above.
        myEq.AddEquipment(sEquipmentName, sModel, sProcessName, sNPRselect, iProcessID)
        'equipment is always added to bottom of list, so table can be rebuilt from database else new row would have to be added
        GetData()
    End Sub
    Public Sub Remove()
        'hope this has never been called without any selected rows/has user been stopped earlier in menuitem_Click
        If ListViewEquipment.SelectedItems.Count = 0 Then Exit Sub
        ' Selected items are read by index throughout the loop; the list is rebuilt only once,
        ' after the loop, so these indexes stay valid.
        For iItem As Integer = 0 To ListViewEquipment.SelectedItems.Count - 1
            Dim bIsMonitored As Boolean = False
            Dim m As DataMonitor
            Try
                ' A failure while loading monitor data ends the whole removal at once, skipping
                ' the remaining selections and the final GetData refresh.
                m = New DataMonitor(CType(ListViewEquipment.SelectedItems(iItem).SubItems("id").Text, Integer), pubSettings.FileName)
            Catch E As Exception
                MessageBox.Show("Error code e304", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            ' Equipment with monitor records gets the hide/reinstate message, equipment without
            ' them gets the permanent delete message; the boolean passed to RemoveEquipment tells
            ' the two cases apart.
            If m.MonitorCount > 0 Then
                bIsMonitored = False
                If MessageBox.Show("Equipment will be hidden and can be reinstated. It can be permanently deleted using remove old data on the data menu." & _
                                    vbCrLf & "Remove " & ListViewEquipment.SelectedItems(iItem).Text & "?", "Delete equipment", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                    ' Answering No skips only this item; the loop goes on to the next selection.
                    Continue For
                End If
            Else
                bIsMonitored = True
                If MessageBox.Show("Equipment will be permanently deleted" & vbCrLf & "Delete " & ListViewEquipment.SelectedItems(iItem).Text & "?", _
                    "Delete equipment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                    Continue For
                End If
            End If
            myEq.RemoveEquipment(CType(ListViewEquipment.SelectedItems(iItem).SubItems("id").Text, Integer), bIsMonitored)
        Next
        GetData()
    End Sub

    Private Sub btnCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustom.Click
        'toggle between master equip list and key in unknown equipment
        If Not ListViewEqMaster.Visible Then
            ListViewEqMaster.Visible = True
            ListViewEqMaster.BringToFront()
            grpCustom.Visible = False
            btnCustom.Text = "Equipment not in list"
        Else
            ListViewEqMaster.Visible = False
            grpCustom.Visible = True
            grpCustom.BringToFront()
            btnCustom.Text = "Select from list"
        End If
    End Sub
    Public Sub Restore()
        ' Restores every deleted item at once, then reloads so the list and the deleted count are
        ' current again.
        myEq.RestoreEquipment()
        GetData()
    End Sub

    ''' <summary>
    ''' Returns True only after a rename is saved; every early exit returns the default False.
    ''' </summary>
    Public Function Rename() As Boolean
        'asks for a new equipment name and model and updates
        If ListViewEquipment.SelectedItems.Count = 0 Then Exit Function
        Dim lviESelected As ListViewItem = ListViewEquipment.SelectedItems(0)
        Dim sNewValue, sNewModel As String
        ' A name over 25 characters brings the prompt back, and an empty name or Cancel ends with
        ' False.
        Do
            sNewValue = InputBox("Name for this equipment", "Rename equipment name", lviESelected.Text)
            If sNewValue = "" Then
                Return False
            End If
            If sNewValue.Length > 25 Then
                MessageBox.Show("Equipment name is too long", "Invalid name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Loop While sNewValue.Length > 25
        ' Subitem keys are matched without regard to case, so "Model" finds the "model" subitem
        ' set in GetData.
        sNewModel = InputBox("Equipment model, alter if you need to change", "Rename model", lviESelected.SubItems("Model").Text)
        If sNewModel = "" Then Exit Function
        ' The rename passes -1 as the process argument, whereas RenameModel passes the process
        ' selected in the combo.
        myEq.RenameEquipment(CType(lviESelected.SubItems("id").Text, Integer), sNewValue, sNewModel, -1)
        GetData()
        Return True
    End Function
    ''' <summary>
    ''' Returns True after saving; it does not refresh the list itself, as its menu handler calls
    ''' GetData when it gets True.
    ''' </summary>
    Public Function RenameModel() As Boolean
        'selected from master equipment list and changes model
        Dim sNewModel As String
        If ListViewEquipment.SelectedItems.Count = 0 Then Exit Function
        ' The new model comes from the selected master row when the catalogue is showing,
        ' otherwise from the typed custom name, which must not be empty.
        If ListViewEqMaster.Visible Then
            If ListViewEqMaster.SelectedItems.Count = 0 Then
                MessageBox.Show("Select a model from the master list and try again", "No selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
        Else
            If txtEquipment.Text = "" Then
                MessageBox.Show("Select a model from the master list, or key the new model name, and try again", "No selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
        End If
        Dim lviESelected As ListViewItem = ListViewEquipment.SelectedItems(0)
        If ListViewEqMaster.Visible Then
            'check master type matches current type
            If ListViewEquipment.SelectedItems.Count = 0 Then Exit Function
            Dim sEqMaster, sSelectedENPR As String
            Dim lviMSelected As ListViewItem = ListViewEqMaster.SelectedItems(0)
            sNewModel = lviMSelected.Text
            ' Both sides are compared as display names: the master code is converted with nprName,
            ' and the equipment list's npr column was filled with nprName in GetData.
            sEqMaster = pubSettings.nprName(lviMSelected.SubItems("eqMNPR").Text)
            sSelectedENPR = lviESelected.SubItems("NPR").Text
            ' A master row of a different type is refused, so retyping can change the model but
            ' not the equipment type.
            If sSelectedENPR <> sEqMaster Then
                MessageBox.Show("Master equipment type does not match lab equipment type", "Mismatched equipment", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            sNewModel = txtEquipment.Text
        End If
        Dim sNewValue As String
        Do
            ' Offers the new model as the default name; the length check loops as in Rename.
            sNewValue = InputBox("Name for this equipment", "Rename equipment name", sNewModel)
            If sNewValue = "" Then Exit Function
            If sNewValue.Length > 25 Then
                MessageBox.Show("Equipment name is too long", "Invalid name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Loop While sNewValue.Length > 25
        sNewModel = InputBox("Equipment model, alter if you need to change", "Rename model", sNewModel)
        If sNewModel = "" Then Exit Function
        ' The process ID is taken from the combo, which ListViewEqMaster_SelectedIndexChanged sets
        ' to match the chosen master row.
        myEq.RenameEquipment(CType(lviESelected.SubItems("id").Text, Integer), sNewValue, sNewModel, CType(cmbProcess.SelectedValue, Integer))
        Return True

    End Function


    Private Sub RenameSelectedEquipmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameSelectedEquipmentToolStripMenuItem.Click
        ' The flag is set before Rename runs, so the form reports a change even if the rename is
        ' cancelled.
        bChangeFlag = True
        'calls rename equipment sub.
        Rename()
    End Sub

    Private Sub RestoreAllDeletedEquipmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreAllDeletedEquipmentToolStripMenuItem.Click
        bChangeFlag = True
        'just restore everything - little or no risk
        Restore()
    End Sub

    Private Sub DeleteSelectedEquipmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedEquipmentToolStripMenuItem.Click
        ' menu event calls Delete sub
        bChangeFlag = True
        ' Remove refreshes the list itself after it finishes.
        Remove()
    End Sub
    Private Sub ChangeTypeOfSelectedEquipmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                    Handles ChangeTypeOfSelectedEquipmentToolStripMenuItem.Click
        ' The flag and the refresh happen only when RenameModel reports a save.
        If RenameModel() Then
            bChangeFlag = True
            GetData()
        End If
    End Sub

    Private Sub dgvEquipment_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' Column index 4 holds the stored type code, shown through nprName as its display name.
        If e.ColumnIndex = 4 Then 'type
            e.Value = pubSettings.nprName(e.Value.ToString)
        End If
    End Sub

    Private Sub ListViewEqMaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEqMaster.SelectedIndexChanged
        'select the matching process for the selected master model
        If ListViewEqMaster.SelectedItems.Count = 0 Then Exit Sub
        Dim lviMSelected As ListViewItem = ListViewEqMaster.SelectedItems(0)
        ' Index 1 is the process subitem, because index 0 of SubItems is the item's own text (the
        ' model).
        Dim sProcess As String = lviMSelected.SubItems(1).Text
        ' Selects the combo entry whose ProcessName matches exactly; with no match the current
        ' selection is left as it is.
        For iItem As Integer = 0 To cmbProcess.Items.Count - 1
            Dim rowProcess As DataRowView = CType(cmbProcess.Items(iItem), DataRowView)
            If sProcess = rowProcess.Item("ProcessName").ToString Then
                cmbProcess.SelectedIndex = iItem
                Exit For
            End If
        Next
        ' Add is enabled on any master selection, even when no process matched.
        btnAdd.Enabled = True
    End Sub

    Private Sub txtEquipment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEquipment.TextChanged
        ' In custom mode, Add is enabled only while the typed name is not empty.
        If txtEquipment.TextLength > 0 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If
    End Sub

End Class
