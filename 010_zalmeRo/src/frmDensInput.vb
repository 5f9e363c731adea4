' Lets a user enter one set of control strip densities or chemistry values for a piece of
' equipment, see the calculated results, and save them. A constructor only stores IDs. The Load
' handler creates the three grids, then DataSetup loads a dataInput1 object and binds its input,
' calculation and result tables to them before labels and lock state are filled in. Grid selection
' changes, inversion and code changes lead to InputData, which recalculates through the shared
' locDataInput and enables Save and Next. SaveData checks the date and the grids, writes the
' comment and date into locDataInput, saves, and raises SaveUpdate; Next then starts a new entry
' in the same form.
Option Strict On

Imports InputGrid

Public Class frmDensInput
#Region "variables"
    ''' <summary>
    ''' Holds the loaded record and its tables; DataSetup replaces it on load and after each Next,
    ''' and the calculation, save and code-change methods read it.
    ''' </summary>
    Private locDataInput As dataInput1
    Private locCsid As Integer
    Private locEQID As Integer
    Private locAimID As Integer
    Private iOrigAimID As Integer
    ''' <summary>
    ''' Zero means a new entry; a positive value makes DataSetup load that existing record, enables
    ''' the results group and starts the form locked. btnNext_Click sets it back to 0 so the next
    ''' DataSetup creates a new entry.
    ''' </summary>
    Private locMonID As Integer = 0

    ''' <summary>
    ''' Raised after a successful DataSave, with the equipment ID, the control strip ID reported by
    ''' locDataInput, and whether the chart box is ticked.
    ''' </summary>
    Public Event SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer, ByVal bChart As Boolean)

    Public Delegate Sub SetCOMCallback(ByVal sData(,) As String)

    Dim tEnableInput As DataTable
    Dim tEnableResult As DataTable
    Dim arrLimits(,) As Int16
    Dim scsNPR As String
    Dim stringLabName As String

    ''' <summary>
    ''' Date in the text box when the form opened: now for a new entry, the stored date for an
    ''' existing one. txtDateTime_LostFocus puts it back when the typed text is not a date.
    ''' </summary>
    Dim dateOriginal As Date

    Dim selectedCode As String
    Private WithEvents mnuCodes As ToolStripItem

    ''' <summary>
    ''' These grids are created in the Load handler, so they are Nothing until Load runs; DataSetup
    ''' and tableSetup depend on them existing.
    ''' </summary>
    Friend WithEvents InputGridInputDens As InputGrid.InputGridCOM
    Friend WithEvents ResultGridResults As InputGrid.InputGridResult
    Friend WithEvents ResultGridCalcs As InputGrid.InputGridResult
#End Region

#Region "Setup"
    ''' <summary>
    ''' Opens the form for a new entry: MonID is passed as 0, which disables the edit toggle and
    ''' makes DataSetup build a new record from the equipment, control strip and aim IDs. The chart
    ''' box is hidden when chartShown is True.
    ''' </summary>
    Public Sub New(ByVal labName As String, ByVal EqID As Integer, ByVal csid As Integer, _
                    ByVal AimID As Integer, ByVal lastDate As Date?, ByVal chartShown As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        locCsid = csid
        chkChart.Visible = Not chartShown
        SetupVariables(labName, EqID, AimID, 0, lastDate)

    End Sub
    ''' <summary>
    ''' Opens an existing monitoring record when MonID is positive; a MonID of 0 gives the same
    ''' result as the other constructor.
    ''' </summary>
    Public Sub New(ByVal labName As String, ByVal EqID As Integer, ByVal csid As Integer, _
                            ByVal AimID As Integer, ByVal MonID As Integer, ByVal lastDate As Date?, _
                            ByVal chartShown As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        locCsid = csid
        chkChart.Visible = Not chartShown
        SetupVariables(labName, EqID, AimID, MonID, lastDate)

    End Sub

    ''' <summary>
    ''' Only stores the IDs for Load and DataSetup; no data is read here. Assigning lastMonDate runs
    ''' the property setter, which writes lblLastResult, so this must run after InitializeComponent.
    ''' </summary>
    Private Sub SetupVariables(ByVal labName As String, ByVal EqID As Integer, ByVal AimID As Integer, ByVal MonID As Integer, ByVal lastDate As Date?)
        Me.Cursor = Cursors.WaitCursor
        ' Locking and unlocking is offered only for an existing record.
        If MonID = 0 Then
            tsbEdit.Enabled = False
        Else
            tsbEdit.Enabled = True
        End If
        lastMonDate = lastDate


        locEQID = EqID
        iOrigAimID = AimID
        locAimID = AimID
        locMonID = MonID
        stringLabName = labName

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "form interface"

    Private Sub frmDensInput_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    ''' <summary>
    ''' Disposes the input grid. Load's early Close after a failed DataSetup also reaches this, and
    ''' by then the grid already exists.
    ''' </summary>
    Private Sub frmDensInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        InputGridInputDens.Dispose()
    End Sub

    ''' <summary>
    ''' True while Load runs and while tsbInvert_Click inverts values. InputGrid1_selectionChanged
    ''' ignores events during that time, and SetEditMode does not recalculate, so filling or
    ''' inverting the grid does not call InputData over and over.
    ''' </summary>
    Private isLoading As Boolean
    Private Sub frmDensInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isLoading = True
        Cursor = Cursors.WaitCursor

        ' The grid is built with the shared settings, and its Inverted event is wired by hand; it
        ' must exist before DataSetup sizes and initializes it.
        InputGridInputDens = New InputGrid.InputGridCOM(modMain.pubSettings)
        AddHandler InputGridInputDens.Inverted, AddressOf InputGridInputDens_Inverted
        grpInput.Controls.Add(InputGridInputDens)

        'result and calc grids
        ResultGridResults = New InputGrid.InputGridResult
        grpResults.Controls.Add(ResultGridResults)
        ResultGridCalcs = New InputGrid.InputGridResult
        grpResults.Controls.Add(ResultGridCalcs)

        ' Results show at once only for an existing record; for a new entry InputData enables the
        ' group after the first calculation.
        If locMonID > 0 Then
            grpResults.Enabled = True
        Else
            grpResults.Enabled = False
        End If
        ToolTip1.SetToolTip(InputGridInputDens, "Enter densities here")

        'display the logo insted of the usual dialog icon
        Icon = My.Resources.ControlStrips1

        'clear label fields
        lblDateOffset.Text = ""

        lblInstructions.ForeColor = System.Drawing.Color.Blue
        ' A height of 0 leaves the height unlimited, so long instructions wrap at 260 pixels
        ' rather than widening the label.
        lblInstructions.MaximumSize = New System.Drawing.Size(260, 0)

        lblDensIndicator.Text = "*"
        lblDensIndicator.Visible = False

        'get data for this control strip
        'call DataSetup, which will create a new dataInput class and get the data
        If DataSetup() = False Then
            ' DataSetup has already shown its message; returning here stops the rest of setup from
            ' running on the rejected record.
            Me.Close()
            Return
        End If
        'setup the grids
        tableSetup()

        'set a class level variable to indicate which NPR type
        scsNPR = locDataInput.NPR

        'setup codes
        setupCodes(locAimID)
        'setup the label 
        If locDataInput.instructions <> "" Then
            lblInstructions.Text = locDataInput.instructions
        Else
            lblInstructions.Text = "Input control strip densities"
            lblInstructions.Text &= vbCrLf & " using connected densitometer or keyboard"
        End If

        'write data to display lables
        lblEquipment.Text = locDataInput.equipmentName
        lblProcess.Text = locDataInput.process

        lblCode.Text = locDataInput.aim
        lblCSType.Text = locDataInput.controlStripType

        ' A new entry starts at the current time and unlocked. An existing record shows its stored
        ' comment and date and starts locked (tsbEdit checked), which SetEditMode applies just
        ' below.
        If locMonID = 0 Then
            txtComment.Text = ""
            txtDateTime.Text = CStr(Now)
            dateOriginal = Now()

            tsbEdit.Checked = False

            'focus cursor in the first input device
            InputGridInputDens.Select()

        Else
            txtComment.Text = locDataInput.comment
            dateOriginal = locDataInput.datetime
            txtDateTime.Text = CStr(locDataInput.datetime)

            tsbEdit.Checked = True
        End If


        ' Runs while isLoading is still True, so unlocking a new entry does not call InputData
        ' before any values have been entered.
        SetEditMode()
        ''set the timespan
        lblDateOffset.Text = GetTimeSpan()

        grpResults.Visible = True
        txtComment.Visible = True
        arrLimits = locDataInput.Limits

        lblEquipment.Location = New Point(62, 16)
        lblProcess.Location = New Point(182, 16)
        lblCodedesc.Location = New Point(270, 16)
        lblCode.Location = New Point(310, 16)
        lblCSType.Location = New Point(410, 16)

        chkChart.Checked = My.Settings.ChartShow

        ResultGridCalcs.ClearSelection()
        ResultGridCalcs.dgvInput.ReadOnly = True
        ResultGridResults.dgvInput.ReadOnly = True
        ResultGridResults.ClearSelection()

        ' Save and Next stay off until InputData runs with enable True. This must come after
        ' SetEditMode, which may have just enabled them.
        btnSave.Enabled = False
        btnNext.Enabled = False

        'display the correct NPR icon
        Select Case locDataInput.NPR

            ' Codes not listed below keep whatever image pictIcon already has.
            Case "N"        'negative icon
                pictIcon.Image = My.Resources.film_icon21
            Case "P"        'print icon
                pictIcon.Image = My.Resources.print_gif
            Case "R"        'reversal Icon
                pictIcon.Image = My.Resources.reversal_gif
            Case "V"        'negative BW icon
                pictIcon.Image = My.Resources.film_iconBW
            Case "W"        'print BW icon
                pictIcon.Image = My.Resources.printBW
            Case "I"        'print test icon
                pictIcon.Image = My.Resources.PrintTest1
            Case "C"        'chemical input
                pictIcon.Image = My.Resources.chemical1

        End Select

        Me.Text = "Input for: " & stringLabName & ": " & locDataInput.equipmentName & ": " & pubSettings.nprName(locDataInput.NPR)

        ' Stores the button's normal colour so InputGridInputDens_Inverted can restore it after
        ' showing dark red.
        defBackColor = tsbInvert.BackColor

        Me.Cursor = Cursors.Default
        isLoading = False
    End Sub


    ''' <summary>
    ''' Adds one menu item for each row of SimilarCodes, with CodeVariant as the text and ID in Tag,
    ''' and ticks the item whose ID matches the current aim. Each item's Click goes to
    ''' mnuCodes_Click. Items are only appended, never cleared, and Load calls this once.
    ''' </summary>
    Private Sub setupCodes(ByVal id As Integer)
        'Build a menu of appropriate alternate codes
        Dim dtCodes As DataTable = locDataInput.SimilarCodes
        For Each row As DataRow In dtCodes.Rows
            Dim mnuItem As New ToolStripMenuItem
            mnuItem.Text = CStr(row.Item("CodeVariant"))
            mnuItem.Tag = CInt(row.Item("ID"))
            AddHandler mnuItem.Click, AddressOf mnuCodes_Click
            If CInt(mnuItem.Tag) = id Then mnuItem.Checked = True
            Me.ToolStripDropDownButtonCodes.DropDownItems.Add(mnuItem)
        Next
    End Sub
    ''' <summary>
    ''' Receives clicks from the items added in setupCodes; sender must be a ToolStripMenuItem or
    ''' the CType fails.
    ''' </summary>
    Private Sub mnuCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCodes.Click
        SelectCode(CType(sender, ToolStripMenuItem))
    End Sub
    ''' <summary>
    ''' Unticks each item in the drop-down and then ticks the chosen one, so only the selected code
    ''' shows as checked, then applies its ID through ChangeCode.
    ''' </summary>
    Private Sub SelectCode(ByVal tsb As ToolStripMenuItem)
        For Each itm As ToolStripMenuItem In Me.ToolStripDropDownButtonCodes.DropDownItems
            itm.Checked = False
        Next
        tsb.Checked = True

        ChangeCode(CType(tsb.Tag, Int32))
    End Sub

    ''' <summary>
    ''' Builds locDataInput: it loads the existing record when locMonID &gt; 0, otherwise it starts
    ''' a new one from the equipment, control strip and aim IDs. It rejects the result, with a
    ''' message, if it is not valid or has no aim. On success it sizes and initializes the three
    ''' grids from the record's tables and limits, so the grids must already exist. Exceptions from
    ''' building the record go to the caller. Load and btnNext_Click both call this.
    ''' </summary>
    Public Function DataSetup() As Boolean
        '' setup the dataInput class
        'transfer the input data to a new datainput object
        Try
            If locMonID > 0 Then
                locDataInput = New dataInput1(pubSettings.FileName, locCsid, locMonID, True)
            Else
                locDataInput = New dataInput1(pubSettings.FileName, locEQID, locCsid, locAimID)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        If locDataInput.valid = False Then
            MessageBox.Show("Invalid data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If locDataInput.aim Is Nothing Then
            MessageBox.Show("Missing aim data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        'if required, get table definitions to enable/disable cells
        tEnableInput = locDataInput.inputsTable
        tEnableResult = locDataInput.outputsTable

        ' A positive AdjustmentID names the adjustment in use; otherwise the label is hidden.
        ' ChangeCode repeats this check after the aim changes.
        If locDataInput.AdjustmentID > 0 Then
            lblUsesAdjustment.Text = "Using adjustment values: " & locDataInput.AdjustmentName
            lblUsesAdjustment.Visible = True
        Else
            lblUsesAdjustment.Visible = False
        End If

        'set size of grids to panel size
        InputGridInputDens.Height = grpInput.Height - 55
        ResultGridCalcs.Height = grpResults.Height - 20
        ResultGridResults.Height = grpResults.Height - 20

        ' Both result grids get the outputs table, the limits and ResultGridResults as the fourth
        ' argument. They differ in their source table and in the Boolean flag: False here, True
        ' for the results grid.
        ResultGridCalcs.Initialize(locDataInput.Calculations, _
                                                        locDataInput.outputsTable, _
                                                        locDataInput.Limits, _
                                                        ResultGridResults, _
                                                        "Parameter", _
                                                        False, _
                                                        Me.grpResults.Height - 20)

        ResultGridResults.Initialize(locDataInput.Results, _
                                                        locDataInput.outputsTable, _
                                                        locDataInput.Limits, _
                                                        ResultGridResults, _
                                                        "Parameter", _
                                                        True, _
                                                        Me.grpResults.Height - 20)

        InputGridInputDens.Initialize(locDataInput.Inputs, _
                                        locDataInput.inputsTable, _
                                        locDataInput.NPR, _
                                        "Step", _
                                        Me.grpInput.Height - 55, _
                                        False)
        ' For chemistry, column index 1 of all three grids is relabelled, so each grid must have
        ' at least two columns.
        If locDataInput.NPR = "C" Then
            'For chemistry input, change the heading to "Value"
            Me.InputGridInputDens.dgvInput.Columns(1).HeaderText = "Value"
            Me.ResultGridResults.dgvInput.Columns(1).HeaderText = "Value"
            Me.ResultGridCalcs.dgvInput.Columns(1).HeaderText = "Value"

        End If


        Return True

    End Function
    ''' <summary>
    ''' Places the grids at fixed positions: the input grid inside its group box, calculations on
    ''' the left and results 310 pixels across in the results box. Load and btnNext_Click call it
    ''' after DataSetup.
    ''' </summary>
    Public Sub tableSetup()
        InputGridInputDens.Left = 20
        InputGridInputDens.Top = 50
        ResultGridCalcs.Left = 20
        ResultGridCalcs.Top = 18
        ResultGridResults.Left = 310
        ResultGridResults.Top = 18

        'clear grids and selection
        ResultGridResults.ClearSelection()
    End Sub
#Region "last mon date"

    ''' <summary>
    ''' Set by SetupVariables from the caller's last date, and by btnNext_Click when a saved date is
    ''' later. The getter returns the stored value unchanged.
    ''' </summary>
    Public Property lastMonDate As Date?
        Set(ByVal lastDate As Date?)
            'if no last date then only first data
            _lastMonDate = lastDate
            ' Only a time of exactly 00:00 shows as date only ("d"), while any other time, such as
            ' 14:00 or 14:05, shows with the short time ("g").
            If lastDate Is Nothing = False Then
                If lastDate.Value.TimeOfDay = New System.TimeSpan(0) Then
                    Me.lblLastResult.Text = "Last result: " & lastDate.Value.ToString("d")
                Else
                    Me.lblLastResult.Text = "Last result: " & lastDate.Value.ToString("g")
                End If
            Else
                lblLastResult.Text = "This is the first result"
            End If

        End Set
        Get
            Return _lastMonDate
        End Get
    End Property
    Private _lastMonDate As Nullable(Of Date)

#End Region


#End Region

    Private Delegate Sub InputDataCallBack(ByVal enable As Boolean)
    ''' <summary>
    ''' With enable True it recalculates, shows results and enables saving; with False it only
    ''' disables Save and Next. When called off the UI thread, it re-invokes itself through Invoke
    ''' and returns, so the control updates below always run on the form's own thread.
    ''' </summary>
    Private Sub InputData(ByVal enable As Boolean)
        If Me.InvokeRequired Then
            Dim d As New InputDataCallBack(AddressOf InputData)
            Me.Invoke(d, New Object() {enable})
            Return
        End If


        'takes input data and calculates, then displays to screen

        If enable = False Then
            btnSave.Enabled = False
            btnNext.Enabled = False
            Exit Sub
        End If

        'do the calculations. 
        locDataInput.CalculateResults()
        ' Rebinds the calculations grid to locDataInput.Calculations after CalculateResults has
        ' run.
        ResultGridCalcs.inputDataSource = locDataInput.Calculations

        'display results 
        Me.grpResults.Enabled = True

        ResultGridResults.ClearSelection()
        ResultGridCalcs.ClearSelection()

        'enable the post button
        btnSave.Enabled = True
        btnNext.Enabled = True
    End Sub
    Private Delegate Sub SetButtonCallback(ByVal btn As Button)
    ''' <summary>
    ''' Marshals to the UI thread like InputData, then makes btn the AcceptButton so Enter triggers
    ''' it.
    ''' </summary>
    Private Sub setDefaultButton(ByVal btn As Button)
        If Me.InvokeRequired = True Then
            Dim d As New SetButtonCallback(AddressOf setDefaultButton)
            Me.Invoke(d, New Object() {btn})
            Return
        End If
        Me.AcceptButton = btn
    End Sub

    ''' <summary>
    ''' Passes only when both result grids pass CheckInput; on success Save also becomes the form's
    ''' default button.
    ''' </summary>
    Private Function CheckResults() As Boolean
        'check everything has been entered here
        If Me.ResultGridCalcs.CheckInput = False Then Return False

        If Me.ResultGridResults.CheckInput = False Then Return False
        'all data entered correctly

        '** wrong place to do this here!
        setDefaultButton(Me.btnSave)
        Return True
    End Function


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form closes with OK only when the save succeeds; otherwise SaveData has already reported
    ''' the problem and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Call the save subroutine and then close the form as usual
        If SaveData() = False Then Return
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' After a successful save, turns the form into a new entry. locMonID 0 makes DataSetup start a
    ''' new record for the same equipment and strip, with the aim in use now (which ChangeCode may
    ''' have changed), the time resets to now, and the input grid is cleared.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'Call the save subroutine and reopen to add another set of data
        If SaveData() = False Then Return

        'check last date
        locMonID = 0
        ' Moves lastMonDate forward only if the saved date is later; for example, a last result at
        ' 10:00 and a save at 12:00 gives 12:00, but a save at 09:00 leaves 10:00. When
        ' lastMonDate is Nothing, the comparison gives no value, and the Is Nothing test on the
        ' right makes the condition true.
        If locDataInput.datetime > Me.lastMonDate OrElse Me.lastMonDate Is Nothing Then
            lastMonDate = locDataInput.datetime
        End If

        txtDateTime.Text = CStr(Now)
        lblDateOffset.Text = GetTimeSpan()
        ' Replaces locDataInput with a fresh record and initializes the grids again from it.
        DataSetup()
        tableSetup()
        Me.txtComment.Text = ""

        Me.ResultGridCalcs.Enabled = True
        Me.InputGridInputDens.Enabled = True
        InputGridInputDens.ClearGrid()
        InputGridInputDens.activateCell()

        'clear buttons
        ResultGridResults.dgvInput.ReadOnly = False
        ' Both buttons stay off until new input leads to InputData.
        btnNext.Enabled = False
        btnSave.Enabled = False

    End Sub

    ''' <summary>
    ''' Checks the date text and that all three grids pass CheckInput, copies the comment and date
    ''' into locDataInput, recalculates, then calls DataSave with the record's resultsSourceID.
    ''' Returns True only when DataSave succeeds, and each exit resets the cursor.
    ''' </summary>
    Private Function SaveData() As Boolean
        If IsDate(Me.txtDateTime.Text) = False Then
            MessageBox.Show("Invalid date", "Invalid data", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.txtDateTime.Select()
            Cursor = Cursors.Default
            Return False
        End If

        ' Or evaluates both sides, so CheckResults runs, and may set the default button, even when
        ' the input grid fails.
        If InputGridInputDens.CheckInput = False Or CheckResults() = False Then
            MessageBox.Show("Insufficient data to save result", "Incomplete data", _
MessageBoxButtons.OK, MessageBoxIcon.Information)

            Cursor = Cursors.Default
            Return False
        End If
        Cursor = Cursors.WaitCursor

        locDataInput.comment = txtComment.Text
        locDataInput.datetime = CDate(txtDateTime.Text)

        ' Recalculates just before saving, so the stored results come from the grid values as they
        ' are now.
        InputData(True)
        If locDataInput.DataSave(locDataInput.resultsSourceID) = True Then
            RaiseEvent SaveUpdate(locEQID, locDataInput.controlStripID, chkChart.Checked)

            Me.Cursor = Cursors.Default
            ' Set on the shared settings only after a successful save.
            pubSettings.data2Send = True
            Return True
        Else
            Me.Cursor = Cursors.Default
            Return False
        End If
    End Function

#Region "invert input"
    Private Delegate Sub InputGridInputDens_InvertedCallBack(ByVal isInverting As Boolean)
    ''' <summary>
    ''' Marshals to the UI thread, then shows the invert button dark red while values are inverted
    ''' and restores defBackColor otherwise.
    ''' </summary>
    Private Sub InputGridInputDens_Inverted(ByVal isInverting As Boolean)
        If Me.InvokeRequired Then
            Dim d As New InputGridInputDens_InvertedCallBack(AddressOf InputGridInputDens_Inverted)
            Me.Invoke(d, New Object() {isInverting})
            Return
        End If

        'set the colours to show;
        If isInverting Then
            Me.tsbInvert.BackColor = Color.DarkRed
        Else
            Me.tsbInvert.BackColor = Me.defBackColor
        End If

    End Sub
#End Region

#Region "toolstrip"
#Region "declarations"
    Private defBackColor As Color
#End Region


    Private Sub tsbDensitometer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDensitometer.Click
        InputGridInputDens.COMShow()

    End Sub

    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        clearGrids()

    End Sub

    Private Sub tsbDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDate.Click
        ShowDate()
    End Sub

    ''' <summary>
    ''' Opens the date picker modally, starting from the text box date, or from now when the text is
    ''' empty or not a date. The picker reports its choice through NewDate, and
    ''' myfrmDateTime_NewDate writes it to txtDateTime before the offset label is recomputed here.
    ''' </summary>
    Private Sub ShowDate()
        If txtDateTime.Text <> "" AndAlso IsDate(txtDateTime.Text) Then
            myfrmDateTime = New frmDateTime(CDate(txtDateTime.Text))
        Else
            myfrmDateTime = New frmDateTime(Now)
        End If
        myfrmDateTime.ShowDialog()
        myfrmDateTime.Dispose()

        lblDateOffset.Text = GetTimeSpan()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        SetEditMode()
    End Sub

    ''' <summary>
    ''' Checked means locked: the input grid becomes read-only, and the date, comment, Save, Next
    ''' and toolbar controls are disabled. Unchecked enables them, recalculates unless isLoading is
    ''' set, and puts focus in the input grid. Errors from activateCell are ignored.
    ''' </summary>
    Private Sub SetEditMode()
        Dim bAllowEdit As Boolean
        If tsbEdit.Checked Then
            bAllowEdit = False
            tsbEdit.Text = "Locked"
            tsbEdit.Image = My.Resources.Locked1
            'clear any cell selection 
            InputGridInputDens.dgvInput.ClearSelection()
        Else
            bAllowEdit = True
            tsbEdit.Text = "UNLocked"
            tsbEdit.Image = My.Resources.UNLocked1
            'data input enabled if changed
            If isLoading = False Then
                InputData(True)
            End If
            InputGridInputDens.Select()
            Try
                InputGridInputDens.activateCell()
            Catch ex As Exception

            End Try
        End If

        InputGridInputDens.isReadOnly = Not bAllowEdit
        txtDateTime.Enabled = bAllowEdit
        txtComment.Enabled = bAllowEdit
        btnSave.Enabled = bAllowEdit
        btnNext.Enabled = bAllowEdit
        tsbClear.Enabled = bAllowEdit
        tsbDate.Enabled = bAllowEdit
        tsbDensitometer.Enabled = bAllowEdit
        tsbInvert.Enabled = bAllowEdit
        ToolStripDropDownButtonCodes.Enabled = bAllowEdit


    End Sub

    ''' <summary>
    ''' Inverts only when the input grid passes CheckInput. isLoading is raised around
    ''' InvertGridValues so any selection events it raises are ignored, then InputData runs once.
    ''' </summary>
    Private Sub tsbInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInvert.Click
        'Allows inversion of + and -
        'but do not do if the grid has data with the wrong + or -

        If InputGridInputDens.CheckInput() = False Then Exit Sub

        isLoading = True
        InputGridInputDens.InvertGridValues()
        isLoading = False
        InputData(True)
    End Sub
#End Region

#Region "clear"
    ''' <summary>
    ''' Empties all three grids, puts the cursor back in the input grid, and disables Save and Next
    ''' until new input leads to InputData.
    ''' </summary>
    Private Sub clearGrids()
        InputGridInputDens.ClearGrid()
        InputGridInputDens.activateCell()
        ResultGridResults.ClearGrid()
        ResultGridResults.ClearSelection()
        ResultGridCalcs.ClearGrid()
        ResultGridCalcs.ClearSelection()

        btnNext.Enabled = False
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs the same clearing when the input grid itself raises Cleared.
    ''' </summary>
    Private Sub InputGrid1_Cleared() Handles InputGridInputDens.Cleared
        clearGrids()


    End Sub
#End Region

#Region "changes after initial load"


    Private Sub chkChart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChart.CheckedChanged
        ' Stored in user settings; Load reads it to set the box's initial state.
        My.Settings.ChartShow = Me.chkChart.Checked
    End Sub

    ''' <summary>
    ''' Assigns the new aim ID to locDataInput and then reads back the aim name, strip type and
    ''' adjustment for the labels. Recalculates only if the current input passes CheckInput, so
    ''' partial entries are left as they are.
    ''' </summary>
    Private Sub ChangeCode(ByVal iAimID As Integer)
        locAimID = iAimID

        locDataInput.aimsSourceID = iAimID

        'change the code name
        lblCode.Text = locDataInput.aim
        lblCSType.Text = locDataInput.controlStripType

        If locDataInput.AdjustmentID > 0 Then
            lblUsesAdjustment.Text = "Using adjustment values: " & locDataInput.AdjustmentName
            lblUsesAdjustment.Visible = True
        Else
            lblUsesAdjustment.Visible = False
        End If

        If InputGridInputDens.CheckInput Then InputData(True)

    End Sub
#End Region

#Region "Date/Time"
    ''' <summary>
    ''' A new picker is created for each ShowDate call and disposed afterwards; WithEvents lets its
    ''' NewDate event reach the handler below.
    ''' </summary>
    Private WithEvents myfrmDateTime As frmDateTime

    Private Sub myfrmDateTime_NewDate(ByVal dteDate As Date) Handles myfrmDateTime.NewDate
        txtDateTime.Text = CStr(dteDate)
    End Sub

    ''' <summary>
    ''' The picker opens only when unlocked, and focus goes back to the grid afterwards.
    ''' </summary>
    Private Sub txtDateTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateTime.DoubleClick
        If tsbEdit.Checked Then
            'do nothing
        Else
            ShowDate()
            'return focus to the datagrid
            InputGridInputDens.dgvInput.Select()
        End If

    End Sub

    ''' <summary>
    ''' When unlocked and the text is a valid date, '-' and '+' move one day back or forward and
    ''' drop the time: a value at 15:30 becomes 00:00 of the next day with '+'. Setting KeyChar to 0
    ''' stops the sign being typed. A comma falls into its own empty case and passes through like
    ''' any other key; errors are ignored.
    ''' </summary>
    Private Sub txtDateTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDateTime.KeyPress

        If tsbEdit.Checked Then
            'do nothing
        Else
            If IsDate(txtDateTime.Text) Then
                Try
                    'check for +/-
                    Select Case e.KeyChar
                        Case "-"c

                            txtDateTime.Text = CStr(CDate(txtDateTime.Text).AddDays(-1).Date)
                            e.KeyChar = ChrW(0)

                            lblDateOffset.Text = GetTimeSpan()

                        Case "+"c
                            txtDateTime.Text = CStr(CDate(txtDateTime.Text).AddDays(1).Date)
                            e.KeyChar = ChrW(0)
                            lblDateOffset.Text = GetTimeSpan()

                        Case ","c

                        Case Else
                            'allow keypress to pass through
                    End Select
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Invalid text is always replaced by dateOriginal; answering Yes also opens the picker
    ''' starting from that date.
    ''' </summary>
    Private Sub txtDateTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateTime.LostFocus
        If IsDate(txtDateTime.Text) = False Then
            Dim ret As DialogResult = MessageBox.Show("Please enter a valid date" & vbCrLf & "Do you wish to select a date from the calendar?", _
                "Invalid date", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If ret = DialogResult.Yes Then
                txtDateTime.Text = CStr(dateOriginal)
                ShowDate()
            Else
                txtDateTime.Text = CStr(dateOriginal)

            End If
        End If
        lblDateOffset.Text = GetTimeSpan()

    End Sub

    ''' <summary>
    ''' Describes the text box date relative to now, in whole hours, or in whole days once the
    ''' rounded hour count passes 23 either way. Returns an empty string when the text is not a
    ''' date.
    ''' </summary>
    Private Function GetTimeSpan() As String
        If IsDate(txtDateTime.Text) = False Then Return ""
        Dim hrs As Integer
        Dim ts As New System.TimeSpan
        Dim str As String = ""
        Dim period As String = " hours"

        ' A time of exactly 00:00 counts as a date-only entry and is compared with today's date,
        ' so yesterday gives -24 hours, shown as 1 day ago.
        If CDate(txtDateTime.Text).TimeOfDay = New System.TimeSpan(0) Then
            'compare dates
            ts = CDate(txtDateTime.Text).Date - System.DateTime.Now.Date
        Else
            'compare date and times
            ts = CDate(txtDateTime.Text) - System.DateTime.Now
        End If
        hrs = CInt(ts.TotalHours)
        ' CInt rounds half to even, so 23.6 hours becomes 24 and switches to days: TotalDays 0.98
        ' rounds to 1, giving "1 day in the future".
        If hrs > 23 Or hrs < -23 Then
            hrs = CInt(ts.TotalDays)

            If hrs = 1 Or hrs = -1 Then
                period = " day"
            Else
                period = " days"
            End If
        End If


        ' Zero, meaning about half an hour or less either way, shows "now"; for example, 5.2 hours
        ' back gives "5 hours ago".
        If hrs > 0 Then
            'it is in the future
            str = CStr(hrs) & period & " in the future"

        ElseIf hrs = 0 Then
            str = "now"
        Else
            str = CStr(-hrs) & period & " ago"
        End If


        Return str

    End Function

#End Region

    ''' <summary>
    ''' Passes the grid's enable flag to InputData, which recalculates when it is True and disables
    ''' Save and Next when it is False. Ignored while loading or inverting.
    ''' </summary>
    Private Sub InputGrid1_selectionChanged(ByVal row As Integer, ByVal col As Integer, ByVal enable As Boolean) Handles InputGridInputDens.selectionChanged
        If isLoading Then Exit Sub
        InputData(enable)
    End Sub

End Class
