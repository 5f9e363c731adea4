' Windows form that lets the user browse stored aims, build a new aim step by step and assign aims
' to equipment. On load it creates StepAims, StepReferences, StepOffsets and DataAims objects on
' the settings file, fills ListViewAims through setupData and binds the control strip type and
' variant lists. Selecting an aim runs selectCode, which fills the shared aimData; when details
' are shown, getAimData then loads the grids. A new reference aim moves through reference
' densities, correction factors, optional adjustment factors and calcAim before btnSaveAim writes
' every table, while a direct aim is typed straight into the aim grid. The isLoading flag silences
' handlers during programmatic changes, isLocked switches the grids between read-only and
' editable, and the default property newAim marks a new entry in progress.
Partial Public Class frmAimsWizard1
    ''' <summary>
    ''' Signature used by InputData to call itself again on the form's thread with its one Boolean
    ''' argument.
    ''' </summary>
    Private Delegate Sub CheckInputCallBack(ByVal enabled As Boolean)
    'gets data from wizard

    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Set by the constructor; when True the form opens on the new aim tab instead of the view tab.
    ''' </summary>
    Private isNew As Boolean = False
    Public Event AimsUpdate()
    Private Const codeNPRindex As Integer = 1
    ''' <summary>
    ''' Data objects created once in Load on pubSettings.FileName and released on closing;
    ''' getAimData reads steps, references and offsets through them for the selected aim.
    ''' </summary>
    Private myAims As QCAims.QCAims.StepAims
    Private myRefs As QCAims.QCAims.StepReferences
    Private myOfs As QCAims.QCAims.StepOffsets
    Private myDataAims As QCAims.QCAims.DataAims
    ''' <summary>
    ''' Views over the control strip types and variants; CSTypeSelection and lstControlStripType
    ''' rewrite their RowFilter so the bound list boxes show only matching rows.
    ''' </summary>
    Private CSTypedataView As DataView
    Private CSVariantsView As DataView
    ''' <summary>
    ''' Detail group boxes that hideGroups toggles; Load gives each the same location and size, so
    ''' only the visible one occupies that space.
    ''' </summary>
    Private groupBoxes As New List(Of GroupBox)
    Private isLoading As Boolean 'becomes false when loaded
    Private startAimSourceID As Integer 'which aim do we start with
    ''' <summary>
    ''' Equipment to preselect in lstEquipment when selectTab returns to the view tab and findCodeLV
    ''' reselects startAimSourceID.
    ''' </summary>
    Private startEquipmentID As Integer
    ''' <summary>
    ''' One-letter strip type from the constructor; selectTab checks the matching radio button on
    ''' the new aim tab and then clears this value.
    ''' </summary>
    Private cStartTyp As String
    Private eqChecked As Boolean
    ''' <summary>
    ''' Equipment-to-aim index and equipment list, reloaded by getData after each share change;
    ''' LoadLstEquipment filters them to tick the equipment that uses an aim.
    ''' </summary>
    Private myEquipmentAimsTable As QCAims.dsEquipmentIndex.EquipmentAimsDataTable
    Private myEquipmentAimsDataView As DataView
    Private myEquipmentListDataView As DataView
    ''' <summary>
    ''' One pending share change: the equipment id and name, and add is True to assign the aim or
    ''' False to remove it.
    ''' </summary>
    Public Structure strUpdate
        Dim eqID As Integer
        Dim eqName As String
        Dim add As Boolean
    End Structure

    ''' <summary>
    ''' Grids created in Load rather than by the designer and then added to their group boxes;
    ''' WithEvents lets selectionChanged and Cleared be handled here.
    ''' </summary>
    Friend WithEvents InputGridRefs As InputGrid.InputGridCOM
    Friend WithEvents InputGridAim As InputGrid.InputGridResult
    ''' <summary>
    ''' Filled in Load. When empty, the adjustment radio button is hidden, so btnSaveFactors goes
    ''' straight to calcAim. setRadioButtons also tests whether it contains the current control
    ''' strip id.
    ''' </summary>
    Private listAdjustments As List(Of Integer)
    ''' <summary>
    ''' Builds the grids and data objects before getData and setupData, lays out the controls in
    ''' code, then picks the opening tab. isLoading stays True the whole time, so the tab and
    ''' selection handlers ignore the changes made here.
    ''' </summary>
    Private Sub AimsWizard1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load the first dialogs control strip types
        Dim arrlocVTypes As DataTable
        Dim i As Integer
        Dim p As System.Drawing.Point
        Dim s As System.Drawing.Size
        isLoading = True
        ' Printer and chemical strip types are offered only when LabType exceeds 1; otherwise
        ' their radio buttons are hidden and the user cannot pick those types.
        If pubSettings.LabType > 1 Then
            rbPrinter.Visible = True
            rbChemical.Visible = True
        Else
            rbPrinter.Visible = False
            rbChemical.Visible = False
        End If
        ' Taken from the tab control's size before its width is changed below; the button group,
        ' instructions box and close button are all placed relative to this value.
        Dim iTop As Integer = TabControlViewAims.Top + TabControlViewAims.Height + 10
        InputGridRefs = New InputGrid.InputGridCOM(pubSettings)
        chkShowDetails.Enabled = False
        GroupBoxRef.Controls.Add(InputGridRefs)
        InputGridAim = New InputGrid.InputGridResult

        GroupBoxAim.Controls.Add(InputGridAim)
        myAims = New QCAims.QCAims.StepAims(pubSettings.FileName)
        myRefs = New QCAims.QCAims.StepReferences(pubSettings.FileName)
        myOfs = New QCAims.QCAims.StepOffsets(pubSettings.FileName)
        myDataAims = New QCAims.QCAims.DataAims(pubSettings.FileName)
        Dim myAdjFac As New QCAims.QCAims.AdjustmentSource(pubSettings.FileName)
        listAdjustments = myAdjFac.listAdjustments()
        If listAdjustments.Count = 0 Then
            RadioButtonAFactors.Visible = False
        Else
            RadioButtonAFactors.Visible = True
        End If
        myAdjFac = Nothing
        ToolStripButtonDensitometer.Enabled = False
        ChangeVariantForSelectedAimToolStripMenuItem.Visible = False
        ' Must run before setupData and any selection, because LoadLstEquipment filters the views
        ' it creates.
        getData()

        ListViewAims.HideSelection = False
        groupBoxes.Add(GroupBoxAim)
        groupBoxes.Add(GroupBoxCFactors)
        groupBoxes.Add(GroupBoxRef)

        groupBoxes.Add(GroupBoxRef)
        groupBoxes.Add(GroupBoxAdjustment)
        Dim p1 As New Point(2, 35)
        Dim s1 As New Size(550, 200)
        ' Stacks all the detail groups at one point and size; hideGroups then shows them one at a
        ' time.
        For Each g As GroupBox In groupBoxes
            g.Location = p1
            g.Size = s1
        Next
        p = New System.Drawing.Point(420, 150)
        btnSaveAim.Location = p
        btnSaveFactors.Location = p
        btnSaveAdjustment.Location = p
        btnSaveRefs.Location = p
        btnSaveAim.Text = "Save aim"
        btnSaveFactors.Text = "Save factors"
        btnSaveRefs.Text = "Save refs"
        lblCodePrompt.Location = New Point(300, 20)
        lblRefCode.Location = New Point(350, 40)
        lblExpiryDate.Location = New Point(300, 65)
        txtExpiryDate.Location = New Point(350, 85)
        CheckBoxAverage.Location = New Point(350, 125)
        lblVariantPrompt.Location = New Point(300, 50)
        lblVariant.Location = New Point(350, 70)

        chkCorrectionFactors.Location = New Point(300, 20)
        chkAdustment.Location = New Point(300, 20)
        lblAimMessage.Location = New Point(300, 20)
        lblAimMessage.Text = "Calulated aim"
        lblCSDescription.Text = ""
        lblAdjustment.Location = New Point(300, 50)
        lblAdjustment.Text = ""
        Dim myTypes As New QCControlStrips.ControlStrips.CSTypes(pubSettings.FileName)
        CSTypedataView = New DataView(myTypes.ControlStripTypes)

        lstControlStripType.DisplayMember = "name"
        lstControlStripType.DataSource = CSTypedataView

        ' Variants are bound to lstVariants through their own view;
        ' lstControlStripType_SelectedIndexChanged filters it by the chosen strip's Index, so only
        ' that strip's variants appear.
        arrlocVTypes = myTypes.VariantTypes
        CSVariantsView = New DataView(arrlocVTypes)
        lstVariants.DisplayMember = "Name"
        lstVariants.DataSource = CSVariantsView
        ComboBoxVariants.Visible = False

        With ListViewAims
            .Width = 460
            .Height = 150
            .Left = 20
            .Top = 20
            .MultiSelect = False

        End With

        With lstEquipment

            .Width = 200
            .Height = 100
            .Left = 10
            .Top = 40

        End With

        ' Places the selected aim label and the equipment group to the right of the list view with
        ' a 20 pixel gap; with the list at left 20 and width 460, i is 500.
        i = ListViewAims.Width + ListViewAims.Left + 20
        lblSelectedAim.Left = i

        GroupBoxEquipment.Left = i
        GroupBoxEquipment.Top = lblSelectedAim.Height * 2 + 2
        GroupBoxEquipment.Width = 220
        GroupBoxEquipment.Height = 180

        GroupBoxRButtons.Width = 570
        GroupBoxRButtons.Height = 240
        GroupBoxRButtons.Top = iTop
        chkShowDetails.Top = 190
        chkShowDetails.Left = 20

        ' Created before setupData, which installs it as the list view sorter once the rows have
        ' been added.
        lvwColumnSorter = New ListViewColumnSorter

        setupData()

        GroupBoxInstructions.Top = iTop + 40
        GroupBoxInstructions.Left = 600
        GroupBoxInstructions.Width = 140
        GroupBoxInstructions.Height = 200
        LabelInstructions.Left = 5
        LabelInstructions.MaximumSize = New Size(GroupBoxInstructions.Width - 10, 0)


        s = New System.Drawing.Size(280, 160)
        p = New System.Drawing.Point(20, 25)
        InputGridAim.Location = p
        InputGridCorrFactors.Location = p
        InputGridRefs.Location = p
        InputGridAim.Location = p

        cmbAdjustment.Location = p

        lblHelp.Top = 19
        lblHelp.Left = 430
        lblHelp.Text = "Select aim to view details"

        btnClose.Top = iTop
        btnClose.Left = 620

        TabControlViewAims.Left = 5
        ' The tab control is made 20 pixels wider than the wider of the view group and the new
        ' code group.
        If GroupBoxViewAims.Width < grpNewCode.Width Then
            TabControlViewAims.Width = grpNewCode.Width + 20
        Else
            TabControlViewAims.Width = GroupBoxViewAims.Width + 20
        End If
        ' Starts in view mode with the aim step chosen and the details hidden; ShowDetails(False)
        ' also clears chkShowDetails.
        setRadioButtons(RadioButtonAim, True, True)
        ShowDetails(False)
        ' For an existing aim, selectTab on the view tab reselects startAimSourceID through
        ' findCodeLV when the constructor supplied one.
        If isNew = True Then
            TabControlViewAims.SelectedTab = TabPageNewAim
            selectTab(TabPageNewAim)
        Else
            TabControlViewAims.SelectedTab = TabPageViewAims
            selectTab(TabPageViewAims)
        End If
        ListViewAims.Select()
        ' Opens locked, so the grids stay read-only until the user unlocks them or starts a new
        ' aim.
        isLocked = True
        isLoading = False

    End Sub

    ''' <summary>
    ''' A close with CloseReason.None is cancelled. Any other close clears the selected aim id in
    ''' aimData, drops the data objects and closes the averaging form if it is still open.
    ''' </summary>
    Private Sub AimsWizard1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.None Then
            e.Cancel = True
            Exit Sub
        End If
        aimData.aimsSourceID = 0
        myAims = Nothing
        myRefs = Nothing
        myOfs = Nothing
        If Not myAvForm Is Nothing Then
            If Not myAvForm.IsDisposed Then
                myAvForm.Close()
                myAvForm.Dispose()
            End If
        End If
        'dispose of InputGrid
        InputGridRefs.Dispose()

    End Sub
    ''' <summary>
    ''' Button text 'Cancel' means a new aim entry is in progress, so the user must confirm before
    ''' that entry is lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        If btnEnterNewCode.Text = "Cancel" Then
            If MessageBox.Show("Cancel new aim entry. Are you sure?", "Cancel new aim", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        If eqChecked = True Then
            If MessageBox.Show("Aims assign is not confirmed by selecting Update button." & vbCrLf & "Are you sure you want to close?", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        InputGridRefs.Enabled = False

        Me.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds the equipment-aims index and the equipment list views from the database. The views
    ''' are replaced, so filters set earlier are lost and LoadLstEquipment sets them again.
    ''' </summary>
    Private Sub getData()
        Dim dbEquip As New DataEquipment(pubSettings.FileName)
        Dim myEqAims As New QCAims.QCAims.EquipmentAims(pubSettings.FileName)
        myEquipmentAimsTable = myEqAims.EquipmentAimsIndex
        myEquipmentAimsDataView = New DataView(myEquipmentAimsTable)
        myEquipmentListDataView = New DataView(dbEquip.EqTable())
    End Sub

    ''' <summary>
    ''' Shows the equipment that matches the aim's type and ticks each item the index assigns to
    ''' aimid, skipping rows marked Hidden. isLoading is set throughout, so lstEquipment_ItemCheck
    ''' does not treat these ticks as user changes and write share records.
    ''' </summary>
    Private Sub LoadLstEquipment(ByVal npr As String, ByVal aimid As Integer)

        Dim i As Integer
        isLoading = True
        ' Example: npr 'P' gives npr='P', while npr 'c' becomes 'C' and shows all equipment except
        ' type 'I'. Only the test upper-cases npr; the filter for other letters uses npr as
        ' passed.
        If npr.ToUpper <> "C" Then
            myEquipmentListDataView.RowFilter = "npr='" & npr & "'"
        Else
            myEquipmentListDataView.RowFilter = "npr<>'I'"
        End If
        myEquipmentListDataView.Sort = "Name"
        lstEquipment.DataSource = myEquipmentListDataView
        lstEquipment.DisplayMember = "Name"

        ' Clears every tick first, so ticks from a previous aim do not remain on rows the new
        ' filter keeps.
        For i = 0 To lstEquipment.Items.Count - 1
            lstEquipment.SetItemChecked(i, False)
        Next
        Dim arrSource As New DataView(myEquipmentAimsTable)

        arrSource.RowFilter = "AimssourceID=" & aimid.ToString
        ' Each index row is matched to a list item by equipment id. A hidden assignment leaves its
        ' item unticked, and the inner loop stops at the first match.
        For Each bRow As DataRowView In arrSource
            Dim acRow As QCAims.dsEquipmentIndex.EquipmentAimsRow = bRow.Row
            Dim j As Integer
            For j = 0 To lstEquipment.Items.Count - 1
                Dim mRow As DataRowView = lstEquipment.Items(j)
                If CInt(mRow.Item("id")) = acRow.eqID Then
                    If Not acRow.IsHiddenNull Then
                        If acRow.Hidden = True Then Exit For
                    End If
                    lstEquipment.SetItemChecked(j, True)
                    Exit For
                End If
            Next
        Next
        isLoading = False

    End Sub
    ''' <summary>
    ''' Rebuilds ListViewAims from DataAims.Aims. The sorter is removed before the items are cleared
    ''' and added so rows are not sorted during insertion. It is reattached at the end, and setting
    ''' ListViewItemSorter sorts the list with the current column and order.
    ''' </summary>
    Private Sub setupData()
        Dim mrow As DataRow
        Dim arrData As DataTable
        ListViewAims.View = View.Details
        'resort liview
        ListViewAims.Sorting = SortOrder.None

        'Apply this sorting to the list
        ListViewAims.ListViewItemSorter = Nothing
        ListViewAims.Items.Clear()

        arrData = myDataAims.Aims
        ' When the aims table cannot be read, the form closes instead of showing an empty list.
        If IsNothing(arrData) = True Then
            Me.Close()
            Exit Sub
        End If


        ' Each row becomes a myListViewItem carrying aimsSourceID and NPR, which the selection
        ' handlers read back. Its subitems hold type name, control strip, variant and adjustment
        ' name, and a null variant or adjustment shows blank.
        For Each mrow In arrData.Rows
            Dim acNPR As ListViewItem.ListViewSubItem
            Dim acCS As ListViewItem.ListViewSubItem
            Dim acName As ListViewItem.ListViewSubItem
            Dim acAdjustm As ListViewItem.ListViewSubItem
            Dim item As New myListViewItem
            Dim arrLocAims As QCAims.dsAllAims.DataTableAimsRow = CType(mrow, QCAims.dsAllAims.DataTableAimsRow)
            item.Text = arrLocAims.Aim
            item.aimsSourceID = arrLocAims.AimSourceID
            item.NPR = arrLocAims.NPR
            item.Name = "Aim"
            item.ForeColor = Color.Blue
            ListViewAims.Items.Add(item)

            ' Turned off so the black subitems keep their own colour next to the blue aim text.
            item.UseItemStyleForSubItems = False
            acNPR = New ListViewItem.ListViewSubItem
            acNPR.Name = "NPRType"

            acNPR.Text = pubSettings.nprName(arrLocAims.NPR)
            acNPR.ForeColor = Color.Black
            item.SubItems.Add(acNPR)

            acCS = New ListViewItem.ListViewSubItem
            acCS.Name = "ControlStripName"
            acCS.Text = arrLocAims.ControlStripName.ToString
            acCS.ForeColor = Color.Black
            item.SubItems.Add(acCS)

            acName = New ListViewItem.ListViewSubItem

            acName.Name = "VariantName"
            If arrLocAims.IsVariantNameNull Then
                acName.Text = ""
            Else
                acName.Text = arrLocAims.VariantName.ToString
            End If
            acName.ForeColor = Color.Black
            item.SubItems.Add(acName)

            acAdjustm = New ListViewItem.ListViewSubItem
            acAdjustm.Name = "Adjustment"
            If arrLocAims.IsAdjustNameNull Then
                acAdjustm.Text = ""
            Else
                acAdjustm.Text = arrLocAims.AdjustName
            End If
            acAdjustm.ForeColor = Color.Black
            item.SubItems.Add(acAdjustm)
        Next mrow
        'resort so that aims are first
        ListViewAims.ListViewItemSorter = lvwColumnSorter
    End Sub
    ''' <summary>
    ''' Selects the aim through the three-argument overload, then selects the equipment entry whose
    ''' id equals equipmentID; an id of 0 or less selects no equipment.
    ''' </summary>
    Private Sub selectCode(ByVal AimSourceID As Integer, ByVal sAim As String, ByVal sNPR As String, ByVal equipmentID As Integer)

        selectCode(AimSourceID, sAim, sNPR)
        If equipmentID > 0 Then
            Dim i As Integer
            For i = 0 To lstEquipment.Items.Count - 1
                Dim mRow As DataRowView = lstEquipment.Items(i)
                If CInt(mRow.Item("id")) = equipmentID Then
                    lstEquipment.SelectedItem = lstEquipment.Items(i)
                    Exit For
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Copies the aim's row into aimData, refreshes the labels and equipment ticks, loads the
    ''' adjustment list, then calls getAimData. getAimData reloads the grids only when details are
    ''' shown and the aim differs from the last one loaded. Null ids in the row become 0, and a null
    ''' adjustment id becomes Nothing.
    ''' </summary>
    Private Sub selectCode(ByVal AimsSourceID As Integer, ByVal sAim As String, ByVal sNPR As String)
        aimData.aimsSourceID = AimsSourceID
        aimData.npr = sNPR
        aimData.aim = sAim
        btnDelete.Enabled = True
        lblSelectedAim.Text = "Aim selected: " & aimData.aim
        GroupBoxEquipment.Text = "Select equipment that uses aim: " & aimData.aim


        LoadLstEquipment(sNPR, AimsSourceID)
        Dim arrlocDataAim As QCAims.dsAllAims.DataTableAimsRow = myDataAims.AimsRow(AimsSourceID)
        aimData.code = arrlocDataAim.Code
        aimData.csid = arrlocDataAim.ControlStripID
        aimData.csName = arrlocDataAim.ControlStripName

        If Not arrlocDataAim.IsAdjustmentIDNull Then
            aimData.adjustmentID = arrlocDataAim.AdjustmentID
        Else
            aimData.adjustmentID = Nothing
        End If
        ' Loads the adjustments for the strip and selects the aim's adjustment, if any, before the
        ' checkbox is set.
        getAdjustment(aimData.csid, aimData.adjustmentID)
        ' A stored adjustment id of 0 or less leaves chkAdustment and the label unchanged. No id
        ' at all clears the box and disables the combo.
        If Not aimData.adjustmentID Is Nothing Then
            If aimData.adjustmentID.Value > 0 Then
                chkAdustment.Checked = True
                lblAdjustment.Text = "Adjustment factors are used for this aim"
            End If
        Else
            chkAdustment.Checked = False
            cmbAdjustment.Enabled = False
            lblAdjustment.Text = "No Adjustment factors are used for this aim"
        End If

        If arrlocDataAim.IsVariantIDNull Then
            aimData.variantID = 0
        Else
            aimData.variantID = arrlocDataAim.VariantID
        End If
        If arrlocDataAim.IsExpiryDateNull Then
            aimData.expiryDate = Nothing
        Else
            aimData.expiryDate = arrlocDataAim.ExpiryDate
        End If
        aimData.reference = arrlocDataAim.Reference
        If arrlocDataAim.IsReferenceOffsetIDNull Then
            aimData.ofsID = 0
        Else
            aimData.ofsID = arrlocDataAim.ReferenceOffsetID
        End If
        If arrlocDataAim.IsReferenceStripIDNull Then
            aimData.refID = 0
        Else
            aimData.refID = arrlocDataAim.ReferenceStripID
        End If
        lblRefCode.Text = aimData.code
        lblAimMessage.Text = "Calculated Aim"

        If aimData.variantName <> "" Then
            lblVariant.Text = aimData.variantName
            lblVariant.Visible = True
            lblVariantPrompt.Visible = True

        Else
            lblVariant.Visible = False
            lblVariantPrompt.Visible = False
        End If
        txtExpiryDate.Text = aimData.expiryDate.ToShortDateString

        getAimData()
    End Sub

    ''' <summary>
    ''' Binds cmbAdjustment to the adjustments for strip csid, showing AdjustName and returning id
    ''' as SelectedValue; DisplayMember and ValueMember are set before DataSource. A Nothing id
    ''' leaves the combo's default selection.
    ''' </summary>
    Private Sub getAdjustment(ByVal csid As Integer, ByVal id As Integer?)

        cmbAdjustment.DisplayMember = "AdjustName"
        cmbAdjustment.ValueMember = "id"
        Dim myAdjust As New QCAims.QCAims.AdjustmentSource(pubSettings.FileName)
        cmbAdjustment.DataSource = myAdjust.AdjustList(csid)
        myAdjust = Nothing
        If id.HasValue Then cmbAdjustment.SelectedValue = id.Value

    End Sub

    ''' <summary>
    ''' Writes one equipment change for the current aim from a tick in lstEquipment. Its result
    ''' comes from UpdateShareTable, and lstEquipment_ItemCheck puts the tick back when the result
    ''' is False. The index is reloaded and AimsUpdate is raised whatever the result.
    ''' </summary>
    Private Function shareAim(ByVal itm As Integer, ByVal chk As Boolean) As Boolean 'returns true if successful

        Dim drv As DataRowView = lstEquipment.Items(itm)

        Dim arrUpdate As New strUpdate

        ' Both branches read the same id and name; only add differs.
        If chk = True Then
            arrUpdate.eqID = drv.Item("ID")
            arrUpdate.eqName = drv.Item("Name")
            arrUpdate.add = True
        Else
            arrUpdate.eqID = drv.Item("ID")
            arrUpdate.eqName = drv.Item("Name")
            arrUpdate.add = False
        End If
        Dim eqstr As strUpdate = arrUpdate

        'update the shareTable
        eqChecked = False
        shareAim = UpdateShareTable(aimData.aimsSourceID, aimData.npr, eqstr.eqID, aimData.variantID, aimData.csid, aimData.csName, eqstr.add, eqstr.eqName, aimData.aim)
        getData()
        ' Leaves the new aim tab for the view tab, and the tab change runs selectTab.
        If TabControlViewAims.SelectedTab.Name = TabPageNewAim.Name Then TabControlViewAims.SelectedTab = TabPageViewAims
        RaiseEvent AimsUpdate()

    End Function
    ''' <summary>
    ''' Writes the checked state of every listed equipment item: checked items are added and
    ''' unchecked ones removed, so several removals may each ask for confirmation. The list is then
    ''' reloaded from the database to show the stored state.
    ''' </summary>
    Private Sub shareAim()
        Dim eqstr As strUpdate
        Dim arrUpdate As New List(Of strUpdate)
        Dim i As Integer
        Dim drv As DataRowView

        'go through list of aims, remove all shared
        For i = 0 To lstEquipment.Items.Count - 1
            drv = lstEquipment.Items(i)
            'create new list of those checked
            If lstEquipment.GetItemCheckState(i) = CheckState.Checked Then
                Dim eqstrA As New strUpdate
                eqstrA.eqID = drv.Item("ID")
                eqstrA.eqName = drv.Item("Name")
                eqstrA.add = True
                arrUpdate.Add(eqstrA)
            Else
                Dim eqstrA As New strUpdate
                eqstrA.eqID = drv.Item("ID")
                eqstrA.eqName = drv.Item("Name")
                eqstrA.add = False
                arrUpdate.Add(eqstrA)
            End If
        Next

        'update shareTable
        'if none in list then exit sub
        If arrUpdate.Count = 0 Then
            MessageBox.Show("There are no changes to be made", "No equipment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        eqChecked = False
        For Each eqstr In arrUpdate

            'update the shareTable IF IT IS CHECKED
            UpdateShareTable(aimData.aimsSourceID, aimData.npr, eqstr.eqID, aimData.variantID, aimData.csid, aimData.csName, eqstr.add, eqstr.eqName, aimData.aim)

        Next
        arrUpdate.Clear()
        getData()
        LoadLstEquipment(aimData.npr, aimData.aimsSourceID)
        If TabControlViewAims.SelectedTab.Name = TabPageNewAim.Name Then TabControlViewAims.SelectedTab = TabPageViewAims
        RaiseEvent AimsUpdate()
    End Sub
    ''' <summary>
    ''' Adds or removes the link between aim aimsid and equipment eqID and returns whether it
    ''' succeeded. Removing an aim the equipment does not have counts as success. If the equipment
    ''' already has monitored results for the strip, the link is hidden instead of removed.
    ''' Otherwise it is removed only after the user confirms, and No returns False.
    ''' </summary>
    Public Function UpdateShareTable(ByVal aimsid As Integer, ByVal sNPR As String, ByVal eqID As Integer, ByVal VarID As Integer, ByVal csid As Integer, ByVal csName As String, ByVal bAdd As Boolean, ByVal eqName As String, ByVal aim As String) As Boolean

        Dim iCount As Integer
        Dim shareTable As New QCAims.QCAims.EquipmentAims(pubSettings.FileName)
        If bAdd = True Then
            UpdateShareTable = shareTable.UpdateAddShareTable(csid, sNPR, csName, VarID, aimsid, eqID)
        Else
            'ask to remove share if there are not monitored results
            If shareTable.isAimAssigned(eqID, aimsid) = False Then Return True
            Dim aimStat As New zalmeRo.MainData.Status(eqID, csid)
            iCount = aimStat.MonitorCount
            If iCount > 0 Then
                UpdateShareTable = shareTable.hideShareTable(eqID, csid, aimsid, csName)
            Else
                If MessageBox.Show("Remove this aim: " & aim & " from this equipment: " & eqName & "?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    UpdateShareTable = shareTable.RemoveShareTable(eqID, csid, aimsid)
                Else
                    UpdateShareTable = False
                End If
            End If
        End If
        shareTable = Nothing
    End Function

    ''' <summary>
    ''' Input and output enable tables from the last StepAims loaded; they are passed to the grids
    ''' as their enable tables and to the averaging form.
    ''' </summary>
    Private _EnableInputTable As DataTable
    Public Property EnableInputTable() As DataTable
        Get
            Return _EnableInputTable
        End Get
        Set(ByVal Value As DataTable)
            _EnableInputTable = Value
        End Set
    End Property
    Private _EnableResultTable As DataTable
    Public Property EnableResultTable() As DataTable
        Get
            Return _EnableResultTable
        End Get
        Set(ByVal Value As DataTable)
            _EnableResultTable = Value
        End Set
    End Property

    ''' <summary>
    ''' Id of the aim whose grids were last filled. getAimData skips reloading that same aim, and
    ''' btnEnterNewCode resets this to 0.
    ''' </summary>
    Private lastAimsSource As Integer
    ''' <summary>
    ''' Loads the aim steps, reference densities and correction factors for aimData.aimsSourceID
    ''' into the three grids. It does nothing when no aim is selected, the aim is already loaded, or
    ''' details are hidden; ShowDetails calls it again when details are turned on.
    ''' </summary>
    Private Sub getAimData()
        If aimData.aimsSourceID = 0 Then
            Exit Sub
        End If

        If aimData.aimsSourceID = lastAimsSource Then
            Exit Sub
        End If
        If chkShowDetails.Checked = False Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        lastAimsSource = aimData.aimsSourceID
        aimData.aimTable = myAims.getAimsStepsByID(aimData.aimsSourceID)
        EnableInputTable = myAims.inputs
        EnableResultTable = myAims.outputs

        InputGridAim.Initialize(aimData.aimTable, myAims.outputs, Nothing, Nothing, "Parameter", False, GroupBoxAim.Height - 20)

        InputGridAim.Height = GroupBoxAim.Height - 20
        InputGridAim.ClearSelection()
        GroupBoxAim.Text = "Aim values for aim: " & aimData.aim


        ' With no stored reference strip, an empty reference table for the control strip is built
        ' and its grid hidden, so aimData.refTable never keeps a previous aim's values.
        If aimData.refID > 0 Then
            aimData.refTable = myRefs.GetRefsByID(aimData.refID)
            InputGridRefs.Visible = True
        Else
            aimData.refTable = myRefs.newRefTable(aimData.csid)
            InputGridRefs.Visible = False
        End If
        InputGridRefs.Initialize(aimData.refTable, EnableInputTable, aimData.npr, "Parameter", GroupBoxRef.Height - 20, False)
        InputGridRefs.Height = GroupBoxRef.Height - 20
        GroupBoxRef.Text = "Reference strip values for aim: " & aimData.aim

        ' Correction factors follow the same rule, and the checkbox shows whether the aim stores
        ' an offset id.
        If aimData.ofsID > 0 Then
            aimData.ofsTable = myOfs.GetOffsets(aimData.ofsID)
            InputGridCorrFactors.Visible = True
            chkCorrectionFactors.Checked = True
        Else
            aimData.ofsTable = myOfs.newOffsetsTable(aimData.csid)
            InputGridCorrFactors.Visible = False
            chkCorrectionFactors.Checked = False
        End If


        InputGridCorrFactors.Initialize(aimData.ofsTable, EnableInputTable, "Parameter", GroupBoxCFactors.Height - 20)
        InputGridCorrFactors.Height = GroupBoxCFactors.Height - 20
        GroupBoxCFactors.Text = "Correction factors for aim: " & aimData.aim

        ' Passing Nothing as the radio button selects review mode, which enables the reference and
        ' factor steps only for reference aims.
        setRadioButtons(Nothing, True, aimData.reference)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Ignored while isLoading is set, so programmatic tab changes in Load and selectTab do not run
    ''' selectTab again.
    ''' </summary>
    Private Sub TabControlViewAims_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlViewAims.SelectedIndexChanged
        If isLoading = True Then Exit Sub
        selectTab(TabControlViewAims.SelectedTab)

    End Sub

    ''' <summary>
    ''' Prepares a tab when it is shown. The new aim tab remembers the current aim in
    ''' startAimSourceID, clears any entry in progress and resets the strip type lists. The view tab
    ''' first asks before abandoning an entry in progress, switching back under isLoading if the
    ''' user refuses, then reselects startAimSourceID through findCodeLV.
    ''' </summary>
    Private Sub selectTab(ByVal tab As TabPage)

        Dim itmIndex As Integer
        Application.DoEvents()
        Select Case tab.Name
            Case TabPageNewAim.Name
                startAimSourceID = aimData.aimsSourceID
                ' Me("") reads the default property newAim, which is True while a new entry is in
                ' progress; the string argument has no effect on the read.
                If Me("") = True Then
                    ShowDetails(False)
                    Me("Enter") = False
                End If

                ' Controlstripid=0 hides every variant until a strip type is chosen.
                CSVariantsView.RowFilter = "Controlstripid=0"
                ' Example: cStartTyp 'B' checks rbBWFilm, whose filter in CSTypeSelection is
                ' npr='V'. Any other value leaves the radio buttons as they are.
                Select Case cStartTyp
                    Case "N"
                        rbFilm.Checked = True
                    Case "P"
                        rbPaper.Checked = True
                    Case "R"
                        rbReversal.Checked = True
                    Case "B"
                        rbBWFilm.Checked = True
                    Case "W"
                        rbBWPaper.Checked = True
                End Select
                lstVariants.Visible = False
                lstControlStripType.ClearSelected()
                btnEnterNewCode.Enabled = False

            Case Else

                If Me("") = True Then
                    If MessageBox.Show("Changing view will cancel new aim entry. Are you sure?", "Cancel new aim", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        isLoading = True
                        TabControlViewAims.SelectedTab = TabPageNewAim
                        isLoading = False
                        Exit Sub
                    End If
                    ShowDetails(False)
                End If
                Me("Enter") = False
                If ListViewAims.SelectedItems.Count > 0 Then
                    ShowDetails(True)
                End If

                ' Unchecking and then rechecking RadioButtonAim makes its CheckedChanged fire even
                ' if it was already checked, so the aim group is shown again.
                If startAimSourceID > 0 Then
                    itmIndex = findCodeLV(startAimSourceID, startEquipmentID)
                    RadioButtonAim.Checked = False
                    RadioButtonAim.Checked = True
                Else
                    ShowDetails(False)
                End If

                ' The start values are used once; later visits to the view tab keep the current
                ' selection.
                startAimSourceID = 0
                cStartTyp = ""
        End Select
    End Sub

    ''' <summary>
    ''' One handler for all the strip type radio buttons. It fires for both the button being
    ''' unchecked and the one being checked, and each time it refilters the list and disables
    ''' btnEnterNewCode until a strip type is chosen.
    ''' </summary>
    Private Sub rbBWFilm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPaper.CheckedChanged, rbReversal.CheckedChanged, rbBWPaper.CheckedChanged, rbBWFilm.CheckedChanged, rbFilm.CheckedChanged, rbChemical.CheckedChanged, rbPrinter.CheckedChanged
        CSTypeSelection()
        btnEnterNewCode.Enabled = False


    End Sub
    ''' <summary>
    ''' Filters the strip type list to the npr letter of the checked radio button; with none checked
    ''' the filter stays empty and every type shows. Clearing the selection and hiding the variants
    ''' forces a fresh strip choice.
    ''' </summary>
    Private Sub CSTypeSelection()


        CSTypedataView.RowFilter = ""
        If rbFilm.Checked = True Then
            CSTypedataView.RowFilter = "npr='N'"
        ElseIf rbReversal.Checked = True Then
            CSTypedataView.RowFilter = "npr='R'"
        ElseIf rbPaper.Checked = True Then
            CSTypedataView.RowFilter = "npr='P'"
        ElseIf rbBWFilm.Checked = True Then
            CSTypedataView.RowFilter = "npr='V'"
        ElseIf rbBWPaper.Checked = True Then
            CSTypedataView.RowFilter = "npr='W'"
        ElseIf rbChemical.Checked = True Then
            CSTypedataView.RowFilter = "npr='C'"
        ElseIf rbPrinter.Checked Then
            CSTypedataView.RowFilter = "npr='I'"
        End If
        lstControlStripType.SelectedIndex = -1
        lstVariants.Visible = False

    End Sub
    ''' <summary>
    ''' Shows the chosen strip's description and filters the variants to its Index. When the strip
    ''' has no variants the list is hidden and the new aim gets variantID 0. Choosing a strip
    ''' enables code entry and makes btnEnterNewCode the Enter key target.
    ''' </summary>
    Private Sub lstControlStripType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstControlStripType.SelectedIndexChanged
        Dim drv As DataRowView

        If IsNothing(lstControlStripType.SelectedItem) Then Exit Sub
        If IsNothing(CSVariantsView) Then Exit Sub

        drv = lstControlStripType.SelectedItem
        lblCSDescription.Text = drv.Item("description").ToString
        ' A null Index leaves the variant filter set by the previous strip.
        If Not IsDBNull(drv.Item("Index")) Then
            CSVariantsView.RowFilter = "Controlstripid=" & drv.Item("Index").ToString
        End If


        If CSVariantsView.Count = 0 Then
            lstVariants.Visible = False
        Else

            lstVariants.Visible = True

        End If
        btnEnterNewCode.Enabled = True
        txtNewCode.Enabled = True
        txtNewAim.Enabled = True
        AcceptButton = btnEnterNewCode

    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteCode()

    End Sub
    ''' <summary>
    ''' Deletes the selected aim only when no equipment refers to it and no results use it; each
    ''' check reports the users it finds and stops. The checks and the delete run only when
    ''' EquipmentAimReference returns True, so a False result deletes nothing and shows no message.
    ''' </summary>
    Private Sub DeleteCode()
        If ListViewAims.SelectedItems.Count = 0 Or aimData.aimsSourceID = 0 Then
            MessageBox.Show("Select Code first", "No selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim referTxt As String = ""
        Dim myCount As New QCAims.QCAims.CountAims(pubSettings.FileName)
        If myCount.EquipmentAimReference(aimData.aimsSourceID, referTxt) = True Then
            If referTxt <> "" Then
                MessageBox.Show("Aim cannot be deleted as it is used by: " & vbCrLf & referTxt, "Aim in use", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim ctControlStrips As List(Of String) = myCount.countAimResults(aimData.aimsSourceID)
            myCount = Nothing
            ' A Nothing result from countAimResults stops the delete without a message.
            If IsNothing(ctControlStrips) Then Exit Sub
            If ctControlStrips.Count > 0 Then
                Dim ctRef As String = "Aim cannot be deleted as it is still in use by: "
                For Each itm As String In ctControlStrips
                    ctRef &= vbCrLf
                    ctRef &= itm
                Next
                MessageBox.Show(ctRef & vbCrLf & "Delete the history that uses this aim before removing the aim.", "Aim in use", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            Dim delete As System.Windows.Forms.DialogResult = MessageBox.Show("Do you wish to delete the aim: " & aimData.aim & vbCrLf & "NOTE: Reference strip and correction factor values are not deleted." & vbCrLf & "Unused data removed by clicking Delete data under Data on the main menu.", "Delete aim", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If delete = System.Windows.Forms.DialogResult.No Then Exit Sub
            System.Windows.Forms.Application.DoEvents()
            Dim sMessage As String = ""
            Dim delAimError As String = ""
            Dim iDelAim As Integer = myDataAims.DeleteAim(aimData.aimsSourceID, delAimError)

            ' DeleteAim result: above 0 is success; -1 is an error with delAimError text; -2 means
            ' the user stopped inside DeleteAim, so nothing is refreshed; 0 refreshes the list and
            ' shows an empty message.
            Select Case iDelAim
                Case Is > 0
                    sMessage = "Aim successfully deleted"
                Case 0
                Case -1
                    sMessage = "There was an error encountered while deleting the aim" & vbCrLf & delAimError
                Case -2
                    'user decided not to proceed
                    sMessage = ""
                    Exit Sub
            End Select

            setupData()
            MessageBox.Show(sMessage, "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub
    ''' <summary>
    ''' Copies the selected aim's steps to a new code with the same control strip and variant. For a
    ''' reference aim the user chooses to share the reference strip or copy it under a new code.
    ''' Stored correction factors are copied into a new offset table whichever choice is made. The
    ''' new aim is written by updateAim with id 0, and the list is then rebuilt.
    ''' </summary>
    Private Sub btnCopyAim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAim.Click
        Dim newCode As String
        Dim refCode As String
        Dim strTable As DataTable
        Dim refTable As DataTable
        Dim iOfs As Integer
        Dim sComment As String
        Dim expDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        If ListViewAims.SelectedItems.Count = 0 Or aimData.aimsSourceID = 0 Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("Select Code first", "No selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim iSourceID As Integer = CType(ListViewAims.SelectedItems(0), myListViewItem).aimsSourceID

        Dim arrLocDataAim As QCAims.dsAllAims.DataTableAimsRow = myDataAims.AimsRow(iSourceID)
        Dim myOri As Integer = arrLocDataAim.ControlStripID
        Dim myAimName As String = arrLocDataAim.Aim
        Dim myRef As Boolean = arrLocDataAim.Reference
        Dim orCode As String = arrLocDataAim.Code
        Dim myNewRef As Integer
        If arrLocDataAim.IsReferenceOffsetIDNull Then
            myNewRef = 0
        Else
            myNewRef = arrLocDataAim.ReferenceOffsetID
        End If
        expDate = Nothing
        If arrLocDataAim.IsExpiryDateNull = False Then expDate = arrLocDataAim.ExpiryDate

        sComment = ""
        If arrLocDataAim.IsCommentNull = False Then sComment = arrLocDataAim.Comment
        Me.Cursor = Cursors.Default

        'loop to enter valid new code
        Do
            ' InputBox returns an empty string on Cancel or empty input, which ends the copy; the
            ' loop repeats until the code is at most 15 characters.
            newCode = InputBox("Copy aims from " & myAimName & " to new code" & vbCrLf & "Enter code:", "Copy aims")
            If newCode = "" Then Exit Sub
            If newCode.Length > 15 Then
                MessageBox.Show("Aim is limited to 15 characters in length", "Aim too long", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Loop Until newCode.Length <= 15

        Me.Cursor = Cursors.WaitCursor
        Dim myAims As New QCAims.QCAims.StepAims(pubSettings.FileName)
        strTable = myAims.getAimsStepsByID(iSourceID)

        Dim copyAims As New QCAims.QCAims.StepAims(pubSettings.FileName)

        Dim iRefID As Integer
        If arrLocDataAim.IsReferenceStripIDNull Then
            iRefID = 0
        Else
            iRefID = arrLocDataAim.ReferenceStripID
        End If
        Dim iVarID As Integer
        If arrLocDataAim.IsVariantIDNull Then
            iVarID = 0
        Else
            iVarID = arrLocDataAim.VariantID
        End If
        'check if new code has been used  - get id from using code and controlstripid - check if a record reurnds
        Dim aimsID As Integer = copyAims.getAimsSourceID(newCode, myOri, iVarID)
        ' Nothing compares as 0 for an Integer, so a 0 result passes on. A positive id means the
        ' code already exists for this strip and variant, and a negative one means the user has
        ' already chosen to stop.
        If aimsID <> Nothing Then
            If aimsID > 0 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("An aim with that name already exists", "Duplicate", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf aimsID < 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub 'have already been offered option to quit
            End If
        End If

        iOfs = 0
        If myRef = True Then 'get reference
            Dim myRfs As New QCAims.QCAims.StepReferences(pubSettings.FileName)
            Me.Cursor = Cursors.Default
            Dim Prompt As String = "Correction factors and aims will be copied to new tables. You have a choice with reference strip data:" & vbCrLf
            Prompt &= "Do you want to share the same reference strip with the selected code: " & orCode & "?" & vbCrLf & vbCrLf
            Prompt &= "Select Yes to share the same reference densities. Any later change to reference densities will affect both codes." & vbCrLf
            Prompt &= "Select No to copy the reference densities to a new table (default)." & vbCrLf
            Prompt &= "Select Cancel to quit."


            ' Yes keeps iRefID, so both aims point at one reference table. No saves a copy of the
            ' densities under refCode, which also becomes the code the offsets and the aim are
            ' stored with. Cancel quits with nothing written.
            Select Case MessageBox.Show(Prompt, "Reference strip", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.Cancel
                    Exit Sub
                Case DialogResult.Yes 'same ref
                Case DialogResult.No 'copy ref 
                    'enter on new code
                    Do
                        refCode = InputBox("Enter the code or click OK to accept the default (max 15 characters)", "Enter code", newCode)
                        If refCode = "" Then Exit Sub
                    Loop Until refCode.Length <= 15
                    orCode = refCode
                    refTable = myRfs.GetRefsByID(iRefID)
                    iRefID = myRfs.updateRefTable(refTable, 0, orCode, myOri)
                    myRfs = Nothing
                    If iRefID = 0 Then
                        MessageBox.Show("Cannot update Reference strips", "Duplicate", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
            End Select
            Me.Cursor = Cursors.WaitCursor


            ' Offsets are copied under the current orCode with id 0; a result of 0 stops the copy
            ' before the aim is written.
            If myNewRef > 0 Then
                Dim myNewOfs As New QCAims.QCAims.StepOffsets(pubSettings.FileName)
                Dim strOfsTable As DataTable
                strOfsTable = myNewOfs.GetOffsets(myNewRef)
                iOfs = myNewOfs.updateOffsetTable(strOfsTable, 0, orCode, myOri, iVarID)
                myNewOfs = Nothing
                If iOfs = 0 Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Cannot update Offsets", "Duplicate", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

        End If
        ' Uses aimData's adjustment id, which selectCode set for the selected aim.
        Dim X1 As Integer = copyAims.updateAim(strTable, 0, newCode, orCode, myOri, iVarID, iRefID, aimData.adjustmentID, iOfs, expDate, sComment)
        If X1 > 0 Then
            setupData()
            Me.Cursor = Cursors.Default

            MessageBox.Show("Aims copied to:" & newCode, "Aims copy", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Cursor = Cursors.Default

            MessageBox.Show("Cannot copy to:" & newCode, "Aims copy", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        copyAims = Nothing
    End Sub

    ''' <summary>
    ''' Default property, so Me("Enter") = False and Me("Cancel") = True set it. Setting it writes
    ''' the argument as btnEnterNewCode's text and, while True, disables strip type selection and
    ''' the code boxes; reading ignores the argument. Other code tests for the text 'Cancel' to
    ''' detect an entry in progress.
    ''' </summary>
    Default Property newAim(ByVal bText As String) As Boolean
        Get
            Return _newAim
        End Get
        Set(ByVal Value As Boolean)
            _newAim = Value

            Select Case _newAim
                Case False
                    btnEnterNewCode.Text = bText
                Case True
                    btnEnterNewCode.Text = bText
            End Select
            grpCSType.Enabled = Not Value
            txtNewCode.Enabled = Not _newAim
            txtNewAim.Enabled = Not _newAim
        End Set
    End Property
    Private _newAim As Boolean
    ''' <summary>
    ''' Acts as Enter or Cancel according to its text. Enter validates the code and strip type,
    ''' rejects an aim that already exists for the same name, strip and variant, builds empty or
    ''' shared tables, and opens the first step: reference densities for reference strips, the aim
    ''' grid otherwise. Cancel returns to the view tab and clears aimData.
    ''' </summary>
    Private Sub btnEnterNewCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnterNewCode.Click


        Dim arrAims As DataTable
        Dim drv As DataRowView


        If btnEnterNewCode.Text = "Cancel" Then
            If MessageBox.Show("Cancel new aim entry. Are you sure?", "Cancel new aim", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Me("Enter") = False
            TabControlViewAims.SelectedTab = TabPageViewAims
            aimData.clear()
            hideGroups(Nothing)
            RadioButtonAim.Checked = True
            RadioButtonAim.Enabled = True
            RadioButtonCFactors.Enabled = True
            hideGroups(GroupBoxAim)

            isLocked = True
            Exit Sub
        End If


        ' Clears the previous aim and lastAimsSource, so getAimData does not treat the new entry
        ' as an aim already loaded.
        aimData.clear()
        lastAimsSource = 0
        CheckBoxAverage.Checked = False
        CheckBoxAverage.Enabled = True
        If txtNewCode.Text = "" Then MessageBox.Show("Enter a code number after selecting control strip type", "No data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
        Dim drC As DataRowView = lstControlStripType.SelectedItem
        If IsNothing(drC) Then
            MessageBox.Show("Select control strip type", "No control strip type selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        aimData.csid = drC.Item("Index")
        drC = Nothing
        Me.Cursor = Cursors.WaitCursor

        aimData.code = txtNewCode.Text
        lblRefCode.Text = aimData.code
        ' An empty aim name takes the code; for example, code 123 with no name gives aim 123.
        If txtNewAim.Text = "" Then
            aimData.aim = txtNewCode.Text
            txtNewAim.Text = txtNewCode.Text
        Else
            aimData.aim = txtNewAim.Text
        End If

        'get variant id
        drv = lstVariants.SelectedItem
        If IsNothing(drv) Then
            aimData.variantID = 0
        Else
            aimData.variantID = drv.Item("Index")
        End If
        drv = Nothing


        If aimData.variantName <> "" Then
            lblVariant.Text = aimData.variantName
            lblVariant.Visible = True
            lblVariantPrompt.Visible = True

        Else
            lblVariant.Visible = False
            lblVariantPrompt.Visible = False
        End If
        Dim aimInfo As New QCAims.QCAims.AimsInfo(pubSettings.FileName)
        ' A count above 0 means an aim with the same name, strip and variant exists; both text
        ' boxes are cleared and nothing is built.
        Dim aimCount As Integer = aimInfo.countAims(aimData.aim, aimData.csid, aimData.variantID)
        aimInfo = Nothing
        If aimCount > 0 Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("The aim: " & aimData.aim & " is already defined." & vbCrLf & "Edit that aim, select another variant, or enter a new code.", "Duplicate aim", MessageBoxButtons.OK, MessageBoxIcon.Information)

            txtNewAim.Text = ""
            txtNewCode.Text = ""
            Exit Sub
        End If
        Dim myAimSteps As New QCAims.QCAims.StepAims(pubSettings.FileName)
        ' After newAimTable, the type, reference flag, enable tables and default expiry date are
        ' read from the same StepAims object.
        arrAims = myAimSteps.newAimTable(aimData.csid)

        aimData.npr = myAimSteps.NPR
        aimData.reference = myAimSteps.Reference
        EnableInputTable = myAimSteps.inputs
        EnableResultTable = myAimSteps.outputs
        txtExpiryDate.Text = myAimSteps.ExpiryDate.ToShortDateString()
        aimData.expiryDate = myAimSteps.ExpiryDate.Date
        Dim arrInputs As DataTable = myAimSteps.inputs
        myAimSteps = Nothing

        Dim arrRef As DataTable = Nothing
        Dim iRefID As Integer
        Dim arrOfsTable As DataTable = Nothing
        GroupBoxAim.Text = "Aim values for: " & aimData.code
        Dim bEnabRefSave As Boolean = False

        If aimData.reference = True Then
            Dim myRefs As New QCAims.QCAims.StepReferences(pubSettings.FileName)
            ' RefsID finds a reference table already stored for this code and strip. Yes shares it
            ' by storing its id. No keeps the values but sets refID to 0, so btnSaveAim writes
            ' them as a new table. Either way the existing densities are loaded and reference save
            ' is enabled.
            iRefID = myRefs.RefsID(aimData.code, aimData.csid)
            If iRefID > 0 Then
                Dim response As System.Windows.Forms.DialogResult = MessageBox.Show("Reference strip densities already exist for code: " & aimData.code & vbCrLf & vbCrLf & "Click Yes (recommended) to use and share these saved reference values for this aim." & vbCrLf & "NOTE: Altering shared references will affect other variants for this code." & vbCrLf & vbCrLf & "Click No to not share the saved reference values for this aim. A new table with the same values will be made." & vbCrLf & vbCrLf & "Click Cancel to quit.", "Reference densities exist", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Select Case response
                    Case System.Windows.Forms.DialogResult.Yes
                        aimData.refID = iRefID
                    Case System.Windows.Forms.DialogResult.No
                        aimData.refID = 0
                    Case Else
                        Me.Cursor = Cursors.Default
                        Exit Sub
                End Select
            End If

            If iRefID > 0 Then
                arrRef = myRefs.GetRefsByID(iRefID)
                bEnabRefSave = True
            Else
                arrRef = myRefs.newRefTable(aimData.csid)
            End If
            GroupBoxRef.Text = "Reference strip values for aim: " & aimData.aim
            GroupBoxCFactors.Text = "Correction factors for aim: " & aimData.aim
            aimData.refTable = arrRef
            myRefs = Nothing
            InputGridRefs.Initialize(arrRef, EnableInputTable, aimData.npr, "Parameter", GroupBoxRef.Height - 20, False)
            getAdjustment(aimData.csid, Nothing)

            Dim myOfs As New QCAims.QCAims.StepOffsets(pubSettings.FileName)
            ' Correction factors already stored for the code, strip and variant become the
            ' starting values; otherwise an empty table is built. arrOfsTable stays Nothing for
            ' non-reference strips, which hides the factor grid below.
            Dim arrLocOfs As DataTable = myOfs.GetOffsets(aimData.code, aimData.csid, aimData.variantID)
            If arrLocOfs.Rows.Count = 0 Then
                arrOfsTable = myOfs.newOffsetsTable(aimData.csid)
            Else
                arrOfsTable = arrLocOfs
            End If
            myOfs = Nothing
            aimData.ofsTable = arrOfsTable

            setRadioButtons(RadioButtonRefs, False, aimData.reference)
            hideGroups(GroupBoxRef)
        Else
            setRadioButtons(RadioButtonAim, False, aimData.reference)
            hideGroups(GroupBoxAim)
            InputGridAim.Visible = False
            MessageBox.Show("No reference values or factors are input for this control type" & vbCrLf & "Results are calculated from test values compared to the aim." & vbCrLf & "The aim needs to be entered.", "No reference required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LabelInstructions.Text = "Aim entered directly"

        End If
        aimData.aimTable = arrAims
        ' Marks a new entry as in progress: the button becomes Cancel, and the strip type and code
        ' boxes are disabled.
        Me("Cancel") = True

        If Not IsNothing(arrOfsTable) Then
            InputGridCorrFactors.Initialize(arrOfsTable, EnableInputTable, "Parameter", GroupBoxCFactors.Height - 20)
            chkCorrectionFactors.Checked = True
        Else
            InputGridCorrFactors.Visible = False
            chkCorrectionFactors.Checked = False
        End If

        'show aims
        If Not IsNothing(arrAims) Then
            InputGridAim.Initialize(aimData.aimTable, EnableResultTable, Nothing, Nothing, "Parameter", False, GroupBoxAim.Height - 20)
            InputGridAim.Visible = True
        Else
            InputGridAim.Visible = False
        End If
        chkShowDetails.Checked = True
        ' Unlocks the grids so new values can be typed; the isLocked setter still keeps the aim
        ' grid read-only for reference aims, whose aim is calculated.
        isLocked = False

        ' Reference aims start in the reference grid, with save enabled only when existing
        ' densities were loaded. Direct aims start in the aim grid with Enter bound to save.
        If aimData.reference Then
            Me.ActiveControl = InputGridRefs
            btnSaveRefs.Enabled = bEnabRefSave
            InputGridRefs.activateCell()
        Else
            InputGridAim.Select()
            AcceptButton = btnSaveAim
        End If
        Me.Cursor = Cursors.Default
        Me.Activate()
    End Sub
    ''' <summary>
    ''' Sets which wizard steps can be chosen and checks rb. With bAllowPrevious, the steps before
    ''' rb stay open for reference aims; for example, rb CFactors with isRef enables Refs and
    ''' CFactors but disables Aim. Without it, only rb is enabled. With rb Nothing, a reference aim
    ''' opens all steps, the adjustment step only when listAdjustments contains the strip id; a
    ''' direct aim enables and checks only Aim.
    ''' </summary>
    Private Sub setRadioButtons(ByVal rb As RadioButton, ByVal bAllowPrevious As Boolean, ByVal isRef As Boolean)

        GroupBoxRButtons.Enabled = True
        If Not IsNothing(rb) Then
            If bAllowPrevious = True Then
                Select Case rb.Name
                    Case RadioButtonRefs.Name
                        If isRef = True Then RadioButtonRefs.Enabled = True
                        RadioButtonCFactors.Enabled = False
                        RadioButtonAim.Enabled = False
                    Case RadioButtonCFactors.Name
                        If isRef = True Then
                            RadioButtonRefs.Enabled = True
                            RadioButtonCFactors.Enabled = True
                        End If

                        RadioButtonAim.Enabled = False
                    Case RadioButtonAFactors.Name

                    Case RadioButtonAim.Name
                        If isRef = True Then
                            RadioButtonRefs.Enabled = True
                            RadioButtonCFactors.Enabled = True
                        End If
                End Select
            Else
                RadioButtonRefs.Enabled = False
                RadioButtonCFactors.Enabled = False
                RadioButtonAim.Enabled = False
                RadioButtonAFactors.Enabled = False
            End If
            ' Checking rb fires its CheckedChanged handler, which shows the matching group box.
            rb.Enabled = True
            rb.Checked = True
        Else
            'set all visible and enabled
            'set selected to aim
            If isRef = True Then
                RadioButtonRefs.Enabled = True
                RadioButtonCFactors.Enabled = True
                If listAdjustments.Contains(aimData.csid) Then RadioButtonAFactors.Enabled = True Else RadioButtonAFactors.Enabled = False
            Else
                RadioButtonRefs.Enabled = False
                RadioButtonCFactors.Enabled = False
                RadioButtonAFactors.Enabled = False
                RadioButtonAim.Checked = True
            End If
            RadioButtonAim.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes nothing to the database: it checks the reference grid and the expiry date, closes the
    ''' averaging form, then moves to the correction factor step. The values stay in
    ''' aimData.refTable until btnSaveAim.
    ''' </summary>
    Private Sub btnSaveRefs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveRefs.Click
        If InputGridRefs.CheckInput = False Then
            MessageBox.Show("Enter all the data required", "Insufficient data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If IsDate(txtExpiryDate.Text) = False Then
            MessageBox.Show("The expiry date is invalid", "Incorrect data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtExpiryDate.Select()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        If Not myAvForm Is Nothing Then


            If Not myAvForm.IsDisposed Then
                myAvForm.Close()
                myAvForm.Dispose()
            End If

        End If
        Me("Cancel") = True
        setRadioButtons(RadioButtonCFactors, True, True)

        InputGridCorrFactors.activateCell()
        AcceptButton = btnSaveFactors
        CheckBoxAverage.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' With no adjustment sources it calculates the aim at once. Otherwise it opens the adjustment
    ''' step with the checkbox cleared, and btnSaveAdjustment then runs calcAim.
    ''' </summary>
    Private Sub btnSaveFactors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFactors.Click

        ComboBoxVariants.Visible = False
        If RadioButtonAFactors.Visible = False Then
            calcAim()
        Else
            chkAdustment.Checked = False
            setRadioButtons(RadioButtonAFactors, True, True)
            AcceptButton = btnSaveAdjustment
        End If

    End Sub
    ''' <summary>
    ''' Combines the reference densities with correction factors and, when chosen, an adjustment
    ''' table, then passes the result and a copy of aimData.aimTable to CSSpecs.CalcResult. The
    ''' result lands in aimCalcTable, and InputGridAim_VisibleChanged copies it into aimTable when
    ''' the aim step is shown.
    ''' </summary>
    Public Sub calcAim()
        ' A ticked adjustment box needs a selected adjustment before anything is calculated.
        If chkAdustment.Checked = True Then
            If IsNothing(cmbAdjustment.SelectedValue) Then
                MessageBox.Show("No adjustment factor selected", "Adjustment factor", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        End If
        Dim myAims As New QCAims.QCAims.StepAims(pubSettings.FileName)
        Dim myAdjustID As Integer?
        Dim arrResult As DataTable = Nothing
        myAdjustID = cmbAdjustment.SelectedValue
        ' Example: a ticked adjustment with id 4 and correction factors on gives AddTables(ref,
        ' offsets, adjustment). With correction factors off, the reference table is used alone and
        ' the adjustment table is only loaded. Unticked, adjustmentID becomes Nothing.
        If chkAdustment.Checked = True AndAlso myAdjustID.HasValue Then
            aimData.adjustmentID = myAdjustID
            Dim myAdjustTable As New QCAims.QCAims.AdjustmentSource(pubSettings.FileName)
            aimData.adjTable = myAdjustTable.getAdjustmentTable(myAdjustID, aimData.csid)
            If chkCorrectionFactors.Checked = True Then
                arrResult = myAims.AddTables(aimData.refTable, aimData.ofsTable, aimData.adjTable)
            Else
                arrResult = aimData.refTable
            End If
        Else
            aimData.adjustmentID = Nothing
            If chkCorrectionFactors.Checked = True Then
                arrResult = myAims.AddTables(aimData.refTable, aimData.ofsTable)
            Else
                arrResult = aimData.refTable
            End If
        End If
        myAims = Nothing
        ' The calculation writes into a copy, so aimTable keeps the previous values until the
        ' difference is detected.
        aimData.aimCalcTable = aimData.aimTable.Copy
        Try
            Dim myCS As New QCControlStrips.ControlStrips.CSSpecs(pubSettings.FileName, aimData.csid)

            myCS.CalcResult(arrResult, aimData.aimCalcTable)
            myCS = Nothing

        Catch exp As Exception
            MessageBox.Show("Aims error: AW1455", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        setRadioButtons(RadioButtonAim, True, True)
        AcceptButton = btnSaveAim
    End Sub
    ''' <summary>
    ''' Ignored while locked. Otherwise the combo follows the box, and the aim step is disabled
    ''' until the aim is recalculated.
    ''' </summary>
    Private Sub chkAdustment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdustment.CheckedChanged
        If isLocked = True Then Exit Sub
        cmbAdjustment.Enabled = chkAdustment.Checked
        RadioButtonAim.Enabled = False
    End Sub

    Private Sub btnSaveAdjustment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAdjustment.Click
        calcAim()
    End Sub

    ''' <summary>
    ''' Writes everything for the aim in order: the reference table, the correction factors, the aim
    ''' record, then its steps under the id updateAim returns. New tables are written with id 0, and
    ''' their returned ids are kept in aimData so the aim record points at them.
    ''' </summary>
    Private Sub btnSaveAim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAim.Click
        If InputGridAim.CheckInput = False Then
            MessageBox.Show("Invalid aim", "Invalid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'all info is valid so save data or do nothing
        btnSaveAim.Enabled = False
        Dim myAims As New QCAims.QCAims.StepAims(pubSettings.FileName)
        Dim aimID As Integer
        Dim aimResult As Integer
        Dim orNPR As String
        If aimData.reference = True Then
            Dim myRefs As New QCAims.QCAims.StepReferences(pubSettings.FileName)
            If aimData.refID > 0 Then
                Dim arrRefData As DataTable = InputGridRefs.inputDataSource
                myRefs.updateRefTable(aimData.refTable, aimData.refID, aimData.code, aimData.csid)
            Else
                aimData.refID = myRefs.updateRefTable(aimData.refTable, 0, aimData.code, aimData.csid)
            End If
            If chkCorrectionFactors.Checked = True Then
                Dim myOfs As New QCAims.QCAims.StepOffsets(pubSettings.FileName)
                If aimData.ofsID > 0 Then

                    myOfs.updateOffsetTable(aimData.ofsTable, aimData.ofsID, aimData.code, aimData.csid, aimData.variantID)
                Else
                    aimData.ofsID = myOfs.updateOffsetTable(aimData.ofsTable, 0, aimData.code, aimData.csid, aimData.variantID)
                End If
            Else
                ' Without correction factors the aim stores no offset id.
                aimData.ofsID = 0
            End If
        End If
        orNPR = aimData.npr
        ' An invalid expiry text keeps the date already held in aimData.
        If IsDate(txtExpiryDate.Text) Then aimData.expiryDate = CDate(txtExpiryDate.Text)
        aimResult = myAims.updateAim(aimData.aimTable, aimData.aimsSourceID, aimData.aim, aimData.code, aimData.csid, aimData.variantID, aimData.refID, aimData.adjustmentID, aimData.ofsID, aimData.expiryDate, "")
        ' updateAim has already told the user why it failed.
        If aimResult <= 0 Then
            btnSaveAim.Enabled = True
            Exit Sub
        End If
        aimID = myAims.UpdateAimSteps(aimData.aimTable, aimResult)

        ' The saved id is remembered, so when the tab change runs selectTab the view tab reselects
        ' the saved aim through findCodeLV.
        startAimSourceID = aimResult
        Me("Enter") = False
        chkAllCodes.Checked = False
        txtNewCode.Text = ""
        txtNewAim.Text = ""
        lblAimMessage.Text = "Aim saved"
        setupData()
        isLocked = True
        AcceptButton = Nothing
        chkShowDetails.Checked = False

        TabControlViewAims.SelectedTab = TabPageViewAims
    End Sub

    ''' <summary>
    ''' Selects the list item whose id is aimsSourceID, loading it through selectCode only if it is
    ''' not the current aim, and returns its position. Example: a match on the third item returns 2;
    ''' no match returns the item count and selects nothing.
    ''' </summary>
    Public Function findCodeLV(ByVal aimsSourceID As Integer, ByVal eqid As Integer) As Integer
        findCodeLV = 0
        For Each item As myListViewItem In ListViewAims.Items
            If item.aimsSourceID = aimsSourceID Then
                If aimsSourceID <> aimData.aimsSourceID Then
                    selectCode(aimsSourceID, item.Text, item.NPR, eqid)
                End If
                item.Selected = True
                item.EnsureVisible()
                Exit Function
            End If
            findCodeLV = findCodeLV + 1
        Next
    End Function

    ''' <summary>
    ''' Returns False at the first required cell that is null or empty. Grid column c is checked
    ''' against enable column c - 1, so the first grid column is never checked, and the enable table
    ''' needs at least as many rows as the grid.
    ''' </summary>
    Private Function VerifyDataVGrid(ByVal dgv As DataGridView, ByVal arrlocEnable As DataTable) As Boolean
        Dim i As Integer
        Dim c As Integer
        Dim vCell As DataGridViewCell

        VerifyDataVGrid = True
        For i = 0 To dgv.Rows.Count - 1
            For c = 1 To dgv.Columns.Count - 1
                vCell = dgv.Rows(i).Cells(c)
                If CBool(arrlocEnable.Rows(i).Item(c - 1)) Then
                    If IsDBNull(vCell.Value) Then VerifyDataVGrid = False : Exit Function
                    If CStr(vCell.Value) = "" Then VerifyDataVGrid = False : Exit Function
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Shows or hides the factor grid and blocks the aim step until the aim is recalculated.
    ''' </summary>
    Private Sub chkCorrectionFactors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCorrectionFactors.CheckedChanged
        InputGridCorrFactors.Visible = chkCorrectionFactors.Checked
        RadioButtonAim.Enabled = False
    End Sub

    ''' <summary>
    ''' Each step handler acts only for the newly checked button, showing its group box and
    ''' instruction text.
    ''' </summary>
    Private Sub RadioButtonRefs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRefs.CheckedChanged
        If RadioButtonRefs.Checked = False Then Exit Sub
        hideGroups(GroupBoxRef)
        LabelInstructions.Text = "Densities of the supplied reference strip"
    End Sub

    ''' <summary>
    ''' The change-variant menu item is offered only while the grids are unlocked.
    ''' </summary>
    Private Sub RadioButtonCFactors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCFactors.CheckedChanged
        If RadioButtonCFactors.Checked = False Then Exit Sub
        hideGroups(GroupBoxCFactors)
        If isLocked = True Then
            ComboBoxVariants.Visible = False
            ChangeVariantForSelectedAimToolStripMenuItem.Visible = False
        Else
            ChangeVariantForSelectedAimToolStripMenuItem.Visible = True
        End If
        LabelInstructions.Text = "Correction factors are added to reference strip densities"
    End Sub

    Private Sub RadioButtonAim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAim.CheckedChanged
        If RadioButtonAim.Checked = False Then Exit Sub
        hideGroups(GroupBoxAim)
        If aimData.reference Then
            LabelInstructions.Text = "Aim calculated from reference strip densities and correction factors"
        Else
            LabelInstructions.Text = "Aim entered directly"
        End If
    End Sub

    Private Sub RadioButtonAFactors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAFactors.CheckedChanged
        If RadioButtonAFactors.Checked = False Then Exit Sub
        hideGroups(GroupBoxAdjustment)
        LabelInstructions.Text = "Adjustment factors are added to the correction factors"

    End Sub
    ''' <summary>
    ''' Hides every detail group, then shows gpShow if one is given. Showing one also calls
    ''' ShowDetails(True), which loads details only when chkShowDetails is ticked.
    ''' </summary>
    Private Sub hideGroups(ByVal gpShow As GroupBox)
        For Each g As GroupBox In groupBoxes
            g.Visible = False
        Next
        If Not IsNothing(gpShow) Then
            gpShow.Visible = True
            ShowDetails(True)
        Else
            ShowDetails(False)
        End If
    End Sub
    ''' <summary>
    ''' isLocked takes the opposite of the button's checked state, and the setter writes that state
    ''' back to the button.
    ''' </summary>
    Private Sub ToolStripButtonLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLock.Click
        isLocked = Not ToolStripButtonLock.Checked

    End Sub
    Private _isLocked As Boolean
    ''' <summary>
    ''' Setting this switches the input grids and save controls between read-only and editable
    ''' together. The aim grid of a reference aim stays read-only in both states because that aim
    ''' comes from calcAim. Unlocking enables cmbAdjustment only when chkAdustment is ticked.
    ''' </summary>
    Public Property isLocked() As Boolean
        Get
            Return _isLocked
        End Get
        Set(ByVal v As Boolean)
            _isLocked = v
            ToolStripButtonLock.Checked = v
            InputGridCorrFactors.Enabled = True
            InputGridCorrFactors.dgvInput.ReadOnly = v
            InputGridRefs.Enabled = True
            InputGridRefs.dgvInput.ReadOnly = v
            chkAdustment.Enabled = Not v
            InputGridAim.ClearSelection()
            InputGridAim.Enabled = True
            If aimData.reference = True Then
                InputGridAim.dgvInput.ReadOnly = True
            Else
                InputGridAim.dgvInput.ReadOnly = v
            End If
            CutToolStripButton.Enabled = Not v
            chkCorrectionFactors.Enabled = Not v
            btnSaveAdjustment.Enabled = Not v
            If v = False Then
                cmbAdjustment.Enabled = chkAdustment.Checked

                ComboBoxVariants.Visible = False
            Else
                cmbAdjustment.Enabled = Not v
            End If
            btnSaveFactors.Enabled = Not v
            btnSaveRefs.Enabled = Not v
            btnSaveAim.Enabled = Not v
            txtExpiryDate.ReadOnly = v
            If v = False Then
                ToolStripButtonLock.Text = "Unlocked"
                ToolStripButtonLock.Image = My.Resources.UNLocked1
            Else
                ToolStripButtonLock.Text = "Locked"
                ToolStripButtonLock.Image = My.Resources.Locked1
            End If
        End Set
    End Property
    Private Sub ToolStripButtonDensitometer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDensitometer.Click
        InputGridRefs.COMShow()
    End Sub
    Public Delegate Sub SetTextCallback()
    ''' <summary>
    ''' Calls from another thread go through Invoke, so the buttons are changed on the form's own
    ''' thread.
    ''' </summary>
    Private Sub EnableRefSave()
        If Me.btnSaveAim.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf EnableRefSave)
            Me.Invoke(d)
        Else
            btnSaveAim.Enabled = True
            btnSaveRefs.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Opens on an existing aim; selectTab reselects aimsSourceID and eqid once the form has
    ''' loaded.
    ''' </summary>
    Public Sub New(ByVal bNew As Boolean, ByVal aimsSourceID As Integer, ByVal eqid As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNew = bNew
        startAimSourceID = aimsSourceID
        startEquipmentID = eqid

    End Sub
    ''' <summary>
    ''' Opens with ctyp, which preselects a strip type radio button when the new aim tab is shown.
    ''' </summary>
    Public Sub New(ByVal bNew As Boolean, ByVal ctyp As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNew = bNew
        cStartTyp = ctyp
    End Sub
    Public Sub New(ByVal bNew As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNew = bNew

    End Sub

    Private Sub ListViewAims_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAims.ColumnClick
        ' Determine whether the column is the same as the last column clicked.

        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.ListViewAims.Sort()

    End Sub

    ''' <summary>
    ''' Each change relocks the grids and hides the variant combo. Selecting an item loads its aim
    ''' through selectCode, and deselecting disables the details checkbox. Nothing happens during
    ''' isLoading.
    ''' </summary>
    Private Sub ListViewAims_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewAims.ItemSelectionChanged
        Static lastSelectedItem As ListViewItem
        If isLoading = True Then Exit Sub
        isLocked = True
        ComboBoxVariants.Visible = False
        Application.DoEvents()
        If e.IsSelected = True Then
            Dim iID As Integer = CType(e.Item, myListViewItem).aimsSourceID
            lastSelectedItem = e.Item
            selectCode(iID, e.Item.Text, CType(e.Item, myListViewItem).NPR)
            chkShowDetails.Enabled = True
        Else
            chkShowDetails.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' frmAimsCalculate is shown with fixErrors True and the selected aim id; the all-aims item
    ''' below uses fixErrors False and id 0.
    ''' </summary>
    Private Sub RecalculateSelectedAimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateSelectedAimToolStripMenuItem.Click
        If aimData.aimsSourceID = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        frmAimsCalculate.fixErrors = True
        frmAimsCalculate.aimID = aimData.aimsSourceID
        frmAimsCalculate.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RecalculateAllAimsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateAllAimsToolStripMenuItem.Click
        If MessageBox.Show("Proceeding will check and recalculate and re-save aims that require updating." & vbCrLf & "Do this if definitions have changed during an upgrade or you believe any aims are incorrect." & vbCrLf & "Are you sure?", "Recalculate", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            frmAimsCalculate.fixErrors = False
            frmAimsCalculate.aimID = 0
            frmAimsCalculate.ShowDialog()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        InputGridRefs.ClearGrid()
    End Sub

    ''' <summary>
    ''' Runs before the tick changes, so setting e.NewValue back to e.CurrentValue cancels a share
    ''' change that UpdateShareTable refused. e.NewValue converts to the Boolean chk: Checked gives
    ''' True and Unchecked gives False.
    ''' </summary>
    Private Sub lstEquipment_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstEquipment.ItemCheck
        If isLoading = True Then Exit Sub
        'UPDATE THE SHARE TABLES
        Me.Cursor = Cursors.WaitCursor
        If e.NewValue <> e.CurrentValue Then
            Dim bolTest As Boolean = shareAim(e.Index, e.NewValue)
            If bolTest = False Then e.NewValue = e.CurrentValue
        End If
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub lstEquipment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEquipment.SelectedIndexChanged
    End Sub

    Private Sub chkShowDetails_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        ShowDetails(chkShowDetails.Checked)
    End Sub
    ''' <summary>
    ''' Turning details on needs both the argument and the ticked checkbox. Otherwise the checkbox
    ''' is cleared, which fires chkShowDetails_CheckedChanged and calls this again with False.
    ''' </summary>
    Private Sub ShowDetails(ByVal bSet As Boolean)
        If bSet = True And chkShowDetails.Checked = True Then
            getAimData()
            GroupBoxRButtons.Visible = True
            ToolStripButtonDensitometer.Enabled = True
            GroupBoxInstructions.Visible = True

        Else
            chkShowDetails.Checked = False
            GroupBoxRButtons.Visible = False
            GroupBoxInstructions.Visible = False
            ToolStripButtonDensitometer.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' When the aim grid appears while unlocked, any cell that differs between aimCalcTable and
    ''' aimTable, compared as text, causes aimTable to be replaced with a copy of the calculated
    ''' table and shown again. The row loop relies on both tables having the same rows and columns,
    ''' as aimCalcTable was copied from aimTable.
    ''' </summary>
    Private Sub InputGridAim_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputGridAim.VisibleChanged

        If InputGridAim.Visible = False Then Exit Sub
        If isLocked Then Exit Sub
        If IsNothing(aimData.aimCalcTable) Then Exit Sub
        Dim x As Integer
        Dim isDiff As Boolean = False
        For x = 0 To aimData.aimCalcTable.Rows.Count - 1
            For Each myCol As DataColumn In aimData.aimCalcTable.Columns
                If aimData.aimCalcTable.Rows(x).Item(myCol.ColumnName).ToString() <> aimData.aimTable.Rows(x).Item(myCol.ColumnName).ToString() Then
                    isDiff = True
                    Exit For
                End If
            Next
        Next
        If isDiff Then
            lblAimMessage.Text = "Aim has been recalculated: Press save to store it."
            aimData.aimTable = aimData.aimCalcTable.Copy()
            InputGridAim.updateDataSource(aimData.aimTable)
        End If
    End Sub

    ''' <summary>
    ''' Selecting an editable factor cell enables its save button, and any selection blocks the aim
    ''' step until the aim is recalculated.
    ''' </summary>
    Private Sub InputGridCorrFactors_selectionChanged(ByVal row As Integer, ByVal col As Integer, ByVal enable As Boolean) Handles InputGridCorrFactors.selectionChanged
        If enable Then
            btnSaveFactors.Enabled = True
        End If
        RadioButtonAim.Enabled = False
    End Sub

    ''' <summary>
    ''' A selection enables reference save only when the cell is editable, and opens the averaging
    ''' form when averaging is ticked and enabled.
    ''' </summary>
    Private Sub InputGridRefs_selectionChanged(ByVal row As Integer, ByVal col As Integer, ByVal enable As Boolean) Handles InputGridRefs.selectionChanged
        InputData(enable)
        RadioButtonAim.Enabled = False
        If CheckBoxAverage.Enabled = True Then
            If CheckBoxAverage.Checked = True Then
                If enable Then
                    loadAvForm()
                End If
            End If
        End If

    End Sub
    Private Delegate Sub loadAvFormCallBack()
    ''' <summary>
    ''' Reuses the averaging form unless it has been disposed, passes it the reference table, then
    ''' clears the grid and refocuses it; the averaged values come back through averageTable.
    ''' </summary>
    Private Sub loadAvForm()
        If Me.InvokeRequired Then
            Dim d As New loadAvFormCallBack(AddressOf loadAvForm)
            Me.Invoke(d)
        Else
            If myAvForm Is Nothing OrElse myAvForm.IsDisposed = True Then
                myAvForm = New frmInputAv(EnableInputTable)
            End If
            myAvForm.inputs.add(aimData.refTable)
            myAvForm.Show()
            InputGridRefs.ClearGrid()
            Me.ActiveControl = InputGridRefs
            InputGridRefs.Select()
            InputGridRefs.activateCell()
            myAvForm.BringToFront()
        End If
    End Sub
    Private WithEvents myAvForm As frmInputAv
    ''' <summary>
    ''' Nothing means averaging was abandoned, so the grid is cleared and reference save disabled.
    ''' Otherwise non-null cells of dt overwrite refTable at the same row and column, so dt needs at
    ''' least refTable's rows and columns. Averaging stays disabled after a successful return.
    ''' </summary>
    Private Sub myAvForm_averageTable(ByVal dt As System.Data.DataTable) Handles myAvForm.averageTable
        CheckBoxAverage.Enabled = False
        If dt Is Nothing Then
            InputGridRefs.ClearGrid()
            InputData(False)
            CheckBoxAverage.Enabled = True
            Exit Sub
        End If

        For i As Integer = 0 To aimData.refTable.Rows.Count - 1
            For j As Integer = 0 To aimData.refTable.Columns.Count - 1
                If Not IsDBNull(dt.Rows(i)(j)) Then aimData.refTable.Rows(i)(j) = dt.Rows(i)(j)

            Next
        Next
        InputGridRefs.inputDataSource = aimData.refTable
        InputData(True)
    End Sub

    ''' <summary>
    ''' Sets reference save, possibly from another thread; the Boolean is passed through Invoke as a
    ''' one-element argument array.
    ''' </summary>
    Private Sub InputData(ByVal enabled As Boolean)
        If Me.InvokeRequired Then
            Dim d As New CheckInputCallBack(AddressOf InputData)
            Dim e As Object() = New Object() {enabled}
            Me.Invoke(d, e)
        Else
            btnSaveRefs.Enabled = enabled
        End If
    End Sub

    Private Sub chkAllCodes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllCodes.CheckedChanged
        If isLoading = True Then Exit Sub
    End Sub

    ''' <summary>
    ''' Offers the strip's other variants that this aim name does not already use, keeping the
    ''' current variant. Rows are marked deleted, so the default view's count leaves them out. The
    ''' handler is removed before it is added, so it stays attached once however often the menu is
    ''' used.
    ''' </summary>
    Private Sub ChangeVariantForSelectedAimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeVariantForSelectedAimToolStripMenuItem.Click
        If chkCorrectionFactors.Checked = False Then Exit Sub
        Dim arrAvail As DataTable = myDataAims.getVariants(aimData.csid)
        'remove variants that already exist for that aim name
        Dim myCountAims As New QCAims.QCAims.AimsInfo(pubSettings.FileName)
        For Each vRow As QCAims.dsVariants.ControlStripVariantsRow In arrAvail.Rows
            If vRow.Index <> aimData.variantID Then
                If myCountAims.countAims(aimData.aim, aimData.csid, vRow.Index) > 0 Then
                    vRow.Delete()
                End If
            End If
        Next
        If arrAvail.DefaultView.Count = 0 Then Exit Sub
        ComboBoxVariants.DisplayMember = "Name"
        ComboBoxVariants.ValueMember = "Index"
        ComboBoxVariants.DataSource = arrAvail
        ComboBoxVariants.Text = lblVariant.Text
        ComboBoxVariants.Visible = True
        RemoveHandler ComboBoxVariants.SelectedIndexChanged, AddressOf ComboBoxVariants_SelectedIndexChanged
        AddHandler ComboBoxVariants.SelectedIndexChanged, AddressOf ComboBoxVariants_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Only a numeric selected value changes aimData.variantID and the variant label; btnSaveAim
    ''' then stores that variant with the aim.
    ''' </summary>
    Private Sub ComboBoxVariants_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNumeric(ComboBoxVariants.SelectedValue) Then
            aimData.variantID = CInt(ComboBoxVariants.SelectedValue)
            lblVariant.Text = ComboBoxVariants.Text

        End If
    End Sub
    ''' <summary>
    ''' Recalculates the selected aim through calcAims and shows any offset error text it returns.
    ''' </summary>
    Private Sub btnRecalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ListViewAims.SelectedItems.Count = 0 Or aimData.aimsSourceID = 0 Then
            MessageBox.Show("Select Code first", "No selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim recalc As New QCAims.QCAims.calcAims(pubSettings.FileName)
        Dim offsetError As String = ""
        recalc.reCalculateAim(aimData.aimsSourceID, offsetError)
        If offsetError.Length > 0 Then
            MessageBox.Show(offsetError)
        End If

    End Sub
    ''' <summary>
    ''' The grid's Cleared event empties it and disables reference save until new values are
    ''' entered.
    ''' </summary>
    Public Sub InputGridRefsclear_click() Handles InputGridRefs.Cleared
        InputGridRefs.ClearGrid()
        btnSaveRefs.Enabled = False
    End Sub
End Class
