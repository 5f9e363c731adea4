' Shows the stored history for one piece of equipment and one control strip in a grid, with three
' views of the same data: densities ("DENS"), calculations ("CALC") and results ("DEVI").
' SetupData loads a QCHistory.DataHistory and binds it, then FormatGrid rebuilds the columns for
' the current view and maps each strip column to a status-table column, which CellFormatting uses
' to colour cells. SetupData must run before FormatGrid, because FormatGrid reads the status table
' and header data from the freshly loaded history. Editing, deleting and recalculating all change
' the data, so each reloads with SetupData then FormatGrid, and raises SaveUpdate for the owner.
' Printing pages through the grid rows across PrintPage calls, using fields that BeginPrint
' resets.
Imports cLabSettings
Imports System.Drawing.Printing
Imports System.Text

Public Class frmHistory

    '=================================================================
    ' Handles operator history
    ' Supports view of densities, calulations or results
    '

    Dim locEqID As Integer
    Dim myConnString As String
    Dim sEqName As String
    ''' <summary>
    ''' Replaced by every SetupData call; FormatGrid, DeleteStrip and CellFormatting (through
    ''' dtStatus) all read from whichever instance was loaded last.
    ''' </summary>
    Dim locDataHistory As QCHistory.DataHistory
    ''' <summary>
    ''' Status table taken from locDataHistory in FormatGrid; its rows are read by grid row index,
    ''' so they must be in the same order as the grid rows. A value of 2 colours a cell pink, 1
    ''' yellow, any other white, and DBNull gray.
    ''' </summary>
    Dim dtStatus As DataTable
    Dim afterCurrentCellChanged As Boolean = False
    Dim locCSID As Integer
    ''' <summary>
    ''' Holds "DENS", "CALC" or "DEVI"; FormatGrid also uses it as the grid DataMember, so it must
    ''' match a list name in the bound history data.
    ''' </summary>
    Dim sCurrentView As String
    ''' <summary>
    ''' Declared WithEvents so that a save inside the modal editor reaches
    ''' locfrmDensInput_SaveUpdate while the dialog is still open.
    ''' </summary>
    Private WithEvents locfrmDensInput As zalmeRo.frmDensInput
    Dim sLabName As String
    Dim sLabID As String
    Dim loccsName As String
    ''' <summary>
    ''' Raised after a delete and after the editor saves, carrying the equipment and control strip
    ''' ids that changed.
    ''' </summary>
    Public Event SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer)
    Public Event CloseHistory(ByVal frm As frmHistory)
    ''' <summary>
    ''' Shared by every history form: it goes up in Load and down in Disposed, so it counts the
    ''' history forms currently loaded.
    ''' </summary>
    Private Shared iHistoryCounter As Integer
    ''' <summary>
    ''' Rebuilt by FormatGrid. The key is a grid column index and the value is the matching column
    ''' index in dtStatus. Only strip columns get entries.
    ''' </summary>
    Dim hashStatus As Hashtable
    Dim oStringFormat As StringFormat
    Dim oStringFormatComboBox As StringFormat
    Dim oButton As Button
    Dim oCheckbox As CheckBox
    Dim oComboBox As ComboBox
    ''' <summary>
    ''' Print state, reset in BeginPrint. nRowPos survives between PrintPage calls so each page
    ''' carries on from the first row not yet printed.
    ''' </summary>
    Dim nTotalWidth As Int16
    Dim nRowPos As Int16
    Dim NewPage As Boolean
    Dim nPageNo As Int16
    Dim printHeader As String = ""
    Dim printUserName As String = ""
    ''' <summary>
    ''' May be Nothing; it is only handed on to frmDensInput when a record is opened.
    ''' </summary>
    Dim lastDate As Nullable(Of Date) = Nothing

    ''' <summary>
    ''' Only stores the ids and names and sets the title here; the grid is not bound until Load, so
    ''' InitialFormat only touches grid settings that need no data.
    ''' </summary>
    Public Sub New(ByVal EqID As Integer, ByVal eQName As String, ByVal iCSID As Integer, ByVal csName As String, ByVal lastMonDate As Nullable(Of Date))

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        locEqID = EqID
        sEqName = eQName
        locCSID = iCSID
        loccsName = csName
        Me.InitialFormat()
        ' Lab name and ID are read once, at construction, for the window title; the details object
        ' is dropped right after.
        Dim MyData As New DataLabDetails(pubDataConnect.oleConnection)
        MyData.OpenLabData()
        Me.sLabName = MyData.LabName
        Me.sLabID = MyData.LabID
        MyData = Nothing
        Me.Text = "History for: " & sLabName & ": " & eQName
        lastDate = lastMonDate

    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh history load. AutoGenerateColumns is turned off so that only the
    ''' columns FormatGrid adds are shown. The DataMember is left for FormatGrid to set, so every
    ''' call here must be followed by FormatGrid.
    ''' </summary>
    Private Sub SetupData()
        '
        ' Get all historical data for equipment and current control strip
        ' Note dgvHistory datasource set to Nothing to apparently
        ' release resources. Seems to help, but only time will tell
        '
        dgvHistory.DataSource = Nothing

        locDataHistory = New QCHistory.DataHistory(locEqID, locCSID, True, pubSettings.FileName)
        dgvHistory.AutoGenerateColumns = False

        dgvHistory.DataSource = locDataHistory.GetData
    End Sub

    Private Sub frmHistory_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        iHistoryCounter -= 1
        RaiseEvent CloseHistory(Me)
    End Sub
    ''' <summary>
    ''' Bumps the shared counter, loads the data, then opens on the results view. The view must be
    ''' set before FormatGrid, which switches on it.
    ''' </summary>
    Private Sub frmHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iHistoryCounter += 1
        myConnString = pubDataConnect.oleConnection
        MenuStrip1.Visible = False
        SetupData()
        sCurrentView = "DEVI"
        ' Format the grid
        Me.FormatGrid()
        Me.MenuCheck(ResultsToolStripMenuItem)
    End Sub

    Public ReadOnly Property EquipID() As Integer
        Get
            Return Me.locEqID
        End Get
    End Property

    Public ReadOnly Property CSID() As Integer
        Get
            Return locCSID
        End Get
    End Property

    ''' <summary>
    ''' Runs from the constructor before any data is bound: narrow row headers, no blank new row,
    ''' and no auto sizing, so FormatGrid can size the grid from its column widths.
    ''' </summary>
    Private Sub InitialFormat()
        With Me.dgvHistory
            .RowHeadersWidth = 25
            .AllowUserToAddRows = False
            .ScrollBars = ScrollBars.Both
            .AutoSize = False
        End With
    End Sub
    ''' <summary>
    ''' Clears all columns and adds them again for sCurrentView. First come four fixed columns
    ''' (indexes 0 to 3: date/time, comment, code, score). Then come up to four columns per strip
    ''' patch (density, red, green, blue), each added only when ColumnValid allows it. nLeft adds
    ''' each column's width plus a small gap, and sizes the grid and the form. nacols follows the
    ''' index of the last added column, so hashStatus can key on it.
    ''' </summary>
    Private Sub FormatGrid()
        '
        ' Format the grid
        '
        Dim DerivedView As Boolean
        Dim DerivedFormat As String = ""
        Dim nLeft As Integer
        Dim i As Integer
        ' DerivedView is True only for densities. It picks which header and validity set
        ' DataHistory uses. A view string that matches no case leaves the caption unchanged and
        ' DerivedView False.
        Select Case Me.sCurrentView
            Case "DENS"
                DerivedFormat = "RResult"
                DerivedView = True
                Me.lblCaption.Text = Me.sEqName & ": Densities"
            Case "CALC"
                DerivedFormat = "CResult"
                DerivedView = False
                Me.lblCaption.Text = Me.sEqName & ": Calculations"
            Case "DEVI"
                DerivedFormat = "DResult"
                DerivedView = False
                Me.lblCaption.Text = Me.sEqName & ": Results"
        End Select
        'format the grid, removing unwanted columns
        dgvHistory.Columns.Clear()
        ' Starts at -1, so the first Add makes it 0, matching the grid's zero-based column index.
        Dim nacols As Integer = -1
        dgvHistory.DataMember = Me.sCurrentView
        dgvHistory.Left = 2
        ' add date time column - valid for all three views
        dtStatus = locDataHistory.TableStatus
        Dim gStatus As New DataGridViewTextBoxColumn
        With gStatus
            .DataPropertyName = "DateTime"
            .HeaderText = "Date/Time"
            ' "G" shows date and time. CellFormatting shortens values whose time is exactly
            ' midnight.
            .DefaultCellStyle.Format = "G"
            .Width = 140
            nLeft += 142
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With
        dgvHistory.Columns.Add(gStatus)
        nacols += 1
        ' add comment column - valid for all three views
        Dim gComment As New DataGridViewTextBoxColumn
        With gComment
            .DataPropertyName = "Comment"
            .HeaderText = "Comment"
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = 150
            nLeft += 152
        End With
        dgvHistory.Columns.Add(gComment)
        nacols += 1
        ' add code column - valid for all three views
        Dim gCode As New DataGridViewTextBoxColumn
        With gCode
            .DataPropertyName = "Code"
            .HeaderText = "Code"
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = 50
            nLeft += 52
        End With
        dgvHistory.Columns.Add(gCode)
        nacols += 1

        ' add score column - valid for all three views
        Dim gScore As New DataGridViewTextBoxColumn
        With gScore
            .DataPropertyName = "Score"
            .HeaderText = "Score"
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = 50
            nLeft += 52
        End With
        dgvHistory.Columns.Add(gScore)
        nacols += 1

        hashStatus = New Hashtable()

        ' now add strip columns
        ' Individual Density
        Dim k As Integer = 0
        ' The upper bound divides the header count by 3 with VB's floating "/", and CType then
        ' rounds to the nearest integer. A count of 12 gives 12 / 3 - 1 = 3, so i runs 0..3; a
        ' count of 10 gives 2.33, which rounds to 2.
        For i = 0 To CType(Me.locDataHistory.GetHeaderData(Me.sCurrentView) / 3 - 1, Integer)
            Dim gCol As New DataGridViewTextBoxColumn

            ' Density value
            '  test param valid
            If locDataHistory.ColumnValid(i, "density", DerivedView) Then
                ' Chr(13) & Chr(10) splits the header into two lines: the channel letter over the
                ' patch header. DataPropertyName uses 1-based names ("Density1" for i = 0).
                gCol.HeaderText = "D" & Chr(13) & Chr(10) & Me.locDataHistory.ColumnHeader(i, DerivedView)
                gCol.DataPropertyName = "Density" & (i + 1).ToString
                ' In the results view, the two-section format prints positives and zero with a
                ' plus sign and negatives with a minus, to at least two digits: 5 gives "+05", -12
                ' gives "-12", 0 gives "+00", and 3.6 rounds to "+04".
                If Me.sCurrentView = "DEVI" Then gCol.DefaultCellStyle.Format = "+00;-00"
                gCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                gCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomCenter
                gCol.SortMode = DataGridViewColumnSortMode.NotSortable
                gCol.Width = 42
                ' The column is 42 wide, but nLeft grows by 46, leaving a 4-pixel margin per strip
                ' column in the computed grid width.
                nLeft += 46
                dgvHistory.Columns.Add(gCol)
                nacols += 1
                ' Hashtable.Add throws on a duplicate key; nacols only rises within one build, and
                ' the table is new for each build, so keys never repeat.
                hashStatus.Add(nacols, k)
            End If
            k += 1
            ' Red value
            '  test param valid
            If locDataHistory.ColumnValid(i, "red", DerivedView) Then
                ' A new column object for each channel, since a column already added to the grid
                ' cannot be added again.
                gCol = New DataGridViewTextBoxColumn
                gCol.HeaderText = "R" & Chr(13) & Chr(10) & Me.locDataHistory.ColumnHeader(i, DerivedView)
                gCol.DataPropertyName = "Red" & (i + 1).ToString
                If Me.sCurrentView = "DEVI" Then gCol.DefaultCellStyle.Format = "+00;-00"
                gCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                gCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomCenter
                gCol.SortMode = DataGridViewColumnSortMode.NotSortable
                gCol.Width = 42
                nLeft += 46
                dgvHistory.Columns.Add(gCol)
                nacols += 1
                hashStatus.Add(nacols, k)
            End If
            k += 1
            ' Green value
            '  test param valid
            If locDataHistory.ColumnValid(i, "green", DerivedView) Then
                gCol = New DataGridViewTextBoxColumn
                gCol.HeaderText = "G" & Chr(13) & Chr(10) & Me.locDataHistory.ColumnHeader(i, DerivedView)
                gCol.DataPropertyName = "Green" & (i + 1).ToString
                If Me.sCurrentView = "DEVI" Then gCol.DefaultCellStyle.Format = "+00;-00"
                gCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                gCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomCenter
                gCol.SortMode = DataGridViewColumnSortMode.NotSortable
                gCol.Width = 42
                nLeft += 46
                dgvHistory.Columns.Add(gCol)
                nacols += 1
                hashStatus.Add(nacols, k)
            End If
            k += 1
            ' Blue value
            '  test param valid
            If locDataHistory.ColumnValid(i, "blue", DerivedView) Then
                gCol = New DataGridViewTextBoxColumn
                gCol.HeaderText = "B" & Chr(13) & Chr(10) & Me.locDataHistory.ColumnHeader(i, DerivedView)
                gCol.DataPropertyName = "Blue" & (i + 1).ToString
                If Me.sCurrentView = "DEVI" Then gCol.DefaultCellStyle.Format = "+00;-00"
                gCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                gCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomCenter
                gCol.SortMode = DataGridViewColumnSortMode.NotSortable
                gCol.Width = 42
                nLeft += 46
                dgvHistory.Columns.Add(gCol)
                nacols += 1
                hashStatus.Add(nacols, k)
            End If
            k += 1
        Next
        ' Resize then sets the grid to the form width minus 10, which gives back this same nLeft +
        ' 10.
        dgvHistory.Width = nLeft + 10

        ' Resize form - wrong control is making this necessary
        Me.Width = dgvHistory.Width + 10

        ' update history record count
        Me.lblCount.Text = dgvHistory.Rows.Count.ToString & " Results"
        dgvHistory.ClearSelection()
        Dim cmT As CurrencyManager
        ' Setting Position to Count asks for one past the last index; CurrencyManager keeps
        ' Position inside the list, so the last row becomes current.
        cmT = CType(Me.BindingContext(dgvHistory.DataSource, dgvHistory.DataMember), CurrencyManager)
        cmT.Position = cmT.Count

    End Sub
    ''' <summary>
    ''' Public way for the owner to reload; it follows the required SetupData-then-FormatGrid order.
    ''' </summary>
    Public Sub Redraw()
        Me.SetupData()
        Me.FormatGrid()
    End Sub

    Private Sub dgridHistory_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditHistory()
    End Sub

    Private Sub EditHistory()
        ReadStrip()
    End Sub

    ''' <summary>
    ''' Opens the editor on the current row. It leaves when there is no current row (Position -1),
    ''' because ID would fail without one. Both ids are read before the dialog opens. ShowDialog
    ''' blocks until it closes, and any save inside it refreshes this form through
    ''' locfrmDensInput_SaveUpdate before the dialog is disposed.
    ''' </summary>
    Private Sub ReadStrip()
        '
        ' loads on screen editor for densities, calcs, resutls
        '
        If Me.BindingContext(dgvHistory.DataSource, dgvHistory.DataMember).Position < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Me.locfrmDensInput = New frmDensInput(pubSettings.LabName, locEqID, Me.locCSID, Me.ID("AIM"), Me.ID("MON"), Me.lastDate, True)
        Me.Cursor = Cursors.Default
        locfrmDensInput.ShowDialog()
        locfrmDensInput.Dispose()
    End Sub

    ''' <summary>
    ''' Finds the current row through the CurrencyManager, whose list is cast to DataView, so the
    ''' bound list must be a DataView. After a confirmed delete it reloads the grid, notifies the
    ''' owner, and reports how many rows DeleteRecord removed.
    ''' </summary>
    Private Sub DeleteStrip()
        Dim cmT As CurrencyManager
        cmT = CType(Me.BindingContext(dgvHistory.DataSource, dgvHistory.DataMember), CurrencyManager)
        If cmT.Position < 0 Then Exit Sub
        Dim drv As DataRowView
        Dim dv As DataView = CType(cmT.List, DataView)
        drv = dv.Item(cmT.Position)
        Dim dr As DataRow = drv.Row
        ' Button2 (No) is the default, so pressing Enter in the prompt does not delete.
        If MessageBox.Show("Are you sure you wish to delete record dated: " & CStr(dr("datetime")), "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim iNumrec As Integer = Me.locDataHistory.DeleteRecord(CInt(dr("id")))
            Me.SetupData()
            Me.FormatGrid()
            RaiseEvent SaveUpdate(Me.locEqID, Me.locCSID)
            MessageBox.Show(iNumrec.ToString & " record deleted")
        End If

    End Sub

    ''' <summary>
    ''' Reads from the current row with no check on Position, so callers must first make sure a row
    ''' is current, as ReadStrip does. "MON" returns the row ID and "AIM" the aims source ID, in
    ''' either case. Any other text falls out of the Get and returns 0.
    ''' </summary>
    Private ReadOnly Property ID(ByVal typ As String) As Integer
        Get
            ' returns id for either aims source or monitering id
            Dim cmT As CurrencyManager
            cmT = CType(Me.BindingContext(dgvHistory.DataSource, dgvHistory.DataMember), CurrencyManager)
            Dim drv As DataRowView
            Dim dv As DataView = CType(cmT.List, DataView)
            drv = dv.Item(cmT.Position)
            Dim dr As DataRow = drv.Row
            Select Case UCase(typ)
                Case "MON"
                    Return CInt(dr("ID"))
                Case "AIM"
                    Return CInt(dr("AimsSourceID"))
            End Select
        End Get

    End Property
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps exactly one view item checked. Every view switch calls it after FormatGrid.
    ''' </summary>
    Private Sub MenuCheck(ByVal item As ToolStripMenuItem)
        ' removes checks from menu other than item
        Me.DensitiesToolStripMenuItem.Checked = False
        Me.CalculationsToolStripMenuItem.Checked = False
        Me.ResultsToolStripMenuItem.Checked = False
        item.Checked = True
    End Sub

    ''' <summary>
    ''' Re-raises the editor's ids after reloading, so the owner refreshes the same equipment and
    ''' control strip that were saved.
    ''' </summary>
    Private Sub locfrmDensInput_SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer, ByVal bChart As Boolean) Handles locfrmDensInput.SaveUpdate
        SetupData()
        FormatGrid()
        RaiseEvent SaveUpdate(iEquipID, iCSID)
    End Sub

    ''' <summary>
    ''' Each drop-down item's Tag holds a control strip id. Picking one unchecks the others,
    ''' switches locCSID, and reloads, since a new strip needs new data and not just new columns.
    ''' </summary>
    Private Sub ControlStripsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ToolItem As ToolStripMenuItem = Me.ControlStripsToolStripMenuItem
        Dim itm As ToolStripMenuItem
        For Each itm In ControlStripsToolStripMenuItem.DropDownItems
            itm.Checked = False
        Next
        Dim itemChecked As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        itemChecked.Checked = True
        Me.locCSID = CType(itemChecked.Tag, Integer)
        Me.SetupData()
        Me.FormatGrid()
    End Sub

    ''' <summary>
    ''' Runs for every cell paint. Column 0 shortens midnight date values. Columns 0 to 2 get no
    ''' colour. In the calculation and results views, later columns take their back colour from the
    ''' dtStatus value found through hashStatus. The density view keeps the default colours.
    ''' </summary>
    Private Sub dgvHistory_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvHistory.CellFormatting
        '
        ' Colours cell back colours - density data
        '
        '
        If e.RowIndex < 0 Then
            ' selected column header row
            Exit Sub
        End If
        If e.ColumnIndex = 0 Then
            ' have the date time column, if no time involved then make short date
            If IsDate(e.Value) Then
                Dim dtx As Date = CType(e.Value, Date)
                ' A value at exactly midnight shows only its short date; a value at 14:30 keeps
                ' the full "G" date and time.
                If dtx.TimeOfDay = New TimeSpan(0) Then
                    e.Value = Format(dtx, "Short Date")
                End If
            End If
        End If
        ' Column 3 (score) still passes this test, but it has no hashStatus entry, so the check
        ' below paints it white.
        If e.ColumnIndex < 3 Then
            ' do not format columns already processsed
            Exit Sub
        End If
        If sCurrentView = "DENS" Then Exit Sub
        '
        ' we have a density, red, green or blue cell column 3 and onwards
        '
        Try
            ' Hashtable returns Nothing for a missing key, which here means a fixed column rather
            ' than a strip column.
            If IsNothing(Me.hashStatus(e.ColumnIndex)) Then
                e.CellStyle.BackColor = Color.White
                Exit Sub
            End If

            If Not IsNothing(dtStatus) Then
                ' The same status cell is read up to three times: once for the DBNull test and
                ' then for each comparison with 2 and 1.
                If Not IsDBNull(dtStatus.Rows(e.RowIndex).Item(CType(hashStatus(e.ColumnIndex), Integer))) Then
                    If CType(dtStatus.Rows(e.RowIndex).Item(CType(hashStatus(e.ColumnIndex), Integer)), Integer) = 2 Then
                        e.CellStyle.BackColor = Color.LightPink
                    Else
                        If CType(dtStatus.Rows(e.RowIndex).Item(CType(hashStatus(e.ColumnIndex), Integer)), Integer) = 1 Then
                            e.CellStyle.BackColor = Color.LightYellow
                        Else
                            e.CellStyle.BackColor = Color.White
                        End If
                    End If
                Else
                    e.CellStyle.BackColor = Color.Gray
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub dgvHistory_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvHistory.CellMouseDoubleClick
        '
        ' Edit history
        '
        Me.ReadStrip()
    End Sub


    ''' <summary>
    ''' Fills the form with the grid, leaving room at the bottom for the caption and count labels.
    ''' FormatGrid's change to Me.Width also triggers this handler.
    ''' </summary>
    Private Sub frmHistory_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.dgvHistory.Height = Me.Height - 60
        Me.dgvHistory.Width = Me.Width - 10
        Me.lblCaption.Top = Me.Height - 50
        Me.lblCount.Top = Me.Height - 50
    End Sub


    ''' <summary>
    ''' Only the view changes; the data already bound holds all three lists, so FormatGrid alone
    ''' switches the DataMember and columns without a reload.
    ''' </summary>
    Private Sub DensitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DensitiesToolStripMenuItem.Click
        '
        ' show densities
        '
        Me.sCurrentView = "DENS"
        Me.FormatGrid()
        Me.MenuCheck(Me.DensitiesToolStripMenuItem)
    End Sub

    Private Sub CalculationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculationsToolStripMenuItem.Click
        '
        ' show calculations
        '
        sCurrentView = "CALC"
        Me.FormatGrid()
        Me.MenuCheck(Me.CalculationsToolStripMenuItem)
    End Sub

    Private Sub ResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsToolStripMenuItem.Click
        '
        ' show results
        '
        sCurrentView = "DEVI"
        Me.FormatGrid()
        Me.MenuCheck(Me.ResultsToolStripMenuItem)
    End Sub


    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Me.ReadStrip()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Me.DeleteStrip()

    End Sub

    ''' <summary>
    ''' Strips \ / : * ? " &lt; &gt; | from the lab name for the document name, so "Lab A/B" becomes
    ''' "Lab AB". The page header still uses the raw lab name, and the footer shows the equipment
    ''' name. Cancel in the print dialog prints nothing.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim sPattern As String = "[\\\/:\*\?""<>|]"
        Dim rx As New System.Text.RegularExpressions.Regex(sPattern)
        PrintDocument1.DocumentName = rx.Replace(pubSettings.LabName, "") & " " & Now.ToLongDateString
        printHeader = pubSettings.LabName
        printUserName = sEqName

        If Me.PrintDialog1.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        Me.PrintDocument1.PrinterSettings = Me.PrintDialog1.PrinterSettings
        Me.PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Runs once per print job before the first page. It resets the page number, row position and
    ''' new-page flag, so each job starts from row 0. nTotalWidth sums the on-screen column widths,
    ''' which PrintPage scales to the page.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' setup
        ' Set up the printing variables
        Me.oStringFormat = New StringFormat
        Me.oStringFormat.Alignment = StringAlignment.Near
        Me.oStringFormat.LineAlignment = StringAlignment.Center
        Me.oStringFormat.Trimming = StringTrimming.EllipsisCharacter
        Me.oStringFormatComboBox = New StringFormat
        Me.oStringFormatComboBox.LineAlignment = StringAlignment.Center
        Me.oStringFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
        Me.oStringFormatComboBox.Trimming = StringTrimming.EllipsisCharacter

        Me.oButton = New Button
        Me.oCheckbox = New CheckBox
        Me.oComboBox = New ComboBox

        Me.nTotalWidth = 0
        For Each oColumn As DataGridViewColumn In dgvHistory.Columns
            Me.nTotalWidth += CShort(oColumn.Width)
        Next

        Me.nPageNo = 1
        Me.NewPage = True
        Me.nRowPos = 0
    End Sub

    ''' <summary>
    ''' Called once per page. Column positions, widths, types and the row height are Static, so they
    ''' are worked out on page 1 and reused on later pages. Rows are drawn from nRowPos until one no
    ''' longer fits; then the footer is drawn and HasMorePages asks for another call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Static oColumnLefts As New ArrayList
        Static oColumnWidths As New ArrayList
        Static oColumnTypes As New ArrayList
        Static nHeight As Int16

        ' nRowsPerPage is local, so it restarts at 0 on each page and counts only the rows drawn
        ' on this page, for the footer's page total.
        Dim nWidth, i, nRowsPerPage As Int16
        Dim nTop As Int16 = CShort(e.MarginBounds.Top)
        Dim nLeft As Int16 = CShort(e.MarginBounds.Left)
        ' Mono's printer Graphics places text in points whatever the page unit, but lines and the clip of a text's
        ' layout box in the page unit (1/100 inch): there the page is drawn in points scaled to 1/100 inch. The scale
        ' is set, not added, as Mono keeps one Graphics for all pages of a job.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If

        If Me.nPageNo = 1 Then

            For Each oColumn As DataGridViewColumn In dgvHistory.Columns

                ' The expression reduces to Width * MarginBounds.Width / nTotalWidth, which scales
                ' columns to fill the printable width. For a 150 column, a 600 total and a 650
                ' margin width: 150 * 650 / 600 = 162.5, floored to 162.
                nWidth = CType(Math.Floor(oColumn.Width / Me.nTotalWidth * Me.nTotalWidth * (e.MarginBounds.Width / Me.nTotalWidth)), Int16)

                ' Header text is measured wrapped to the column width, plus 11 for padding. Each
                ' column overwrites nHeight, so the last column's height is used for the header
                ' row and every data row.
                nHeight = CType(e.Graphics.MeasureString(oColumn.HeaderText, oColumn.HeaderCell.InheritedStyle.Font, nWidth).Height + 11, Int16)

                oColumnLefts.Add(nLeft)
                oColumnWidths.Add(nWidth)
                oColumnTypes.Add(oColumn.GetType)
                nLeft += nWidth
            Next

        End If

        ' Resumes at the row where the previous page stopped.
        Do While Me.nRowPos < dgvHistory.Rows.Count

            Dim oRow As DataGridViewRow = dgvHistory.Rows(Me.nRowPos)

            ' The check runs before the row is drawn and nRowPos is not advanced, so the row that
            ' did not fit is printed first on the next page.
            If nTop + nHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then

                Me.DrawFooter(e, nRowsPerPage)

                Me.NewPage = True
                Me.nPageNo += 1
                e.HasMorePages = True
                Exit Sub

            Else

                If Me.NewPage Then

                    ' Draw Header
                    e.Graphics.DrawString(Me.printHeader, New Font(dgvHistory.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - e.Graphics.MeasureString(printHeader, New Font(dgvHistory.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13)

                    ' Draw Columns
                    nTop = CShort(e.MarginBounds.Top)
                    ' Header cells are light gray boxes laid out with the Static lefts and widths
                    ' from page 1.
                    i = 0
                    For Each oColumn As DataGridViewColumn In dgvHistory.Columns

                        e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CType(oColumnLefts(i), Int32), nTop, CType(oColumnWidths(i), Int32), nHeight))
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CType(oColumnLefts(i), Int32), nTop, CType(oColumnWidths(i), Int32), nHeight))
                        e.Graphics.DrawString(oColumn.HeaderText, oColumn.HeaderCell.InheritedStyle.Font, New SolidBrush(oColumn.HeaderCell.InheritedStyle.ForeColor), New RectangleF(CType(oColumnLefts(i), Single), nTop, CType(oColumnWidths(i), Single), nHeight), oStringFormat)

                        i += 1

                    Next
                    Me.NewPage = False

                End If

                nTop += nHeight
                i = 0
                For Each oCell As DataGridViewCell In oRow.Cells
                    ' Text prints the raw cell Value through ToString, so the grid's display
                    ' formats and the status colours from CellFormatting are not applied on paper.
                    If oColumnTypes(i) Is GetType(DataGridViewTextBoxColumn) OrElse oColumnTypes(i) Is GetType(DataGridViewLinkColumn) Then

                        e.Graphics.DrawString(oCell.Value.ToString, oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(CType(oColumnLefts(i), Single), nTop, CType(oColumnWidths(i), Single), nHeight), oStringFormat)

                    ElseIf oColumnTypes(i) Is GetType(DataGridViewButtonColumn) Then

                        ' Other column types are drawn by rendering a hidden control of the
                        ' matching kind to a bitmap sized to the cell.
                        Me.oButton.Text = oCell.Value.ToString
                        Me.oButton.Size = New Size(CType(oColumnWidths(i), Int16), nHeight)
                        Dim oBitmap As New Bitmap(Me.oButton.Width, Me.oButton.Height)
                        Me.oButton.DrawToBitmap(oBitmap, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(CType(oColumnLefts(i), Int32), nTop))

                    ElseIf oColumnTypes(i) Is GetType(DataGridViewCheckBoxColumn) Then

                        ' A 14x14 check box is drawn centred on a white bitmap the size of the
                        ' cell.
                        Me.oCheckbox.Size = New Size(14, 14)
                        Me.oCheckbox.Checked = CType(oCell.Value, Boolean)
                        Dim oBitmap As New Bitmap(CType(oColumnWidths(i), Int32), CType(nHeight, Int32))
                        Dim oTempGraphics As Graphics = Graphics.FromImage(oBitmap)
                        oTempGraphics.FillRectangle(Brushes.White, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        Me.oCheckbox.DrawToBitmap(oBitmap, New Rectangle(CType(((oBitmap.Width - Me.oCheckbox.Width) / 2), Int32), CType(((oBitmap.Height - Me.oCheckbox.Height) / 2), Int32), Me.oCheckbox.Width, Me.oCheckbox.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(CType(oColumnLefts(i), Int32), nTop))

                    ElseIf oColumnTypes(i) Is GetType(DataGridViewComboBoxColumn) Then

                        ' The combo box is drawn as a control, then its text is drawn over it with
                        ' 16 units taken off the width, leaving the drop-down arrow uncovered.
                        Me.oComboBox.Size = New Size(CType(oColumnWidths(i), Int32), nHeight)
                        Dim oBitmap As New Bitmap(Me.oComboBox.Width, Me.oComboBox.Height)
                        Me.oComboBox.DrawToBitmap(oBitmap, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(CType(oColumnLefts(i), Int32), nTop))
                        e.Graphics.DrawString(oCell.Value.ToString, oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(CType(oColumnLefts(i), Int32) + 1, nTop, CType(oColumnWidths(i), Int32) - 16, nHeight), oStringFormatComboBox)

                    ElseIf oColumnTypes(i) Is GetType(DataGridViewImageColumn) Then

                        ' The image is centred in the cell at its own size and is not scaled.
                        Dim oCellSize As Rectangle = New Rectangle(CType(oColumnLefts(i), Int32), nTop, CType(oColumnWidths(i), Int32), nHeight)
                        Dim oImageSize As Size = CType(oCell.Value, Image).Size
                        e.Graphics.DrawImage(CType(oCell.Value, Image), New Rectangle(CType(oColumnLefts(i), Int32) + CInt((oCellSize.Width - oImageSize.Width) / 2), nTop + CInt((oCellSize.Height - oImageSize.Height) / 2), CType(oCell.Value, Image).Width, CType(oCell.Value, Image).Height))

                    End If

                    ' Every cell gets a black border, whatever its type.
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CType(oColumnLefts(i), Integer), nTop, CType(oColumnWidths(i), Integer), nHeight))

                    i += 1
                Next

            End If

            Me.nRowPos += 1
            nRowsPerPage += 1

        Loop

        ' Reached only when every row is printed; HasMorePages False ends the job.
        Me.DrawFooter(e, nRowsPerPage)

        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Page total = ceiling(total rows / rows on this page): 95 rows at 40 per page gives
    ''' ceiling(2.375) = 3, so "1 of 3". The equipment name and the print time go 7 units below the
    ''' bottom margin, and the page string 31 below. The name's left edge is set from the measured
    ''' width of the page string.
    ''' </summary>
    Private Sub DrawFooter(ByVal e As PrintPageEventArgs, ByVal RowsPerPage As Int32)
        Dim sPageNo As String = Me.nPageNo.ToString + " of " + Math.Ceiling(dgvHistory.Rows.Count / RowsPerPage).ToString
        e.Graphics.DrawString(printUserName, Me.dgvHistory.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(sPageNo, Me.dgvHistory.Font, e.MarginBounds.Width).Width), e.MarginBounds.Top + e.MarginBounds.Height + 7)

        ' Print Time
        e.Graphics.DrawString(Now.ToLongDateString + " " + Now.ToShortTimeString, Me.dgvHistory.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + e.MarginBounds.Height + 7)

        ' Print Footer
        e.Graphics.DrawString(sPageNo, Me.dgvHistory.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(sPageNo, Me.dgvHistory.Font, e.MarginBounds.Width).Width) / 2, e.MarginBounds.Top + e.MarginBounds.Height + 31)

    End Sub


    ''' <summary>
    ''' The Delete key goes through DeleteStrip, so it gets the same confirmation and refresh as the
    ''' menu item.
    ''' </summary>
    Private Sub dgvHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvHistory.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' delete reocrd
                Me.DeleteStrip()
        End Select

    End Sub

    Private Sub RecalculateResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateResultsToolStripMenuItem.Click
        '
        ' recalculate results - for speed we will not alow an undo. This process does take
        ' a little while and I am not sure how to get the correct display back
        '
        If MessageBox.Show("Recalculate all results for: " & sEqName & "?", "Recalculate", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            recalc()
        End If
    End Sub

    ''' <summary>
    ''' Collects the ID of every row in the current view, in display order, and hands them to
    ''' frmResultsCalculate. It shows that form without blocking, with this form as owner, and pumps
    ''' messages until the form is no longer visible. It then reloads the grid and reports the
    ''' result from bComplete.
    ''' </summary>
    Private Sub recalc()
        Me.Cursor = Cursors.WaitCursor
        ' Disabling the form stops edits, deletes or another recalculation from this form while
        ' DoEvents keeps processing messages.
        Me.Enabled = False

        ' get current rows as list of integers
        Dim dvx As DataView
        Dim drx As DataRow
        Dim ListID As New List(Of Integer)
        Dim cmT As CurrencyManager
        cmT = CType(Me.BindingContext(dgvHistory.DataSource, dgvHistory.DataMember), CurrencyManager)
        dvx = CType(cmT.List(), DataView)

        ' enumerate records
        For j As Integer = 0 To dvx.Count - 1
            drx = dvx.Item(j).Row
            ListID.Add(CType(drx("ID"), Integer))
        Next
        Dim frmRXCalc As New frmResultsCalculate(pubSettings.FileName, Me.EquipID, Me.CSID, ListID)

        ' initiate calculate process
        ' This gets a little tricky. We need to disable form processing until the
        ' routine completes. Threading maybe an option however just do a kludgy loop
        '
        Me.Select()
        frmRXCalc.Show(Me)
        Do
            Application.DoEvents()
            ' The loop ends only when the calculation form hides or closes; until then this method
            ' does not return.
            If frmRXCalc.Visible = False Then Exit Do
        Loop

        Me.SetupData()
        Me.FormatGrid()
        Me.Cursor = Cursors.Default
        Me.Enabled = True

        ' bComplete is read before Dispose, because the form object is still needed for its
        ' result.
        If frmRXCalc.bComplete Then
            MessageBox.Show("Recalculation complete", "Recalculate results", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Recalculation did not complete!", "Recalculate results", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.Select()
        frmRXCalc.Dispose()

    End Sub
End Class
