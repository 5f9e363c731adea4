' Shows one row per piece of equipment from a typed data table in a grid, colours each row by its
' status code and turns clicks on the grid's button cells into events for whatever code handles
' this form. setupdata loads the table through DataMain using the settings file name, then
' FormatGridViewFirst binds it and builds the columns, and sizeMain fits the form to the row
' count. The shared isLoading flag keeps the formatting and selection handlers quiet while the
' grid is being bound. The cell-formatting and click handlers find columns by fixed positions 0 to
' 4, so the order in which FormatGridViewFirst adds columns must stay as it is.
Imports System.ComponentModel


Public Class frmMain

    ''' <summary>
    ''' True only while FormatGridViewFirst binds and builds the grid, so CellFormatting and
    ''' SelectionChanged do nothing with half-built rows.
    ''' </summary>
    Dim isLoading As Boolean
    ''' <summary>
    ''' The table the grid is bound to; setupdata replaces it on each call.
    ''' </summary>
    Dim dtMain As dsMain.MainDataTable

    ''' <summary>
    ''' Each row-carrying event below passes the row that was selected when the cell was clicked or
    ''' the selection changed.
    ''' </summary>
    Public Event setupEquipment()
    Public Event readStrip(ByVal rw As dsMain.MainRow)
    Public Event showChart(ByVal rw As dsMain.MainRow)
    Public Event showHistory(ByVal rw As dsMain.MainRow)
    Public Event showAims(ByVal rw As dsMain.MainRow)
    Public Event statusUpdate(ByVal rw As dsMain.MainRow)

    'this is used to make the screen exactly the height of the settings + the column header plus one row, rather than seeing greyness at the bottome of the screen
    Const sizeOffset As Integer = 62

#Region " Properties "
    '----------------------------------------------------------------------------------------------------------
    Public ReadOnly Property selectedRow() As dsMain.MainRow
        Get
            ' Only the first selected row is used; when nothing is selected the property returns
            ' Nothing, and callers check for that.
            With dgvMain.SelectedRows
                If .Count = 0 Then Return Nothing
                ' The grid is bound to a DataTable, so each bound item is a DataRowView, and its
                ' Row is the underlying table row.
                Return CType(.Item(0).DataBoundItem, DataRowView).Row
            End With
        End Get
    End Property
#End Region

    ' ''LAB SETUP section
    '----------------------------------------------------------------------------------------------------------
    Private Sub FormatGridViewFirst()
        ' Set before binding because binding itself fires CellFormatting and SelectionChanged.
        isLoading = True
        ' Without this the grid would add its own column for every table field, and the fixed
        ' indices used by the handlers would no longer match.
        dgvMain.AutoGenerateColumns = False
        Try
            ' A binding failure only shows an error code; the method carries on with whatever
            ' columns the grid has.
            dgvMain.DataSource = dtMain
        Catch ex As Exception
            MessageBox.Show("Error code: M0050")
        End Try


        ' Columns are built only on the first call; later calls from setupdata just rebind the new
        ' table and keep the existing layout.
        If dgvMain.ColumnCount > 0 Then
            isLoading = False
            Exit Sub
        End If
        dgvMain.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' sizeMain reads this template height to work out the grid and form height.
        dgvMain.RowTemplate.Height = 33


        ' hide all columns
        For Each column As DataGridViewColumn In dgvMain.Columns
            column.Visible = False
        Next column
        ' set some properties for all columns
        With dgvMain 'General settings
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
            .ReadOnly = True
            .AllowUserToAddRows = False

        End With

        ' Index 0: an unbound icon column that CellFormatting fills from the hidden npr value; it
        ' is inserted rather than added so it stays first.
        Dim typeColumn As New DataGridViewImageColumn
        typeColumn.Name = "Type"
        typeColumn.Width = 40
        ' Programmatic sorting means clicks on this header are handled by
        ' dgvMain_ColumnHeaderMouseClick, which sorts on npr.
        typeColumn.SortMode = DataGridViewColumnSortMode.Programmatic
        typeColumn.ValuesAreIcons = True
        dgvMain.Columns.Insert(0, typeColumn)


        ' Index 1: the equipment name as a button; clicking it raises readStrip, and
        ' CellFormatting adds the strip name in brackets.
        Dim EquipmentNameColumn As New DataGridViewButtonColumn
        EquipmentNameColumn.Name = "NameLink"
        EquipmentNameColumn.HeaderText = "Equipment (control strip)"
        EquipmentNameColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        EquipmentNameColumn.Width = 250
        EquipmentNameColumn.DataPropertyName = "name"
        EquipmentNameColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        EquipmentNameColumn.CellTemplate.ToolTipText = "Click to read a control strip"
        EquipmentNameColumn.CellTemplate.Style.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        EquipmentNameColumn.SortMode = DataGridViewColumnSortMode.Automatic
        EquipmentNameColumn.CellTemplate.Style.Padding = New Padding(3)
        EquipmentNameColumn.FlatStyle = FlatStyle.System
        dgvMain.Columns.Add(EquipmentNameColumn)

        ' Index 2: the status code shown as a button; CellFormatting swaps the number for a word
        ' and the click raises showChart.
        Dim statusCol As New DataGridViewButtonColumn

        Dim advancedCellStyle As New DataGridViewAdvancedBorderStyle()
        advancedCellStyle.All = DataGridViewAdvancedCellBorderStyle.InsetDouble


        statusCol.Name = "StatusLink"
        statusCol.HeaderText = "Status(chart)"
        statusCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' This later assignment leaves the column named "status", which is the name CellFormatting
        ' uses to read each row's status code.
        statusCol.Name = "status"
        statusCol.Width = 90
        statusCol.DataPropertyName = "status"
        statusCol.SortMode = DataGridViewColumnSortMode.Automatic
        statusCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        statusCol.FlatStyle = FlatStyle.Standard
        statusCol.CellTemplate.Style.Padding = New Padding(3)
        statusCol.CellTemplate.ToolTipText = "Click to see Chart"
        dgvMain.Columns.Add(statusCol)


        ' Index 3: the date of the last result; clicking it raises showHistory.
        Dim historyCol As New DataGridViewButtonColumn
        historyCol.Name = "StatusDate"
        historyCol.HeaderText = "Last result date"
        historyCol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        historyCol.Width = 125
        historyCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        historyCol.DataPropertyName = "LastMonDate"
        historyCol.CellTemplate.Style.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        historyCol.CellTemplate.ToolTipText = "Click to see history"
        historyCol.SortMode = DataGridViewColumnSortMode.Automatic
        ' A DBNull date is shown as "No results" instead of an empty button.
        historyCol.CellTemplate.Style.NullValue = "No results"
        historyCol.FlatStyle = FlatStyle.Standard
        historyCol.CellTemplate.Style.Padding = New Padding(3)
        dgvMain.Columns.Add(historyCol)

        ' Index 4: the aim value; Fill mode lets it take whatever width the fixed-width columns
        ' leave.
        Dim aimsCol As New DataGridViewButtonColumn
        aimsCol.Name = "code"
        aimsCol.HeaderText = "Aim"
        aimsCol.DataPropertyName = "Aim"
        aimsCol.CellTemplate.Style.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        aimsCol.CellTemplate.ToolTipText = "Current Code"
        aimsCol.SortMode = DataGridViewColumnSortMode.Automatic
        aimsCol.FlatStyle = FlatStyle.Standard
        aimsCol.CellTemplate.Style.Padding = New Padding(3)
        aimsCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvMain.Columns.Add(aimsCol)

        ' The columns from here on are hidden and exist so that handlers can read row values by
        ' column name, such as CSName and npr in CellFormatting.
        Dim csName As New DataGridViewTextBoxColumn
        csName.Name = "CSName"
        csName.HeaderText = "Control strip(Click to read)"
        csName.Visible = False
        csName.DataPropertyName = "CSName"
        csName.CellTemplate.Style.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        csName.SortMode = DataGridViewColumnSortMode.Automatic
        csName.CellTemplate.Style.Padding = New Padding(3)
        dgvMain.Columns.Add(csName)


        Dim nprColumn As New DataGridViewTextBoxColumn
        nprColumn.Name = "npr"
        nprColumn.DataPropertyName = "NPR"
        nprColumn.Visible = False
        dgvMain.Columns.Add(nprColumn)


        Dim numMon As New DataGridViewTextBoxColumn
        numMon.Name = "monitors"
        numMon.DataPropertyName = "monitors"
        numMon.Visible = False
        dgvMain.Columns.Add(numMon)

        Dim nameColumn As New DataGridViewTextBoxColumn
        nameColumn.Name = "name"
        nameColumn.DataPropertyName = "name"
        nameColumn.Visible = False
        dgvMain.Columns.Add(nameColumn)

        Dim IdColumn As New DataGridViewTextBoxColumn
        IdColumn.Name = "Equipmentid"
        ' The grid column is named Equipmentid but is bound to the table's id field.
        IdColumn.DataPropertyName = "id"
        IdColumn.Visible = False
        dgvMain.Columns.Add(IdColumn)

        Dim aimsSourceIDColumn As New DataGridViewTextBoxColumn
        aimsSourceIDColumn.Name = "AimsSourceID"
        aimsSourceIDColumn.DataPropertyName = "AimsSourceID"
        aimsSourceIDColumn.Visible = False
        dgvMain.Columns.Add(aimsSourceIDColumn)

        Dim csID As New DataGridViewTextBoxColumn
        csID.Name = "ControlStripID"
        csID.DataPropertyName = "ControlStripID"
        csID.Visible = False
        dgvMain.Columns.Add(csID)

        Dim monDate As New DataGridViewTextBoxColumn
        monDate.Name = "LastMonDate"
        monDate.DataPropertyName = "LastMonDate"
        monDate.Visible = False
        dgvMain.Columns.Add(monDate)

        dgvMain.RowHeadersVisible = False

        isLoading = False
    End Sub

    Public Function setupdata() As Boolean

        'get the Equipment Control Strips data
        Dim aTemp As zalmeRo.MainData.DataMain = Nothing
        ' The data source is built from the file name in the shared settings.
        aTemp = New zalmeRo.MainData.DataMain(pubSettings.FileName)

        If IsNothing(dtMain) Then
            dtMain = New dsMain.MainDataTable
        End If
        ' The previous table is emptied before the reference is replaced.
        dtMain.Clear()

        ' The new table comes from DataMain; FormatGridViewFirst then rebinds the grid to it.
        dtMain = aTemp.MainDataTable()
        aTemp = Nothing
        FormatGridViewFirst()

        sizeMain()
        ' An empty table hides the grid and shows the button that raises setupEquipment, so the
        ' user can define equipment.
        If dtMain.Rows.Count > 0 Then
            btnLabName.Visible = False
            dgvMain.Visible = True
        Else
            btnLabName.Visible = True
            dgvMain.Visible = False
        End If
    End Function
    ''' <summary>
    ''' Sizes the grid to show every row and locks the form's width. For example, with a 23-pixel
    ''' header, 33-pixel rows and 4 rows, the grid is 23 + 4 + 132 = 159 high, the form's maximum
    ''' height is 159 + 62 = 221, and its minimum height is 23 + 2 + 33 + 62 = 120, which is just
    ''' enough for one row.
    ''' </summary>
    Public Sub sizeMain()
        'this takes the data table values and sizes the datagridview appropriately
        Dim rowCount As Integer = dtMain.Rows.Count
        Dim rowHeight, gridHeight As Integer
        dgvMain.Width = 600

        rowHeight = dgvMain.RowTemplate.Height
        gridHeight = dgvMain.ColumnHeadersHeight + 4 + (rowHeight * rowCount)

        dgvMain.Height = gridHeight
        dgvMain.Refresh()

        lblLabName.Text = pubSettings.LabName

        'turn the header to match the grid view  sizeOffset
        Me.MinimumSize = New Size(625, dgvMain.ColumnHeadersHeight + 2 + rowHeight + sizeOffset)
        Me.MaximumSize = New Size(625, gridHeight + sizeOffset)
        ' Setting the height fires frmMain_Resize, which sets the grid back to this height minus
        ' sizeOffset, the same gridHeight computed above.
        Me.Height = MaximumSize.Height

        Me.Refresh()

    End Sub
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close from the window's close box is cancelled, so the form stays open; closes for any
        ' other reason, such as the application shutting down, go ahead.
        If e.CloseReason = Windows.Forms.CloseReason.UserClosing Then e.Cancel = True

    End Sub
    ''' <summary>
    ''' The label sits at the top and both the grid and the setup button start at 25 below it;
    ''' setupdata shows only one of the two.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.BackColor = Color.LightGray
        btnLabName.Text = "Click to define equipment"
        btnLabName.Top = 25
        lblLabName.Top = 0
        LabelLabStatus.Visible = False
        Me.Width = 600
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.Left = 10

        dgvMain.AutoSize = False
        dgvMain.Left = 5
        dgvMain.Top = 25
        dgvMain.BackgroundColor = Color.LightGray


    End Sub

    ''' <summary>
    ''' Runs for every painted cell. It colours columns 0 to 5 of a row by the status code and
    ''' rewrites the values shown in columns 0, 1 and 2. For example, status 1 makes those cells
    ''' yellow and shows "Ex Action" in column 2. A status value that matches no case keeps the
    ''' default colours and shows the raw number.
    ''' </summary>
    Private Sub dgvMain_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvMain.CellFormatting
        'Set the forecolor and alignment for the cell based on the category
        If isLoading Then Exit Sub
        If e.ColumnIndex > 5 Then Exit Sub
        Dim rowStatus As Int16
        Dim npr As String

        ' A row with a null status is treated as status 3 (no history).
        If IsDBNull(dgvMain("status", e.RowIndex).Value) Then
            rowStatus = 3
        Else
            rowStatus = CShort(dgvMain("status", e.RowIndex).Value)
        End If

        Select Case rowStatus

            Case 0 ''no flags or exceptions
                ' The selection colour matches the back colour so the status colour stays visible
                ' on the selected row.
                e.CellStyle.BackColor = Color.LightGreen
                e.CellStyle.SelectionBackColor = Color.LightGreen
            Case 1 'exception action
                e.CellStyle.BackColor = Color.Yellow
                e.CellStyle.SelectionBackColor = Color.Yellow
            Case 2 '3patternexceptions
                e.CellStyle.BackColor = Color.LightPink
                e.CellStyle.SelectionBackColor = Color.LightPink
            Case 3 'nohistory
                e.CellStyle.BackColor = Color.FromArgb(235, 235, 235)
                e.CellStyle.SelectionBackColor = Color.FromArgb(235, 235, 235)
            Case 99
                e.CellStyle.BackColor = Color.FromArgb(210, 210, 210)
                e.CellStyle.SelectionBackColor = Color.FromArgb(210, 210, 210)

        End Select
        If e.ColumnIndex = 1 Then
            'showing equipment name + CS name
            If Not IsDBNull(dgvMain("CSName", e.RowIndex).Value) Then
                ' For example, a name with a strip name becomes "name (strip name)"; rows without
                ' a strip name show the name alone.
                e.Value = e.Value.ToString & " (" & CStr(dgvMain("CSName", e.RowIndex).Value) & ")"
            End If
        ElseIf e.ColumnIndex = 2 Then
            'showing status
            Select Case rowStatus
                Case 3 'nohistory
                    e.Value = "No results"
                Case 2
                    e.Value = "Ex Control"
                Case 1
                    e.Value = "Ex Action" '"Exception action"
                Case 0
                    e.Value = "OK"
                Case 99
                    e.Value = "View chart"

            End Select
        ElseIf e.ColumnIndex = 0 Then
            'npr type icon
            Try
                ' Unknown codes, including an empty one from DBNull, leave the cell value
                ' unchanged. Any exception here is swallowed, so the icon cell is simply left as
                ' it was.
                npr = dgvMain("npr", e.RowIndex).Value.ToString
                Select Case npr

                    Case "N"
                        e.Value = My.Resources.film_icon2
                    Case "P"
                        e.Value = My.Resources.print_icon

                    Case "R"
                        e.Value = My.Resources.reversal_icon

                    Case "V"
                        e.Value = My.Resources.filmBW

                    Case "W"
                        e.Value = My.Resources.printBW1

                    Case "C" '' to keep for backward compatability, the setup change of "C" to "P" for chemical control strips didn't matter
                        'the chemical control strip is the same as a print control strip
                        e.Value = My.Resources.Chemical 'chemical control strip

                    Case "I" ''to keep for backward compatability
                        ''all "I" designated control strips will be reassigned to "P" control strips by the programer.
                        e.Value = My.Resources.PrintTest ' "I" = print test

                End Select
                ' Mono's image cell paints only an Image, not an Icon.
                If TypeOf e.Value Is Icon Then e.Value = DirectCast(e.Value, Icon).ToBitmap()
            Catch ex As Exception

            End Try

        End If
    End Sub


    Private Sub dgvMain_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMain.CellMouseEnter
        ' Shows a hand over any cell because the visible columns act as buttons.
        dgvMain.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Clicking the icon header sorts on the hidden npr column and flips the glyph itself. While
    ''' the glyph is not Descending (including the first click, when it is None) the sort is
    ''' descending; the next click makes it ascending.
    ''' </summary>
    Private Sub dgvMain_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvMain.ColumnHeaderMouseClick
        'change the sortorder of the 1st column NPR from ascending to descending (default is ascending sort while default for other headers is that Descending sort). This reversal allows us to group all similar npr types together in sort 
        If e.ColumnIndex = 0 Then
            If dgvMain.Columns(0).HeaderCell.SortGlyphDirection = SortOrder.Descending Then
                dgvMain.Sort(dgvMain.Columns("npr"), System.ComponentModel.ListSortDirection.Ascending)
                dgvMain.Columns(0).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            Else
                dgvMain.Sort(dgvMain.Columns("npr"), System.ComponentModel.ListSortDirection.Descending)
                dgvMain.Columns(0).HeaderCell.SortGlyphDirection = SortOrder.Descending
            End If

        End If
    End Sub


    ''' <summary>
    ''' The row is taken from selectedRow, not from e.RowIndex, and each column index maps to one
    ''' event.
    ''' </summary>
    Private Sub dgvMain_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMain.CellContentClick
        If ((e.RowIndex = -1)) Then Return ' The column header was clicked.

        Dim rw As dsMain.MainRow = selectedRow
        If IsNothing(rw) Then Exit Sub
        If e.ColumnIndex = 1 Then ''read control strip and reload data
            RaiseEvent readStrip(rw)
        ElseIf e.ColumnIndex = 2 Then
            ' A null or zero Monitors value means there are no results to chart, so nothing is
            ' raised.
            If Not rw.IsMonitorsNull Then
                If rw.Monitors = 0 Then Exit Sub
                If rw.IsControlStripIDNull Then Exit Sub ''no Control Strip on the equipment, so we couldn't read an existing one or define a new one.Therefore, no chart can show
                RaiseEvent showChart(rw)
            End If

        ElseIf e.ColumnIndex = 3 Then 'show history
            ' The history event needs the same non-null, non-zero Monitors value but does not need
            ' a control strip.
            If Not rw.IsMonitorsNull Then
                If rw.Monitors = 0 Then Exit Sub
                RaiseEvent showHistory(rw)
            End If

        ElseIf e.ColumnIndex = 4 Then 'if aims code link exists, then go to the link, if not then show aims form
            ' showAims is raised with the row whether or not AimsSourceID is null.
            If Not rw.IsAimsSourceIDNull Then
                RaiseEvent showAims(rw)
            Else
                RaiseEvent showAims(rw)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Reports each change of selection after loading, using the first selected row, through
    ''' statusUpdate.
    ''' </summary>
    Private Sub dgvMain_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMain.SelectionChanged
        If isLoading Then Exit Sub ' ignore selection changes during loading of the GridView.
        If dgvMain.SelectedRows.Count = 0 Then Exit Sub
        Dim rw As dsMain.MainRow = CType(dgvMain.SelectedRows.Item(0).DataBoundItem, DataRowView).Row
        RaiseEvent statusUpdate(rw)
    End Sub


    '---------------------------------------------------------------------------------------------------------------------
    Private Sub frmMain_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the grid sizeOffset shorter than the form, so shrinking the form toward its
        ' minimum height shortens the grid and the rows that no longer fit scroll.
        dgvMain.Height = Me.Height - sizeOffset
    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

    End Sub

    ''' <summary>
    ''' This button is visible only when the loaded table has no rows.
    ''' </summary>
    Private Sub btnLabName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLabName.Click
        RaiseEvent setupEquipment()
    End Sub

End Class
