' Shows a DataTable in a DataGridView, sorted by its DisplayOrder column. The first column's text
' becomes each row's header, and the remaining columns are narrow cells for numbers. Initialize
' stores the header text and height limit, then assigns the table; the inputDataSource setter
' builds the columns, and SetupHeaderCell works out myWidth and myHeight, which the Resize handler
' uses to fit the control. An optional enable table, sorted the same way, greys out disabled cells
' and drives CheckInput. The isLoading flag stops selection events while the code itself changes
' the grid. A context menu copies the grid to the clipboard as CSV, pastes matching CSV back, and
' raises Cleared for the host to handle.
Imports QCSettings

Public Class InputGrid

    Public Event selectionChanged(ByVal row As Integer, ByVal col As Integer, ByVal enable As Boolean)
    Public Event selectionUserChanged(ByVal row As Integer, ByVal col As Integer)
    Public Event Cleared()

    ''' <summary>
    ''' While True, CurrentCellChanged and CellClick raise no events, so changes the code makes to
    ''' the grid or selection are not reported as user actions.
    ''' </summary>
    Protected isLoading As Boolean
    ''' <summary>
    ''' Set by SetupHeaderCell; while these are zero, sizeGrid leaves the control's size alone.
    ''' </summary>
    Dim myWidth As Integer
    Dim myHeight As Integer
    Dim headerString As String

    Dim dv As DataView
    Dim _maxHeight As Integer

    Dim dvEnable As DataView

    Dim _limits(,) As Short
    Dim _input As Boolean '  for entering parts

    ''' <summary>
    ''' headerString and maxHeight are set before the table is assigned because the inputDataSource
    ''' setter calls SetupHeaderCell, which reads both. An empty sHeader falls back to the table's
    ''' first column name. The enable table is sorted by DisplayOrder so its row indexes line up
    ''' with the grid rows.
    ''' </summary>
    Public Sub Initialize(ByVal datasource As DataTable, ByVal enableresult As DataTable, ByVal sHeader As String, ByVal mHeight As Integer)
        isLoading = True
        If (sHeader = "") Then
            headerString = datasource.Columns(0).ColumnName
        Else
            headerString = sHeader
        End If
        maxHeight = mHeight
        inputDataSource = datasource
        If (Not IsNothing(enableresult)) Then
            dvEnable = New DataView(enableresult)
            dvEnable.Sort = "DisplayOrder"
        End If

        isLoading = False
    End Sub
    Property maxHeight() As Integer
        Get
            Return _maxHeight
        End Get

        Set(ByVal value As Integer)
            _maxHeight = value
        End Set
    End Property

    ''' <summary>
    ''' MaximumSize is raised before Height is set, so a smaller earlier maximum cannot clamp the
    ''' new height.
    ''' </summary>
    Property gridheight() As Integer
        Get
            Return Height
        End Get

        Set(ByVal value As Integer)
            MyBase.MaximumSize = New System.Drawing.Size(dgvInput.Width, value)
            MyBase.Height = value
        End Set
    End Property

    ''' <summary>
    ''' Searches the grid's child controls for its vertical scroll bar and reports whether it is
    ''' showing. sizeGrid uses this to leave room for the bar.
    ''' </summary>
    Public Function hasScrollBar() As Boolean
        Dim i As Control
        For Each i In Me.dgvInput.Controls
            If i.GetType() Is GetType(VScrollBar) Then
                Return i.Visible
            End If
        Next i
        Return False
    End Function

    ''' <summary>
    ''' Unbinds the grid first, then rebinds through the inputDataSource setter, which rebuilds the
    ''' columns and resizes the control.
    ''' </summary>
    Public Sub updateDataSource(ByVal ds As DataTable)
        dgvInput.DataSource = Nothing
        inputDataSource = ds
    End Sub

    Property inputDataSource() As DataTable
        Get
            ' The grid is always bound to a DataView, so the table is read back through it. Before
            ' any table has been assigned, this returns Nothing.
            If (Not IsNothing(dgvInput.DataSource)) Then
                Return CType(dgvInput.DataSource, DataView).Table
            Else
                Return Nothing
            End If
        End Get

        Set(ByVal value As DataTable)
            ' datagrid will display the visual or Displayorder if it exists
            isLoading = True
            If (IsNothing(value)) Then
                Exit Property
            End If
            dv = New DataView(value)
            ' The table must have a DisplayOrder column; its values decide the row order shown and
            ' the row positions used by the enable table.
            dv.Sort = "DisplayOrder"

            ' Columns are not generated automatically, so only the columns built by addColumns
            ' appear, and DisplayOrder stays out of the grid.
            dgvInput.AutoGenerateColumns = False

            dgvInput.DataSource = dv
            addColumns(dv)
            ' grid must be visible BEFORe enabling columns as visibility is lost
            ' when changing datasource
            isLoading = False
            If (IsNothing(value)) Then
                dgvInput.Visible = False
            Else
                Me.Visible = True
                SetupHeaderCell(headerString)
                dgvInput.ClearSelection()
            End If
        End Set

    End Property

    ''' <summary>
    ''' Adds one text column per table column, in table order, skipping DisplayOrder whatever its
    ''' case. Each column is named after its table column so that SetupHeaderCell, Paint and paste
    ''' can look it up by name.
    ''' </summary>
    Private Sub addColumns(ByVal dv As DataView)
        Dim dc As DataColumn
        Dim column As DataGridViewTextBoxColumn
        dgvInput.Columns.Clear()
        For Each dc In dv.Table.Columns
            If (dc.ColumnName.ToLower <> "displayorder") Then
                column = New DataGridViewTextBoxColumn()
                column.HeaderText = dc.ColumnName
                column.DataPropertyName = dc.ColumnName
                column.Name = dc.ColumnName
                dgvInput.Columns.Add(column)
            End If
        Next
    End Sub


    Property inputEnableResult() As DataView
        Get
            Return dvEnable
        End Get

        Set(ByVal value As DataView)
            dvEnable = value
        End Set
    End Property

    Property inputLimits() As Short(,)
        Get
            Return _limits
        End Get
        Set(ByVal value As Short(,))
            _limits = value
        End Set
    End Property

    Property input() As Boolean ' this is for entering data e.g. catalogue number
        Get
            Return _input
        End Get

        Set(ByVal Value As Boolean)
            _input = Value
        End Set
    End Property

    Property isReadOnly() As Boolean
        Get
            Return dgvInput.ReadOnly
        End Get

        Set(ByVal value As Boolean)
            dgvInput.ReadOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Hides the header column and makes every other column 50 wide, so the width is 110 for the
    ''' row headers plus 50 per value column. For example, four value columns give 310. The height
    ''' is the column header plus all rows plus 4, for example 23 + 5×22 + 4 = 137. The loop starts
    ''' at 1, which assumes the header column is at index 0.
    ''' </summary>
    Private Sub SetupHeaderCell(ByVal headerColName As String)

        ' header width is 110

        dgvInput.RowHeadersWidth = 110
        dgvInput.Visible = True
        Dim row As DataGridViewRow
        Dim maxWidth As Integer = 110
        Dim totalHeight As Integer = dgvInput.ColumnHeadersHeight
        Dim iCol As Integer
        If (dgvInput.ColumnCount > 0) Then
            dgvInput.Columns(headerColName).Visible = False
            dgvInput.Columns(headerColName).SortMode = DataGridViewColumnSortMode.NotSortable

            For iCol = 1 To dgvInput.Columns.Count - 1
                dgvInput.Columns(iCol).Width = 50
                dgvInput.Columns(iCol).SortMode = DataGridViewColumnSortMode.NotSortable
                maxWidth += 50
            Next
        End If
        dgvInput.TopLeftHeaderCell.Value = headerString
        For Each row In dgvInput.Rows
            totalHeight += row.Height
        Next
        myWidth = maxWidth
        myHeight = totalHeight + 4
        ' With maxHeight 100 and myHeight 137, the maximum is capped at 100, so the Height of 137
        ' set below is clamped and the grid scrolls. A maxHeight of 0 means no cap. A width of 0
        ' in MaximumSize places no limit on width.
        If (_maxHeight > 0 AndAlso _maxHeight < myHeight) Then
            ' if max allowed height is less than myheight
            ' scrollbar will be displayed
            MyBase.MaximumSize = New System.Drawing.Size(0, _maxHeight)
        Else
            MyBase.MaximumSize = New System.Drawing.Size(0, myHeight)
        End If
        MyBase.Height = myHeight

    End Sub

    ''' <summary>
    ''' Swallows the grid's formatting and parsing errors, so no default error dialog appears.
    ''' </summary>
    Private Sub dgvInput_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvInput.DataError
        e.Cancel = True
        e.ThrowException = False
    End Sub

    ''' <summary>
    ''' On every paint, copies each row's trimmed header-column value into its row header cell,
    ''' because that column itself is hidden.
    ''' </summary>
    Private Sub dgvInput_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvInput.Paint
        Dim row As DataGridViewRow
        For Each row In dgvInput.Rows
            row.HeaderCell.Value = row.Cells(headerString).Value.ToString.Trim
        Next
    End Sub

    ''' <summary>
    ''' Sets up single-cell selection with no adding, deleting, resizing or reordering, so the
    ''' layout worked out in SetupHeaderCell stays valid.
    ''' </summary>
    Private Sub InputGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isLoading = True
        With dgvInput
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .BorderStyle = BorderStyle.None
            .MultiSelect = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AllowUserToOrderColumns = False
            .RowHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            .RowHeadersWidth = 110
            .Visible = True
            .Enabled = True
        End With
        isLoading = False
    End Sub

    ''' <summary>
    ''' Any open edit is committed first, so it cannot be written back after the clearing. Every
    ''' column from index 1 is set to DBNull, except DisplayOrder, while column 0 keeps its value.
    ''' Failures are ignored when the current cell is moved to the first value cell, as happens when
    ''' there are no rows or no value column.
    ''' </summary>
    Public Overridable Sub ClearGrid()
        If dgvInput.IsCurrentCellInEditMode Then
            dgvInput.EndEdit()
        End If
        Dim dt As DataTable
        dt = inputDataSource
        Dim row As DataRow
        Dim iCol As Integer
        For Each row In dt.Rows
            For iCol = 1 To dt.Columns.Count - 1
                If (dt.Columns(iCol).ColumnName.ToLower <> "displayorder") Then row(iCol) = DBNull.Value
            Next
        Next
        Try
            dgvInput.CurrentCell = dgvInput.Rows(0).Cells(1)
        Catch ex As Exception
        End Try

        dgvInput.Refresh()
    End Sub

    ''' <summary>
    ''' Moves focus to the first value cell. isLoading keeps this move from raising
    ''' selectionChanged. The grid needs at least one row and two columns.
    ''' </summary>
    Public Sub activateCell()
        isLoading = True
        ActiveControl = dgvInput
        dgvInput.CurrentCell = dgvInput.Rows(0).Cells(1)
        dgvInput.CurrentCell.Selected = True
        dgvInput.Select()
        isLoading = False
    End Sub

    ''' <summary>
    ''' In read-only mode, entering a cell clears the selection, so no cell shows as highlighted.
    ''' </summary>
    Private Sub dgvInput_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInput.CellEnter
        ' appears to be some bug with selection
        If dgvInput.ReadOnly Then
            dgvInput.ClearSelection()
            Return
        End If
    End Sub

    Private Sub dgvInput_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvInput.CellPainting
        ' painting before new recordset is selected

        If e.ColumnIndex < 0 Then Return
        If e.RowIndex < 0 Then Exit Sub
        If (IsNothing(dvEnable)) Then Return
        ' on first column disable painting as colors fonts are set as per datasource
        If e.ColumnIndex = 0 Then Exit Sub
        ' Grid column c maps to enable column c-1 in the same row position. For example, grid cell
        ' (row 2, column 3) is painted light grey when dvEnable(2)(2) is False.
        If Not CBool(dvEnable(e.RowIndex)(e.ColumnIndex - 1)) Then
            e.CellStyle.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Overridable so derived grids can change the rules. Column 0 is not checked. "12" and "" are
    ''' accepted. "1.5" is rejected by the decimal-point test before IsNumeric runs, and "abc" is
    ''' rejected as non-numeric. Cancelling keeps the user in the cell.
    ''' </summary>
    Protected Overridable Sub dgvInput_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvInput.CellValidating
        If (e.ColumnIndex = 0) Then Exit Sub
        If e.FormattedValue.ToString.Contains(".") Then
            MessageBox.Show("Do not include decimal point", "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        ElseIf e.FormattedValue.ToString = "" Then
            Exit Sub ' allow no value
        ElseIf Not IsNumeric(e.FormattedValue) Then
            MessageBox.Show("Only numeric values accepted", "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    Private Sub dgvInput_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInput.CellValueChanged
    End Sub

    ''' <summary>
    ''' Reports only changes not made by the code, and only on value columns. It passes along
    ''' whether every enabled cell is filled.
    ''' </summary>
    Private Sub dgvInput_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInput.CurrentCellChanged
        If isLoading Then Exit Sub
        If dgvInput.SelectedCells.Count = 0 Then Exit Sub
        If dgvInput.SelectedCells(0).ColumnIndex < 1 Then Exit Sub

        If (dgvInput.SelectedCells.Count > 0) Then
            RaiseEvent selectionChanged(dgvInput.SelectedCells(0).RowIndex, dgvInput.SelectedCells(0).ColumnIndex, CheckInput())
        End If
    End Sub

    ''' <summary>
    ''' Returns the default False when there is no enable table. Otherwise it returns False at the
    ''' first enabled cell that holds DBNull, using the same c-1 column mapping as CellPainting, and
    ''' True if there is none. For example, if dvEnable(1)(0) is True and grid cell (1,1) is DBNull,
    ''' the result is False.
    ''' </summary>
    Public Function CheckInput() As Boolean
        Dim col As Integer
        Dim row As Integer
        If (IsNothing(dvEnable)) Then
            Exit Function
        End If

        For row = 0 To dgvInput.RowCount - 1
            For col = 1 To dgvInput.ColumnCount - 1
                Dim value As Object
                Dim enable As Object
                value = dgvInput.Item(col, row).Value
                enable = dvEnable(row)(col - 1)
                If (CBool(dvEnable(row)(col - 1)) AndAlso IsDBNull(dgvInput.Item(col, row).Value)) Then
                    Return False
                End If
            Next col
        Next row
        Return True
    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        isLoading = True
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dgvInput.TabStop = False
        isLoading = False
    End Sub

    ''' <summary>
    ''' Raised only for clicks not made by the code, with the first selected cell's position.
    ''' </summary>
    Private Sub dgvInput_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInput.CellClick
        If Not isLoading Then
            If (dgvInput.SelectedCells.Count = 0) Then Exit Sub
            RaiseEvent selectionUserChanged(dgvInput.SelectedCells(0).RowIndex, dgvInput.SelectedCells(0).ColumnIndex)
        End If
    End Sub

    Private Sub dgvInput_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInput.Resize
    End Sub

    Private Sub InputGrid_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        sizeGrid()
    End Sub

    ''' <summary>
    ''' The inner grid is kept 2 pixels shorter than the control. The width is myWidth plus 2 for
    ''' the border, or plus 18 when the vertical scroll bar is showing. For example, 310 becomes
    ''' 312, or 328 with the bar.
    ''' </summary>
    Private Sub sizeGrid()
        If myWidth = 0 Then
            Exit Sub
        End If
        If myHeight = 0 Then
            Exit Sub
        End If
        dgvInput.Height = Height - 2
        If (hasScrollBar()) Then
            Width = myWidth + 18
        Else
            Width = myWidth + 2
        End If
    End Sub

    Private Sub InputGrid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub InputGrid_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub

    ''' <summary>
    ''' Clear and Paste change data, so they are disabled when the grid is read-only; Copy is always
    ''' available.
    ''' </summary>
    Private Sub ContextMenuStripGrid_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripGrid.Opening
        ContextMenuStripGrid.Enabled = True
        ToolStripMenuItemClear.Enabled = Not dgvInput.ReadOnly
        ToolStripMenuItemPaste.Enabled = Not dgvInput.ReadOnly ' paste will error if invalid format is entered
    End Sub

    Private Sub ToolStripMenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCopy.Click
        getClipData()
    End Sub

    ''' <summary>
    ''' Builds one line per row with every column's value joined by commas, including the hidden
    ''' header column, and joins the lines with Environment.NewLine. Paste expects exactly this
    ''' shape. The text goes onto the clipboard as UTF-8 bytes in a MemoryStream under the CSV
    ''' format. With copy set to True, the data stays on the clipboard after the application exits.
    ''' </summary>
    Private Sub getClipData()
        Dim row As Integer
        Dim col As Integer
        Dim tempString As String
        Dim bytes() As Byte
        tempString = ""
        For row = 0 To dgvInput.RowCount - 1
            For col = 0 To dgvInput.ColumnCount - 1
                tempString = tempString & dgvInput.Rows(row).Cells(col).Value.ToString
                If col < dgvInput.ColumnCount - 1 Then tempString = tempString & ","
            Next
            If row < dgvInput.RowCount - 1 Then tempString = tempString & Environment.NewLine
        Next
        'add data to clipboard
        bytes = System.Text.Encoding.UTF8.GetBytes(tempString)
        Dim mstream As New System.IO.MemoryStream(bytes)        ' Create Stream data type.
        Dim dao As New DataObject                       ' Create a DataObject variable.
        Try
            dao.SetData(DataFormats.CommaSeparatedValue, mstream)
            Clipboard.SetDataObject(dao, True)
        Catch ex As Exception
            MessageBox.Show("Unable to copy to clipboard: " & ex.Message, "Copy", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ToolStripMenuItemClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemClear.Click
        RaiseEvent Cleared()
    End Sub

    Private Sub ToolStripMenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPaste.Click
        Dim idoPaste As IDataObject
        idoPaste = Clipboard.GetDataObject
        Dim objData As Object
        objData = idoPaste.GetData(DataFormats.CommaSeparatedValue)
        If IsNothing(objData) Then Exit Sub

        Dim ms As System.IO.MemoryStream
        ms = CType(objData, System.IO.MemoryStream)
        Dim bytes() As Byte
        bytes = ms.ToArray
        Dim csv As String
        csv = System.Text.Encoding.UTF8.GetString(bytes)
        Dim mArray() As String
        Dim myArray() As String
        Dim iCol As Integer
        Dim iRow As Integer
        Dim noColumns As Integer
        Dim noRows As Integer

        ' CChar keeps only the first character of Environment.NewLine, so on Windows each line
        ' after the first still starts with a line feed in its first field. The Trim comparison
        ' further down absorbs it.
        mArray = csv.Split(New Char() {CChar(Environment.NewLine)})

        ' is field in same order
        noColumns = dgvInput.ColumnCount
        noRows = dgvInput.RowCount

        ' The number of pasted lines must equal the number of grid rows exactly; GetUpperBound
        ' returns the count minus 1.
        If mArray.GetUpperBound(0) <> noRows - 1 Then
            MessageBox.Show("Invalid format")
            Exit Sub
        End If
        Dim cData(noRows - 1, noColumns - 1) As String
        For iRow = 0 To mArray.GetUpperBound(0)
            myArray = mArray(iRow).Split(New Char() {CChar(",")})

            ' Each line must have as many fields as the grid has columns, including the hidden
            ' header column.
            If myArray.GetUpperBound(0) <> noColumns - 1 Then
                MessageBox.Show("Invalid format")
                Exit Sub
            End If
            For iCol = 0 To myArray.GetUpperBound(0)
                cData(iRow, iCol) = myArray(iCol)
            Next
        Next

        For iRow = 0 To cData.GetUpperBound(0)
            Dim sfield As String
            ' check first column in cData and dgvInput
            sfield = dgvInput.Rows(iRow).Cells(0).Value.ToString
            ' A line is applied only when its first field matches that row's header value, so data
            ' cannot land on a different item. Lines that do not match are skipped without a
            ' message.
            If cData(iRow, 0).Trim = sfield.Trim Then
                For iCol = 1 To cData.GetUpperBound(1)
                    ' Only visible columns are written, which excludes the hidden header column.
                    ' An empty field clears its cell to DBNull.
                    If dgvInput.Columns(iCol).Visible Then ' update only visible fields
                        If cData(iRow, iCol) <> "" Then
                            dgvInput.Rows(iRow).Cells(iCol).Value = cData(iRow, iCol)
                        Else
                            dgvInput.Rows(iRow).Cells(iCol).Value = DBNull.Value
                        End If
                    End If
                Next
            End If
        Next
   End Sub

End Class
