''' <summary>
''' Shows one control strip's results for one piece of equipment as a vertical stack of line charts,
''' one per result step, with a scroll bar that moves a fixed-size window of points through the
''' history. The Load handler first builds the chart controls in ChartSetup from the strip
''' specification. It then fills them in SetupData with one DataChart per chart, so mycharts(n)
''' pairs with myDatachart(n), and adds them to the form, after which PaintForm lays them out on
''' every paint and resize. Clicking a chart toggles between the stacked view and that chart alone;
''' clicking a point opens density input or raises itemClicked, right-clicking edits a comment, and
''' hovering shows a draggable comment label whose position is kept as ratios of the form size.
''' Display preferences and print size live in application settings, and GetImage renders the charts
''' off-screen for printing, the clipboard and saved PNG files with an XML report.
''' </summary>
Public Class frmChart1
    Dim locCSID As Integer
    Dim locVariantID As Integer
    Dim CSCodes(,) As String
    ''' <summary>
    ''' Strip specification loaded by ChartSetup; SetupData and NewChart read step names, limits,
    ''' validity flags and the display lookup from it, so ChartSetup must succeed before any data is
    ''' loaded.
    ''' </summary>
    Dim locCSSpecs As QCControlStrips.ControlStrips.CSSpecs
    Dim locDataConnect As DataConnect
    Dim myConnString As String
    ''' <summary>
    ''' Chart controls, one per result step; each control's Tag holds its own index, which
    ''' Chart_ChartClick copies into ChartDisplay.
    ''' </summary>
    Private WithEvents mycharts As New List(Of ChartPlotY55.ChartY55)
    ''' <summary>
    ''' Data sets filled by SetupData in chart order; entry 0 also supplies the MonID, comment and
    ''' date lookups used by the click, hover and save handlers, whichever chart raised them.
    ''' </summary>
    Dim myDatachart As New List(Of DataChart)
    ''' <summary>
    ''' Held WithEvents so that its SaveUpdate event reaches this form.
    ''' </summary>
    Private WithEvents locfrmDensInput As frmDensInput
    ''' <summary>
    ''' -1 while all charts are stacked; otherwise the index of the single chart shown at full
    ''' height. PaintForm and GetImage both branch on it.
    ''' </summary>
    Dim ChartDisplay As Integer = -1
    Dim ChartCount As Short
    ''' <summary>
    ''' Number of points in the visible window; SetupData reloads it from the chartPoints setting
    ''' before each use.
    ''' </summary>
    Dim iPoints As Integer = 15
    Dim sBands As Short
    Dim sLineWidth As Short
    Dim iPrintWidth As Integer
    Dim iPrintHeight As Integer
    ''' <summary>
    ''' Reused while it is open; its ChartUpdate event reloads the data.
    ''' </summary>
    Friend WithEvents myChartprefs As ChartPrefs
    Dim sLabName As String, sEquipmentName As String, sEQType As String, sProcess As String
    Dim bMouseDown As Boolean  'used for moving the lblComment control
    Dim sngCmtTopRatio As Double, sngCmtLeftRatio As Double 'lblComment position relative to the form
    Dim Xi As Integer, Yi As Integer, sngCmtTop As Integer  'lblComment position relative to the form

    Public Event SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer)
    Public Event CloseChart(ByVal frm As frmChart1)
    Public Event itemClicked(ByVal sender As Label, ByVal index As Integer, ByVal add As Boolean)

    Private Declare Function BitBlt Lib "gdi32.dll" Alias "BitBlt" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    Private Declare Function SetWindowPos Lib "user32.dll" Alias "SetWindowPos" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Private Const HWND_TOPMOST As Integer = -1
    Private Const HWND_NOTOPMOST As Integer = -2
    Private Const SWP_NOMOVE As Integer = &H2
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const TOPMOST_FLAGS As Integer = SWP_NOMOVE Or SWP_NOSIZE

    Private printImage As Image
    ''' <summary>
    ''' Passed on to the density input dialog when a point is clicked.
    ''' </summary>
    Private lastDate As New Nullable(Of Date)

    ''' <summary>
    ''' Only stores the arguments; the strip specification and the data are loaded later by the Load
    ''' handler.
    ''' </summary>
    Public Sub New(ByVal pLabName As String, ByVal pEqID As Integer, ByVal csid As Integer, ByVal sEquipmentType As String, _
                     ByVal sEqName As String, ByVal lastMonDate As Nullable(Of Date))


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' These three styles turn on double-buffered user painting, which reduces flicker while
        ' PaintForm repositions the charts.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' Add any initialization after the InitializeComponent() call.
        EquipID = pEqID
        myConnString = pubDataConnect.oleConnection
        locCSID = csid
        sEquipmentName = sEqName
        sLabName = pLabName
        sEQType = sEquipmentType
        lastDate = lastMonDate

    End Sub
    Private Sub frmChart1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Lets the owner drop its reference to this chart form once the form is disposed.
        RaiseEvent CloseChart(Me)
    End Sub
    Private Sub frmChart1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.chart2

        ' Saving to file is offered only when LabType is 2 or above.
        If pubSettings.LabType < 2 Then
            SaveChartToFileToolStripMenuItem1.Visible = False
        Else
            SaveChartToFileToolStripMenuItem1.Visible = True
        End If

        ' Width is capped at 150 pixels and height is unlimited, so long comments wrap downward.
        lblComment.MaximumSize = New System.Drawing.Size(150, 0)
        lblComment.Padding = New System.Windows.Forms.Padding(2)

        lblLabName.Top = 0
        lblLabName.Text = sLabName & ": " & sEquipmentName & ": " & sEQType
        lblLabName.Left = CInt(Me.Width / 2 - lblLabName.Width / 2)
        lblComment.Visible = False
        MenuStripChart.Visible = False

        ' Order matters: ChartSetup creates the chart controls and loads locCSSpecs, which
        ' SetupData needs; on failure the form is hidden and the rest of loading is skipped.
        If Not ChartSetup(locCSID) Then
            MessageBox.Show(("Cannot display chart: Error FC0114"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Hide()
            Exit Sub
        End If
        ' When SetupData fails the form is hidden, but the charts are still added and the caption
        ' is still set.
        If Not SetupData() Then
            MessageBox.Show(("Cannot display chart: Error FC0120"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Hide()
        End If
        addCharts()

        ' CSName was filled by ChartSetup above.
        Me.Text = "Chart for: " & sLabName & ": " & sEquipmentName & " (" & CSName & " control strip)"


    End Sub
    Private Sub MakeNormal(ByVal hwnd As Integer)
        ' SWP_NOMOVE and SWP_NOSIZE make SetWindowPos change only the z-order, leaving the
        ' window's position and size as they are.
        SetWindowPos(hwnd, HWND_NOTOPMOST, 0, 0, 0, 0, TOPMOST_FLAGS)
    End Sub
    Private Sub MakeTopMost(ByVal hwnd As Integer)
        SetWindowPos(hwnd, HWND_TOPMOST, 0, 0, 0, 0, TOPMOST_FLAGS)
    End Sub

    ''' <summary>
    ''' Toggles between the stacked view and a single chart. A click while all charts show hides
    ''' every other chart and records the clicked chart's Tag index; any click while one chart shows
    ''' restores all charts and hides the comment. Refresh then runs PaintForm, which sizes a single
    ''' chart to the full area.
    ''' </summary>
    Private Sub Chart_ChartClick(ByVal sender As ChartPlotY55.ChartY55)

        Dim count As Integer, count2 As Integer
        If ChartDisplay = -1 Then  'Currently ALL charts are being shown
            ChartDisplay = CType(sender.Tag, Integer)
            For count = 0 To mycharts.Count - 1
                mycharts(count).Visible = False
            Next
            sender.Visible = True
        Else  'A single chart is displayed
            ChartDisplay = -1
            For count2 = 0 To mycharts.Count - 1
                mycharts(count2).Visible = True
            Next
            lblComment.Visible = False
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Index is the point's position in the plotted window; its monitoring ID is always read from
    ''' the first data set, whichever chart was clicked.
    ''' </summary>
    Private Sub Chart_ItemClick(ByVal sender As Object, ByRef Index As Short)
        ' display Density input for this month
        selectedMonID = myDatachart(0).MonID(Index)

        ' In hideInput mode no dialog opens; the owner is told through itemClicked, with add True
        ' when the label has no border and False when it already has one.
        If hideInput Then
            If TypeOf sender Is Label Then
                If Not CType(sender, Label).BorderStyle = BorderStyle.None Then
                    ' indicates the default colour settings and allows to correctly highlight any previous selection which showed audible details
                    RaiseEvent itemClicked(CType(sender, Label), selectedMonID, False)
                Else
                    RaiseEvent itemClicked(CType(sender, Label), selectedMonID, True)
                End If
            End If
        Else
            Me.Cursor = Cursors.WaitCursor
            ' Opened modally; a save inside it raises SaveUpdate, which is handled below and
            ' reloads the data.
            locfrmDensInput = New frmDensInput(pubSettings.LabName, EquipID, locCSID, myDatachart(0).AimID(Index), selectedMonID, lastDate, True)

            Try
                locfrmDensInput.ShowDialog()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MessageBox.Show(("Error C0176"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                ' The dialog is disposed and the cursor restored whether or not ShowDialog threw.
                locfrmDensInput.Dispose()
                Me.Cursor = Cursors.Default
                Me.Activate()
            End Try
        End If
    End Sub

    Private _hideInput As Boolean = False
    ''' <summary>
    ''' When True, point clicks raise itemClicked instead of opening density input.
    ''' </summary>
    Public Property hideInput As Boolean
        Get
            Return _hideInput
        End Get
        Set(ByVal value As Boolean)
            _hideInput = value
        End Set
    End Property
    Private _selectedMonID As Integer
    ''' <summary>
    ''' Monitoring ID of the last clicked point, set by Chart_ItemClick before either of its
    ''' branches runs.
    ''' </summary>
    Public Property selectedMonID As Integer
        Get
            Return _selectedMonID
        End Get
        Set(ByVal value As Integer)
            _selectedMonID = value
        End Set
    End Property
    ''' <summary>
    ''' Opens the comment editor for the clicked point's monitoring ID and date from the first data
    ''' set; only an OK result reloads the data, so the edited comment shows on hover.
    ''' </summary>
    Private Sub Chart_ItemRightClick(ByVal sender As Object, ByRef Index As Short)
        Me.Cursor = Cursors.WaitCursor
        Dim frmComment As New frmComment(myDatachart(0).MonID(Index), myDatachart(0).ChartDate(Index))

        If frmComment.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Refresh the data
            Me.Cursor = Cursors.WaitCursor
            SetupData()
        End If
        frmComment.Dispose()
        Me.Activate()
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Builds the hover text from the point's comment and diagnostic, joined by CR LF when both
    ''' exist; if both are blank the label is hidden and nothing else changes.
    ''' </summary>
    Private Sub Chart_ItemHover(ByRef Index As Short, ByVal xPos As Integer)
        Dim sComment As String
        Dim sDiagnostic As String
        sDiagnostic = myDatachart(0).diagnostic(Index)
        sComment = myDatachart(0).comment(Index)

        If sComment <> "" AndAlso sDiagnostic <> "" Then
            lblComment.Text = sComment & ChrW(13) & ChrW(10) & sDiagnostic
        ElseIf sComment <> "" Then
            lblComment.Text = sComment
        ElseIf sDiagnostic <> "" Then
            lblComment.Text = sDiagnostic
        Else
            lblComment.Text = ""
        End If
        If lblComment.Text.Trim = "" Then
            lblComment.Visible = False
            Exit Sub
        End If
        ' The label keeps its current Top; only its left edge follows the mouse position.
        sngCmtTop = lblComment.Top
        ' Keeps the label inside the form: with xPos 700, a label width of 100 and a form width of
        ' 750, 800 exceeds 750, so Left becomes 750 - 100 - 10 = 640.
        If xPos + lblComment.Width > Me.Width Then
            lblComment.Left = Me.Width - lblComment.Width - 10
        Else
            lblComment.Left = xPos
        End If

        lblComment.Visible = True
        lblComment.Width = 100
        lblComment.BringToFront()

        ' store the ratio to the top of the comment
        sngCmtTopRatio = CDbl(sngCmtTop / Me.Height)
        ' Together these ratios let PaintForm return the label to the same relative place after
        ' the form is resized.
        sngCmtLeftRatio = CSng(lblComment.Left / Me.Width)
        lblComment.Visible = True

    End Sub

    ''' <summary>
    ''' Returns False only when the strip specification cannot be read. Otherwise it discards any
    ''' previous chart controls and creates ResultSteps new ones, which are not yet on the form
    ''' until addCharts adds them.
    ''' </summary>
    Private Function ChartSetup(ByVal iCSID As Integer) As Boolean
        Dim count As Integer
        '*****************************
        ' Purpose: Sets the number of charts required
        ' Inputs: int - control strip ID
        ' Returns: True if sucessfully set up
        '*****************************
        Try
            locCSSpecs = New QCControlStrips.ControlStrips.CSSpecs(pubSettings.FileName, iCSID)
        Catch ex As Exception
            MessageBox.Show("Error encountered while retrieving data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ChartCount = CShort(locCSSpecs.ResultSteps)
        CSName = locCSSpecs.CSName

        For Each mychart As ChartPlotY55.ChartY55 In mycharts
            ' Handlers are detached before disposal, so old controls are no longer wired to this
            ' form.
            RemoveHandler mychart.ChartClick, AddressOf Chart_ChartClick
            RemoveHandler mychart.ItemClick, AddressOf Chart_ItemClick
            RemoveHandler mychart.ItemRightClick, AddressOf Chart_ItemRightClick
            RemoveHandler mychart.ItemHover, AddressOf Chart_ItemHover
            mychart.Dispose()
        Next

        mycharts.Clear()

        For count = 0 To ChartCount - 1
            ' Set up the collections of charts and data objects
            mycharts.Insert(count, New ChartPlotY55.ChartY55)
            ' The Tag stores the index that Chart_ChartClick later uses as ChartDisplay.
            mycharts(count).Tag = count
            AddHandler mycharts(count).ChartClick, AddressOf Chart_ChartClick
            AddHandler mycharts(count).ItemClick, AddressOf Chart_ItemClick
            AddHandler mycharts(count).ItemRightClick, AddressOf Chart_ItemRightClick
            AddHandler mycharts(count).ItemHover, AddressOf Chart_ItemHover
        Next

        Return True

    End Function
    Private Sub addCharts()
        'Purpose: add charts to form - only required when charts are cleared or new charts created
        Dim myCount As Integer
        For myCount = 0 To mycharts.Count - 1
            Me.Controls.Add(mycharts(myCount))
        Next
    End Sub

    Private Function SetupData() As Boolean
        'Purpose: Retrieves the data required, adds it to the charts and formats them
        Dim count As Short, count2 As Short

        '****** Create the first DataChart ******************
        myDatachart.Clear()
        lblComment.Visible = False
        iPoints = My.Settings.chartPoints
        ' set the scrollbar properties

        Dim mylookup As Dictionary(Of Int16, Int16)
        ' The lookup maps a 1-based display position to a 1-based result step; step names and
        ' validity flags are indexed from 0, hence the "- 1" when reading them.
        mylookup = locCSSpecs.resultDisplayLookup
        myDatachart.Add(New DataChart(pubSettings.FileName, locCSSpecs.CSResultStepName(mylookup(1) - 1), EquipID, locCSID, mylookup(1)))
        ' Fewer than two records in the first data set fails the whole setup, so the remaining
        ' charts are not filled.
        If myDatachart(0).RecordCount < 2 Then  'do not display an empty chart
            Return False
        End If
        ' The scroll range counts window start positions: with 40 records and 15 points, Maximum =
        ' 40 - 15 - 1 = 24; with 10 records it stays 0.
        If myDatachart(0).RecordCount > iPoints - 1 Then
            HScrollChart.Maximum = myDatachart(0).RecordCount - iPoints - 1
        Else
            HScrollChart.Maximum = 0
        End If
        HScrollChart.Minimum = 0
        HScrollChart.SmallChange = 1
        HScrollChart.LargeChange = 1

        Dim iStep As Short
        Dim iStartRec As Integer
        ' The initial window ends at the newest records: with 40 records it starts at 24, the same
        ' as the scroll bar's Maximum set below; short histories are clamped to start at 0.
        iStartRec = myDatachart(0).RecordCount - iPoints - 1
        If iStartRec < 0 Then iStartRec = 0
        Dim Bands As Short
        Dim LineWidth As Single
        LineWidth = Me.LineWidth
        Bands = Me.Bands
        iStep = mylookup(1)
        ' The first chart is initialised with True and every later one with False, the same split
        ' GetChartData uses when scrolling.
        With mycharts(0)
            .Limits = locCSSpecs.getStepLimits(iStep)
            .BandColor(Bands)
            .LineWidth = LineWidth
            .SeriesValid = locCSSpecs.ResultValid(CShort(iStep - 1))
            .PlotDataset(myDatachart(0)(iStartRec, iPoints))
            .Aims(myDatachart(0).ChartAims)
            .ChartInitialize(True)
        End With

        '******** Get the other datasets *****************
        For count = 1 To ChartCount - 1
            iStep = mylookup(CShort(count + 1))
            ' Any data set whose okSetup is not positive stops setup with False; the charts before
            ' it are already filled.
            If Not NewChart(mycharts.Item(count), iStep, locCSID, iStartRec, locCSSpecs.ResultValid(CShort(iStep - 1)), LineWidth, Bands) Then Return False
        Next
        Try
            ' Only the bottom chart shows x-axis labels; PaintForm gives it 38 extra pixels of
            ' height for them.
            For count2 = 0 To mycharts.Count - 1
                With mycharts(count2)
                    .ShowDetailedYAxis(False)
                    If count2 = mycharts.Count - 1 Then
                        .ShowXLabels = True
                    Else
                        .ShowXLabels = False
                    End If
                End With

            Next
        Catch ex As Exception
            Return False
        End Try

        ' Setting Value in code does not raise the Scroll event, so the plotted window stays the
        ' one chosen by iStartRec.
        HScrollChart.Value = HScrollChart.Maximum
        Return True
    End Function
    ''' <summary>
    ''' Loads the data set for one step and, only if its okSetup is positive, appends it to
    ''' myDatachart and configures the chart the same way SetupData configures the first one.
    ''' myDatachart keeps chart order only because SetupData calls this in index order.
    ''' </summary>
    Private Function NewChart(ByRef myChart As ChartPlotY55.ChartY55, ByVal iStep As Short, ByVal iCSID As Integer, _
                    ByVal iStartRec As Integer, ByVal bArrResults() As Boolean, ByVal sLineWidth As Single, ByVal sBands As Short) As Boolean
        Dim myData As New DataChart(pubSettings.FileName, locCSSpecs.CSResultStepName(iStep - 1), EquipID, iCSID, iStep)
        If myData.okSetup > 0 Then
            myDatachart.Add(myData)
            With myChart
                .Limits = locCSSpecs.getStepLimits(iStep)
                .BandColor(sBands)
                .LineWidth = sLineWidth
                .SeriesValid = bArrResults
                .PlotDataset(myData(iStartRec, iPoints))
                .Aims(myData.ChartAims)
                .ChartInitialize(False)
                Return True
            End With
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Lays out the title, the comment label, the charts, the scroll bar and the close button from
    ''' the current size; it runs on every paint and every resize.
    ''' </summary>
    Public Sub PaintForm()
        Dim count2 As Integer

        lblLabName.Top = 14
        lblLabName.Left = CInt(Me.Width / 2 - lblLabName.Width / 2)
        If ChartCount = 0 Then Exit Sub
        ' The label is moved back only when it is visible and a ratio has been stored by a hover
        ' or a drag.
        If lblComment.Visible And sngCmtTopRatio > 0 Then
            sngCmtTop = CInt(sngCmtTopRatio * Me.Height)
            lblComment.Top = sngCmtTop
            lblComment.Left = CInt(sngCmtLeftRatio * Me.Width)
        End If
        If lblComment.Visible And sngCmtLeftRatio > 0 Then
            lblComment.Left = CInt(sngCmtLeftRatio * Me.Width)
        End If
        Dim Chart As ChartPlotY55.ChartY55
        Try
            ' With 2 charts and a client height of 583: (583 - 62 - 30 + 5 + 4) / 2 - 5 = 245, so
            ' chart 0 sits at y 30 and chart 1 at 30 + 250 = 280, and the last chart is 245 + 38 =
            ' 283 high to fit its labels.
            Dim iChartHeight As Integer = CInt((ClientSize.Height - 62 - 30 + 5 + 4) / ChartCount - 5)
            If ChartDisplay = -1 Then
                For Each Chart In mycharts
                    If count2 = ChartCount - 1 Then  ' for the final chart to paint
                        ' Charts are not resized while the client area has zero width.
                        If ClientSize.Width > 0 Then
                            Chart.ShowXLabels = True
                            Chart.ShowDetailedYAxis(False)
                            Chart.SetBounds(0, 30 + ((iChartHeight + 5) * count2), ClientSize.Width, iChartHeight + 38)
                        End If
                    Else
                        If ClientSize.Width > 0 Then
                            Chart.ShowXLabels = False
                            Chart.ShowDetailedYAxis(False)
                            Chart.SetBounds(0, 30 + ((iChartHeight + 5) * count2), ClientSize.Width, iChartHeight)
                        End If
                    End If
                    count2 += 1
                Next
            Else
                ' Single-chart view: the chosen chart starts at y 30, its height is the client
                ' height minus 50, and it shows the detailed y-axis.
                Dim ch As ChartPlotY55.ChartY55 = mycharts(ChartDisplay)
                ch.ShowXLabels = True
                ch.ShowDetailedYAxis(True)
                ch.SetBounds(0, 30, Me.ClientSize.Width, Me.ClientSize.Height - 62 + 5 + 7)
                ch.Visible = True
                ch.BringToFront()
                ch = Nothing
            End If
            ' The scroll bar and the close button are placed from the outer form size, not the
            ' client size.
            HScrollChart.Width = Me.Width - 75
            HScrollChart.Left = 0
            HScrollChart.Top = Me.Height - 50
            btnClose.Left = Me.Width - 60
            btnClose.Top = Me.Height - 53

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' All painting is routed through PaintForm, which positions the child controls.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        PaintForm()
    End Sub

    Private Sub frmChart_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        PaintForm()
    End Sub


    Private Sub HScrollChart_MouseHover1(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollChart.MouseHover
        lblComment.Visible = False
    End Sub

    ''' <summary>
    ''' The scroll value is used directly as the first record of the window, so the range set in
    ''' SetupData must match the data length.
    ''' </summary>
    Private Sub HScrollChart_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollChart.Scroll
        Dim iStart As Integer
        iStart = HScrollChart.Value
        GetChartData(iStart, iPoints)
    End Sub
    ''' <summary>
    ''' strec is the scroll bar value. Only the charts that SetupData gave a data set are replotted,
    ''' up to the first data set with fewer than two records.
    ''' </summary>
    Private Sub GetChartData(ByVal strec As Integer, ByVal recs As Integer)
        Dim count As Integer
        For count = 0 To myDatachart.Count - 1
            If myDatachart(count).RecordCount < 2 Then Exit Sub
            mycharts(count).PlotDataset(myDatachart(count)(strec, recs))
            If count = 0 Then
                ' Same True/False split as SetupData: only the first chart is initialised with
                ' True.
                mycharts(count).ChartInitialize(True)
            Else
                mycharts(count).ChartInitialize(False)
            End If
            mycharts(count).ShowDetailedYAxis()
        Next
    End Sub

    ''' <summary>
    ''' Reuses an open preferences window; otherwise it creates one seeded from the settings-backed
    ''' properties. Its ChartUpdate event reloads the data through SetupData.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        If Not IsNothing(myChartprefs) AndAlso myChartprefs.IsDisposed = False Then
            myChartprefs.Show()
            myChartprefs.Activate()
            Exit Sub
        End If
        myChartprefs = New ChartPrefs
        myChartprefs.Bands = Me.Bands
        myChartprefs.LineWidth = Me.LineWidth
        myChartprefs.Points = Me.Points
        myChartprefs.ChartLastComment = ChartComment

        ' A zero print size in settings falls back to the current form size, and that size is then
        ' stored back into settings.
        If Me.PrintWidth = 0 Then Me.PrintWidth = Me.Width
        If Me.PrintHeight = 0 Then Me.PrintHeight = Me.Height

        myChartprefs.CallerForm1 = Me
        myChartprefs.SetSize(Me.PrintWidth, Me.PrintHeight)

        myChartprefs.Show()
        myChartprefs.Activate()
    End Sub
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Captures the client area as shown on screen, minus the scroll-bar strip, by copying from the
    ''' window's device context into a bitmap. The close button is hidden and the form is made
    ''' topmost during the copy, so neither the button nor another window ends up in the image.
    ''' </summary>
    Private Function GetImage() As Image
        'Purpose: Takes a screen image of the form
        Dim screenImage As Image
        Dim graphicsImage As Graphics
        Dim screenDC, memoryDC As IntPtr

        btnClose.Visible = False

        Me.Update()
        graphicsImage = Me.CreateGraphics
        screenImage = New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height - HScrollChart.Height, graphicsImage)
        Dim g As Graphics
        g = Graphics.FromImage(screenImage) '/* Creates a graphic page with the Bitmap size */
        screenDC = graphicsImage.GetHdc
        memoryDC = g.GetHdc

        MakeTopMost(CInt(Me.Handle))

        ' Copy the screen to the image.
        BitBlt(memoryDC, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height - HScrollChart.Height, screenDC, 0, 0, &HCC0020)
        ' Each GetHdc is released so that the Graphics objects can be used again.
        graphicsImage.ReleaseHdc(screenDC) '/* Release the device context from use */
        g.ReleaseHdc(memoryDC) '/* Release the device context from use */

        MakeNormal(CInt(Me.Handle))

        btnClose.Visible = True
        Return screenImage
    End Function
    ''' <summary>
    ''' Whether copies and saved images include the last comment box; kept in application settings,
    ''' so every chart window shares it.
    ''' </summary>
    Public Property ChartComment() As Boolean
        'Purpose: Determines whether a comment is displayed with the chart
        Get
            Return My.Settings.chartComment
        End Get
        Set(ByVal Value As Boolean)
            My.Settings.chartComment = Value
        End Set
    End Property

    ''' <summary>
    ''' Window size used by SetupData and scrolling; because it is read from settings, a change
    ''' applies at the next SetupData and to every chart window.
    ''' </summary>
    Public Property Points() As Short
        '************************
        'Purpose: Chart - Points to display
        'Inputs: 
        'Returns: Short    Number of points
        '************************
        Get
            'Purpose: Chart - Points to display
            'Inputs: 
            'Returns: Short    Number of points
            Return My.Settings.chartPoints
        End Get
        Set(ByVal Value As Short)
            '************************
            'Purpose: Chart - Points to display
            'Inputs: Short    Number of points
            'Returns: 
            '************************
            My.Settings.chartPoints = Value
        End Set
    End Property
    ''' <summary>
    ''' Value handed to BandColor on every chart in SetupData.
    ''' </summary>
    Public Property Bands() As Short
        '************************
        'Purpose: Chart - Limit Bands to display
        'Inputs: 
        'Returns: Short    Number of bands
        '************************
        Get
            Return My.Settings.chartLimitBands
        End Get
        Set(ByVal Value As Short)
            '************************
            'Purpose: Chart - Limit Bands to display
            'Inputs: Short    Number of bands
            'Returns: 
            '************************
            My.Settings.chartLimitBands = Value
        End Set
    End Property
    ''' <summary>
    ''' Passed to each chart's LineWidth in SetupData.
    ''' </summary>
    Public Property LineWidth() As Single
        '************************
        'Purpose: Chart - Line Weight
        'Inputs: 
        'Returns: Single    Line Weight
        '************************
        Get
            Return My.Settings.chartLineWidth
        End Get
        Set(ByVal Value As Single)
            '************************
            'Inputs: Single    Line Weight
            'Returns: 
            '************************
            My.Settings.chartLineWidth = Value
        End Set
    End Property

    ''' <summary>
    ''' Width of the image built by GetImage for printing, copying and saving; zero means not yet
    ''' set, which the preferences handler replaces with the form width.
    ''' </summary>
    Public Property PrintWidth() As Integer
        'Purpose: the chart printing output width in pixels
        Get
            Return My.Settings.chartWidth
        End Get
        Set(ByVal Value As Integer)
            My.Settings.chartWidth = Value
        End Set
    End Property
    Public Property PrintHeight() As Integer
        'Purpose: the chart printing output height in pixels
        Get
            Return My.Settings.chartHeight
        End Get
        Set(ByVal Value As Integer)
            My.Settings.chartHeight = Value
        End Set
    End Property
    Private _EquipID As Integer
    ''' <summary>
    ''' Set in the constructor; identifies the equipment for every DataChart load and for the
    ''' SaveUpdate event.
    ''' </summary>
    Public Property EquipID() As Integer
        Get
            Return _EquipID
        End Get
        Friend Set(ByVal Value As Integer)
            _EquipID = Value
            Return
        End Set
    End Property
    Public ReadOnly Property CSID() As Integer
        Get
            Return locCSID
        End Get
    End Property
    Private _CSName As String
    ''' <summary>
    ''' Filled from the strip specification in ChartSetup; used in the caption, the file name and
    ''' the XML report.
    ''' </summary>
    Private Property CSName() As String
        Get
            Return _CSName
        End Get
        Set(ByVal Value As String)
            _CSName = Value
        End Set
    End Property
    ''' <summary>
    ''' Preference changes take effect by rebuilding all data sets with the new settings.
    ''' </summary>
    Private Sub myChartprefs_ChartUpdate() Handles myChartprefs.ChartUpdate
        SetupData()
    End Sub
    ''' <summary>
    ''' After a density save the charts are reloaded, and the save is passed on to this form's owner
    ''' with this form's equipment ID.
    ''' </summary>
    Private Sub locfrmDensInput_SaveUpdate(ByVal iEquipID As Integer, ByVal iCSID As Integer, ByVal bChart As Boolean) Handles locfrmDensInput.SaveUpdate
        SetupData()
        RaiseEvent SaveUpdate(EquipID, iCSID)
    End Sub

    ''' <summary>
    ''' Reloads all data sets into the existing chart controls.
    ''' </summary>
    Public Sub ReDraw()
        SetupData()
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseHover
        lblComment.Visible = False
    End Sub

    Private Sub lblComment_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblComment.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then

        End If
    End Sub

    ''' <summary>
    ''' Records the grab offset inside the label, so dragging keeps the same point under the mouse.
    ''' </summary>
    Private Sub lblComment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblComment.MouseDown
        bMouseDown = True
        Xi = e.X
        Yi = e.Y
    End Sub

    ''' <summary>
    ''' Moves the label by the mouse offset since MouseDown, but only while it stays inside the form
    ''' with a 100-pixel margin at the right and bottom (at a width of 800 its Left must stay under
    ''' 700). It then stores the new ratios for PaintForm.
    ''' </summary>
    Private Sub lblComment_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblComment.MouseMove
        Dim pNewX As Single
        If bMouseDown = True Then
            sngCmtTop = lblComment.Top + e.Y - Yi
            pNewX = lblComment.Left + e.X - Xi
            If sngCmtTop > 0 AndAlso pNewX > 0 AndAlso pNewX < Me.Width - 100 AndAlso sngCmtTop < Me.Height - 100 Then
                lblComment.Left = CInt(pNewX)
                lblComment.Top = sngCmtTop
                sngCmtTopRatio = CDbl(sngCmtTop / Me.Height)
                sngCmtLeftRatio = CSng(lblComment.Left / Me.Width)
            End If
        End If
    End Sub

    Private Sub lblComment_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblComment.MouseUp
        bMouseDown = False
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' The image is rendered at the print size and always with the comment box, whatever
        ' ChartComment says.
        printImage = GetImage(Me.PrintHeight, Me.PrintWidth, True)

        Dim reg As System.Text.RegularExpressions.Regex = _
       New System.Text.RegularExpressions.Regex("[\\\/:\*\?""<>|]")

        Dim strFilename As String
        ' Strips characters not allowed in file names from the title to form the document name.
        strFilename = reg.Replace(Me.lblLabName.Text, "")
        PrintDocument1.DocumentName = strFilename & " " & Now.ToLongDateString
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' If the user selects OK, retrieve the selected
        ' printer from the dialog, then print the document.
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.Print()
        ' printImage must stay alive until Print returns, since PrintPage draws it.
        printImage.Dispose()
    End Sub

    Private Sub SaveChartToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveChartToFileToolStripMenuItem1.Click
        SaveImage()
        ' The asterisk on the menu text marks that a save has happened in this window.
        SaveChartToFileToolStripMenuItem1.Text = "Save chart to file*"
    End Sub
    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem1.Click
        ClipCopy()
    End Sub
    Private Sub ClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClipCopy()
    End Sub
    Private Sub ClipCopy()
        ' Invalidate lets PaintForm restore the chart sizes that GetImage changed while rendering.
        Clipboard.SetImage(GetImage(Me.PrintHeight, Me.PrintWidth, Me.ChartComment))
        Me.Invalidate()
    End Sub


    ''' <summary>
    ''' Writes the chart as a PNG named from the cleaned lab, equipment and strip names. It also
    ''' writes an XML report through cXMLWriter carrying the lab details, the file name, and the
    ''' comment and date of one record.
    ''' </summary>
    Private Sub SaveImage()
        Dim sFileName As String
        Dim iWidth As Integer, IHeight As Integer
        ' A chart that SetupData could not fill has no last reading to report, so nothing is saved.
        If myDatachart(0).RecordCount < 2 Then Exit Sub
        Dim mylabData As New DataLabDetails(pubDataConnect.oleConnection)
        mylabData.OpenLabData()
        Dim cleanName As String
        Dim cleanCSName As String
        Dim xmldoc As cXMLWriter

        Dim sComment As String
        Dim sCommentDate As String
        Dim iChartRec As Integer

        ' If no Image Folder is specified revert to default as per previous behaviour
        If pubSettings.ImageFolder = "" Then
            ' The default folder is created if missing; a configured folder is used as it is.
            pubSettings.ImageFolder = pubSettings.DataFolder & "\SavedQCCharts\"
            Dim folderInfo As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(pubSettings.ImageFolder)
            If folderInfo.Exists = False Then folderInfo.Create()
        End If

        ' convert equipment name and lab to valid file names for chart
        Dim reg As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[\\\/:\*\?""<>|]")
        ' The cleaned equipment name replaces the field, so later titles and images drawn by this
        ' form use it too.
        sEquipmentName = reg.Replace(sEquipmentName, "")
        cleanName = mylabData.LabName
        cleanName = reg.Replace(cleanName, "")
        cleanCSName = reg.Replace(CSName, "_")
        reg = Nothing

        ' Names are joined without separators, and FileMode.Create below overwrites an existing
        ' file of the same name.
        sFileName = pubSettings.ImageFolder & cleanName & sEquipmentName & cleanCSName & ".png"
        ' Record index for the report: with 40 records and a StartRow of 24, 40 - 24 - 2 = 14.
        iChartRec = myDatachart(0).RecordCount - myDatachart(0).StartRow - 2
        sComment = myDatachart(0).comment(iChartRec).ToString
        sCommentDate = myDatachart(0).ChartLongDate(iChartRec).ToShortDateString
        xmldoc = New cXMLWriter
        xmldoc.OutputXML(pubSettings.ImageFolder, mylabData.LabID, mylabData.LabName, pubSettings.FileName, mylabData.EmailAddress, "Quality Monitoring report: " & mylabData.LabName, sEquipmentName & ": " & sEQType, CSName, sFileName, sComment, sCommentDate)

        xmldoc = Nothing
        mylabData = Nothing
        iWidth = PrintWidth
        IHeight = PrintHeight

        Try
            ' Through a managed stream: the native image library does not see MONO_IOMAP.
            Using fs As New System.IO.FileStream(sFileName, System.IO.FileMode.Create)
                GetImage(IHeight, iWidth, Me.ChartComment).Save(fs, System.Drawing.Imaging.ImageFormat.Png)
            End Using
        Catch ex As Exception
            MessageBox.Show("ERROR: CH00922", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
        ' Refresh lays out again the charts that GetImage resized.
        Me.Refresh()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The image is stretched to the page margins, so its aspect ratio follows the margins, not
        ' the print size.
        e.Graphics.DrawImage(printImage, e.MarginBounds)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' When ChartSave is set, closing through this button saves an image first; closing by
        ' other means does not.
        If pubSettings.ChartSave Then
            SaveImage()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds an image of the given size off-screen. Each visible chart is resized, asked for its
    ''' ChartImage and stacked from y 25 with 10-pixel gaps; a title and an optional comment box go
    ''' on top, and a colour legend and a border are added. The chart controls keep the new size
    ''' afterwards until the next PaintForm.
    ''' </summary>
    Public Function GetImage(ByVal IHeight As Integer, ByVal iWidth As Integer, ByVal bComment As Boolean) As Image
        'Purpose: Takes a screen image of the form
        Dim screenImage As Image
        Dim graphicsImage As Graphics
        Dim count As Integer
        Dim iChart As Integer
        Dim iGap As Integer = 10

        Dim iChartHeight, iTotalHeight As Integer

        screenImage = New Bitmap(iWidth, IHeight)
        graphicsImage = Graphics.FromImage(screenImage)
        graphicsImage.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit

        graphicsImage.Clear(Color.White)
        count = 0
        Dim iChartY As Integer
        If ChartDisplay = -1 Then
            ' The stacked view divides the height left after the gaps, the axis gap and the
            ' 25-pixel title among all charts; the single view gives one chart all but 35 pixels.
            iChartHeight = CInt((IHeight - ((ChartCount - 1) * iGap) - ChartPlotY55.ChartY55.AxesGap - 25) / ChartCount)
        Else
            iChartHeight = IHeight - 35
        End If
        ' The chart with x-axis labels is 35 pixels taller to hold them.
        iTotalHeight = iChartHeight + 35
        For iChart = 0 To ChartCount - 1
            'get the individual chart image
            Dim myChart As New ChartPlotY55.ChartY55
            myChart = mycharts.Item(iChart)
            ' Hidden charts are skipped, so the single-chart view renders only the chosen chart;
            ' count counts the charts drawn, so the title goes with the first one drawn.
            If myChart.Visible = True Then
                If myChart.ShowXLabels = True Then
                    myChart.Height = iTotalHeight
                Else
                    myChart.Height = iChartHeight
                End If
                ' Point markers are turned on only for the image and are turned off again after it
                ' is drawn.
                myChart.PointMarkers = True
                myChart.Width = iWidth


                graphicsImage.DrawImage(myChart.ChartImage, 0, 25 + iChartY)

                If count = 0 Then  'First chart so add the title
                    Using sf As StringFormat = New StringFormat(StringFormatFlags.NoClip)
                        Dim rect As Rectangle

                        Using font As New System.Drawing.Font("Arial", 10, FontStyle.Bold)
                            sf.Alignment = StringAlignment.Center
                            rect.Height = 25
                            rect.Width = iWidth
                            rect.Y = 5
                            graphicsImage.DrawString(sLabName & ": " & sEquipmentName & ": " & sEQType, font, System.Drawing.Brushes.Black, rect, sf)

                            ' add the amended comment - the normal comment is never displayed with the chart
                            If bComment AndAlso myDatachart(0).RecordCount > 1 Then
                                ' The box is anchored 210 pixels from the right edge and sized to
                                ' the lastComment text wrapped at 200 pixels, with 2-pixel
                                ' padding, a pale yellow fill and a black border.
                                rect.X = iWidth - 210
                                rect.Width = 200
                                Dim sLine As String
                                sLine = myDatachart(0).lastComment
                                If sLine <> "" Then
                                    Using fontComment As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
                                        Dim measureLine As SizeF = graphicsImage.MeasureString(sLine, fontComment, 200)
                                        rect.Height = CInt(measureLine.Height) + 4
                                        rect.Width = CInt(measureLine.Width) + 4
                                        graphicsImage.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255, 200)), rect)
                                        graphicsImage.DrawRectangle(System.Drawing.Pens.Black, rect)
                                        sf.Alignment = StringAlignment.Near
                                        rect.X = rect.X + 2
                                        rect.Y = rect.Y + 2
                                        graphicsImage.DrawString(sLine, fontComment, System.Drawing.Brushes.Black, rect, sf)
                                    End Using
                                End If
                            End If
                        End Using
                    End Using
                End If
                ' The next chart starts below this chart's actual height plus the gap.
                iChartY = iChartY + myChart.Height + iGap
                myChart.PointMarkers = False ' disable the point marker overlap after drawing the image
                count += 1
                myChart = Nothing
            End If
        Next
        'add the legend in the empty space at the bottom
        Dim pt As Point = New Point(10, IHeight - 45)
        ' The legend sits in the bottom 45 pixels: a red square, a green triangle and a blue bar,
        ' each next to its colour name.
        graphicsImage.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        graphicsImage.SmoothingMode = Drawing2D.SmoothingMode.Default
        graphicsImage.DrawString("Red", New Font("arial", 8, FontStyle.Regular), Brushes.Red, pt)
        graphicsImage.DrawString("Green", New Font("arial", 8, FontStyle.Regular), Brushes.Green, pt.X, pt.Y + 13)
        graphicsImage.DrawString("Blue", New Font("arial", 8, FontStyle.Regular), Brushes.Blue, pt.X, pt.Y + 26)
        Dim xPos As Integer = 8
        Dim yPos As Integer
        yPos = pt.Y + 8
        Dim bricks As Point() = {New Point(xPos - 2, yPos - 2), New Point(xPos + 2, yPos - 2), New Point(xPos + 2, yPos + 2), New Point(xPos - 2, yPos + 2)}
        graphicsImage.FillPolygon(Brushes.Red, bricks)
        yPos = pt.Y + 20
        Dim triangles As Point() = {New Point(xPos, yPos - 3), New Point(xPos + 3, yPos + 3), New Point(xPos - 3, yPos + 3)}
        graphicsImage.FillPolygon(Brushes.Green, triangles)

        yPos = pt.Y + 33
        Dim lines As Point() = {New Point(xPos, yPos - 3), New Point(xPos, yPos + 3)}
        graphicsImage.DrawLines(New Pen(Color.Blue, 2), lines)
        Dim border As Rectangle = New Rectangle(0, 0, iWidth - 1, IHeight - 1)
        graphicsImage.DrawRectangle(System.Drawing.Pens.Black, border)

        graphicsImage.Dispose()
        Return screenImage
    End Function

    Private Sub ChartToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartToolStripMenuItem.DropDownOpening
        ' Plugin menu items are added through myPluginMenuManager each time the menu opens.
        myPluginMenuManager.addPluginMenu(Me)
    End Sub

End Class
