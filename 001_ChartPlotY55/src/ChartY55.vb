' Windows Forms user control that plots up to four integer series from a typed data table as lines
' with point markers over coloured limit bands, with clickable date labels along the bottom. The
' caller sets Limits, SeriesValid and the display options, hands over the table with PlotDataset,
' then calls ChartInitialize. ChartInitialize flags code changes and comments per row, builds the
' labels, derives the Y range and sizes the point arrays, and SetScale then turns rows into pixel
' points and GraphicsPath objects. ShowDetailedYAxis must run after that and before the first
' paint, because the horizontal grid reads its step and tick table. OnPaint draws everything
' through the Graphics field g into a cached bitmap in a fixed back-to-front order, and ChartImage
' reuses the same drawing for export.
Imports System.Drawing.Printing
Imports System.Windows.Forms

Imports ChartPlotY55.chartLabels
Imports ChartPlotY55.Markers

Public Class ChartY55
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both click events pass the clicked label's Tag, the row index it was built for; the index is
    ''' ByRef, but the raising code passes a converted value, so changes a handler makes are not
    ''' seen here.
    ''' </summary>
    Public Event ItemClick(ByVal sender As Object, ByRef shortIndex As Short)
    Public Event ItemRightClick(ByVal sender As Object, ByRef shortIndex As Short)
    ''' <summary>
    ''' Raised from a double-click on the control itself, which the Load handler wires up.
    ''' </summary>
    Public Event ChartClick(ByVal sender As ChartY55)
    Public Event MouseSelected()
    ''' <summary>
    ''' Carries the hovered label's row index and its Left pixel position, so a listener can place
    ''' something under that column.
    ''' </summary>
    Public Event ItemHover(ByRef shortIndex As Short, ByVal iXPosition As Integer)

    ''' <summary>
    ''' One entry per table row, plus one spare, filled by SetCodes and read when colouring labels
    ''' and vertical grid lines.
    ''' </summary>
    Private locCodes() As typCodes
    Private Structure typCodes
        ''' <summary>
        ''' True where a row has a non-null Code that differs from the previous row's Code.
        ''' </summary>
        Dim ChangeFlag As Boolean
        ''' <summary>
        ''' True where the row's Comment or Diagnostic holds text.
        ''' </summary>
        Dim Comment As Boolean
    End Structure

    ''' <summary>
    ''' Pixel points per series, sized Data2Plot: Den is series 0, Red 1, Grn 2 and Blu 3, as
    ''' SetPoints and SetSeries pair them.
    ''' </summary>
    Private arrPointsRed() As PointF
    Private arrPointsGrn() As PointF
    Private arrPointsBlu() As PointF
    Private arrPointsDen() As PointF
    ''' <summary>
    ''' Matching squares around each point, used for ellipse markers when PointMarkers is off.
    ''' </summary>
    Private arrRectBlu() As RectangleF
    Private arrRectGrn() As RectangleF
    Private arrRectRed() As RectangleF
    Private arrRectDen() As RectangleF
    ''' <summary>
    ''' Band limits in data units, set through Limits; a value of zero means that limit is absent,
    ''' so no band or line is drawn for it.
    ''' </summary>
    Private LimitAU As Short
    Private LimitCU As Short
    Private LimitCL As Short
    Private LimitAL As Short
    ''' <summary>
    ''' Left margin in pixels for the title and tick text, and also the part of the column spacing
    ''' added to ChartWidth; Shared across instances.
    ''' </summary>
    Private Shared AxesLeft As Integer = 77
    ''' <summary>
    ''' Set equal to MaxYValue, so it counts the units from the top edge down to the value 0, and
    ''' YAxisZero * locScaleY is the pixel row of the zero line.
    ''' </summary>
    Private YAxisZero As Integer
    Private XAxisZero As Integer
    Private MinYValue As Integer
    Private MaxYValue As Integer
    ''' <summary>
    ''' Number of data units mapped onto the plot height, MaxYValue - MinYValue.
    ''' </summary>
    Private MaxScale As Integer
    ''' <summary>
    ''' Grid step and first grid offset in data units, set by ShowDetailedYAxis.
    ''' </summary>
    Private HGridStep As Integer
    Private HGridStart As Integer
    ''' <summary>
    ''' Rows in the table, and rows actually plotted, which is one fewer when the last row has no
    ''' Code.
    ''' </summary>
    Private DataPointsCount As Integer
    Private Data2Plot As Integer
    ''' <summary>
    ''' Live Label controls under the columns, one per row except the last.
    ''' </summary>
    Protected AxisLabelList As List(Of Label)
    ''' <summary>
    ''' Pixels per data unit vertically, set by SetScale.
    ''' </summary>
    Private locScaleY As Single
    Private locTitle As String
    ''' <summary>
    ''' Backs ShowXLabels; it decides both label visibility and whether the bottom margin is
    ''' reserved.
    ''' </summary>
    Private locShowTitle As Boolean
    Private ChartTable As DataSetY55.DataTableY55DataTable

    ''' <summary>
    ''' Target of every drawing helper; OnPaint and ChartImage point it at a bitmap, call
    ''' PaintControl and dispose it, so the helpers work only inside that window.
    ''' </summary>
    Private g As Graphics
    ''' <summary>
    ''' Shared, so a TitleFont change applies to every instance.
    ''' </summary>
    Private Shared locTitleFont As String = "Arial Narrow"
    Private locTitleSize As Short = 11
    ''' <summary>
    ''' One pen reused by all paint helpers; each sets the colour and width it needs, and DrawLimits
    ''' sets DashStyle back to Solid before it returns, because later helpers do not set it.
    ''' </summary>
    Private pen As Pen
    ''' <summary>
    ''' Indexed by series 0 to 3: PlotPath holds the connecting line and PointPath the markers.
    ''' </summary>
    Private PlotPath(3) As Drawing.Drawing2D.GraphicsPath
    Private PointPath(3) As Drawing.Drawing2D.GraphicsPath
    ''' <summary>
    ''' Bottom margin kept for labels when ShowXLabels is on; public and Shared.
    ''' </summary>
    Public Shared AxesGap As Short = 45
    Private AxesBottom As Short
    ''' <summary>
    ''' Column spacing minus AxesLeft; column i sits at AxesLeft + i * (ChartWidth + AxesLeft).
    ''' </summary>
    Private ChartWidth As Integer
    ''' <summary>
    ''' Stroke width of the series lines; it also sets the marker size in SetPoints.
    ''' </summary>
    Private sLineWidth As Single = 1.3
    Private BandA, BandC, BandOK As Color
    ''' <summary>
    ''' Created lazily by SetSeries, and only when PointMarkers is on, with the line width of that
    ''' moment.
    ''' </summary>
    Private RedMarker As RedMarker
    Private BlueMarker As BlueMarker
    Private GreenMarker As GreenMarker
    Private DenMarker As DenMarker
    ''' <summary>
    ''' Values written in the right-hand strip by PaintAims, one per valid series in index order, so
    ''' the array needs at least four entries.
    ''' </summary>
    Private iAims() As Integer = {10, 20, 30, 40}
    Private bShowAim As Boolean
    ''' <summary>
    ''' Values printed beside each horizontal grid line, built by ShowDetailedYAxis.
    ''' </summary>
    Private arrTicks() As Integer
    Private bShowDetail As Boolean
    Private bChartMarker As Boolean
    ''' <summary>
    ''' Cached image of the client area; it is created on the first paint and dropped on a size
    ''' change, so the next paint matches the new size.
    ''' </summary>
    Private _backBuffer As System.Drawing.Bitmap
    ''' <summary>
    ''' Series on and off flags for indexes 0 to 3; SetupLoad sets all of them to True.
    ''' </summary>
    Private locSeriesValid(3) As Boolean
    ''' <summary>
    ''' Friend Shared, so the stored label templates belong to all instances, and a later
    ''' ChartInitialize(False) on any chart reuses labels built by an earlier one.
    ''' </summary>
    Friend Shared storedAxisLabelList As List(Of cLabel)

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The styles let OnPaint own all drawing, and OnPaint supplies its own bitmap buffer as
        ' well.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Call SetupLoad()
    End Sub

    ''' <summary>
    ''' Turns on all four series, creates the pen shared by the paint helpers and selects band
    ''' colour scheme 2.
    ''' </summary>
    Private Sub SetupLoad()
        Dim Index As Short
        For Index = 0 To 3
            locSeriesValid(Index) = True
        Next Index
        pen = New Pen(Color.LightGray)
        Call BandColor(2)
    End Sub

    ''' <summary>
    ''' Number of trailing rows, before the last row, that DataSetPoints scans to widen the Y range;
    ''' an unset or zero value reads as 5.
    ''' </summary>
    Property autoScale() As Integer
        Get
            If _autoScale = 0 Then Return 5
            Return _autoScale
        End Get
        Set(ByVal Value As Integer)
            _autoScale = Value
        End Set
    End Property
    Private _autoScale As Integer

    ''' <summary>
    ''' When True, SetSeries draws polygons from the marker objects instead of ellipses; the change
    ''' shows the next time SetScale runs.
    ''' </summary>
    Property PointMarkers() As Boolean
        Get
            PointMarkers = bChartMarker
        End Get
        Set(ByVal Value As Boolean)
            bChartMarker = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores only the table reference, and nothing is computed until ChartInitialize; a Nothing
    ''' argument leaves the previous table in place.
    ''' </summary>
    Sub PlotDataset(ByVal dtValue As DataSetY55.DataTableY55DataTable)
        If IsNothing(dtValue) Then Return
        ChartTable = dtValue
    End Sub

    ''' <summary>
    ''' Order matters here: SetCodes fills locCodes before SetXLabels colours labels from it, and
    ''' DataSetPoints must set MaxScale before SetScale converts rows to pixels. Limits, SeriesValid
    ''' and autoScale are read here, so set them first.
    ''' </summary>
    Function ChartInitialize(ByVal setAxisLabels As Boolean) As Boolean
        'This initialize function needs to be called after the data is set, but before you try to render the chart
        Try
            ' With an empty table the Rows(DataPointsCount - 1) lookup fails, and that exception
            ' leaves the method instead of returning False.
            DataPointsCount = ChartTable.Rows.Count
            locTitle = ChartTable.TableName
            Call SetCodes()
            Call DeleteLabels()
            Call SetXLabels(setAxisLabels)
            Call DataSetPoints()
            'Determine data to be plotted as some points will be forecast points
            Data2Plot = 0
            Dim intLastRow As DataSetY55.DataTableY55Row
            intLastRow = ChartTable.Rows(DataPointsCount - 1)
            ' A last row with no Code is left out of the plotted points and the aims strip is
            ' shown; for example, 12 rows with an empty final Code give Data2Plot 11.
            If intLastRow.IsCodeNull OrElse intLastRow.Code = "" Then
                Data2Plot = DataPointsCount - 1
                bShowAim = True
            Else
                Data2Plot = DataPointsCount
                bShowAim = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Try 'Initialise the path arrays
            ' When Data2Plot is 0 the arrays get upper bound -1, so the marker loops in SetSeries
            ' do nothing.
            ReDim arrPointsDen(Data2Plot - 1)
            ReDim arrPointsRed(Data2Plot - 1)
            ReDim arrPointsGrn(Data2Plot - 1)
            ReDim arrPointsBlu(Data2Plot - 1)
            ReDim arrRectBlu(Data2Plot - 1)
            ReDim arrRectGrn(Data2Plot - 1)
            ReDim arrRectRed(Data2Plot - 1)
            ReDim arrRectDen(Data2Plot - 1)
            ' Fresh paths mean a chart re-initialised with one row, where SetSeries is skipped,
            ' does not keep drawing the previous table's shapes.
            PlotPath(0) = New Drawing.Drawing2D.GraphicsPath
            PlotPath(1) = New Drawing.Drawing2D.GraphicsPath
            PlotPath(2) = New Drawing.Drawing2D.GraphicsPath
            PlotPath(3) = New Drawing.Drawing2D.GraphicsPath
            PointPath(0) = New Drawing.Drawing2D.GraphicsPath
            PointPath(1) = New Drawing.Drawing2D.GraphicsPath
            PointPath(2) = New Drawing.Drawing2D.GraphicsPath
            PointPath(3) = New Drawing.Drawing2D.GraphicsPath
            ' Unlike the first block, a failure here returns False instead of throwing.
            Call SetScale()
        Catch ex As Exception
            ChartInitialize = False
            Exit Function
        End Try
        Invalidate() 'After initialize re-draw image
        Return True
    End Function

    ''' <summary>
    ''' ChartInitialize overwrites this with the table name, so set it after initialising.
    ''' </summary>
    WriteOnly Property ChartTitle() As String
        Set(ByVal Value As String)
            locTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Needs at least four entries, in the order LimitCU, LimitAU, LimitAL, LimitCL; shorter arrays
    ''' are ignored and leave the old limits.
    ''' </summary>
    WriteOnly Property Limits() As Short()
        Set(ByVal Value As Short())
            If UBound(Value) > 2 Then
                LimitCU = Value(0)
                LimitAU = Value(1)
                LimitAL = Value(2)
                LimitCL = Value(3)
            End If
        End Set
    End Property


    Property TitleFont() As String
        Get
            Return locTitleFont
        End Get
        Set(ByVal Value As String)
            locTitleFont = Value
        End Set
    End Property
    Property TitleSize() As Short
        Get
            Return locTitleSize
        End Get
        Set(ByVal Value As Short)
            locTitleSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Scheme 0 uses alpha 0, so the bands are invisible; scheme 1 gives pale tints and 2 stronger
    ''' ones, and any other value keeps the current colours.
    ''' </summary>
    Sub BandColor(ByVal shortValue As Short)
        Select Case shortValue
            Case 0 : BandC = Color.FromArgb(0, 255, 255, 255)
                BandOK = Color.FromArgb(0, 255, 255, 255)
                BandA = Color.FromArgb(0, 255, 255, 255)
            Case 1 : BandOK = Color.FromArgb(255, 240, 255, 240)
                BandA = Color.FromArgb(255, 255, 255, 230)
                BandC = Color.FromArgb(255, 255, 230, 230)
            Case 2 : BandOK = Color.FromArgb(255, 220, 255, 220)
                BandA = Color.FromArgb(255, 255, 255, 200)
                BandC = Color.FromArgb(255, 255, 200, 200)
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the array reference; PaintAims reads indexes 0 to 3.
    ''' </summary>
    Sub Aims(ByVal intValue() As Integer)
        iAims = intValue
    End Sub


    ''' <summary>
    ''' Marker objects that already exist keep the width they were built with; only the stroke width
    ''' and ellipse sizes follow later changes.
    ''' </summary>
    Property LineWidth() As Single
        Get
            Return sLineWidth
        End Get
        Set(ByVal Value As Single)
            sLineWidth = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts the range at the outer limits, widens it with the visible data, then pads it.
    ''' Example: LimitCU 20, LimitAU 10, LimitAL -10, LimitCL -20 and a data peak of 25 give
    ''' MaxYValue 27, MinYValue -22, MaxScale 49 and YAxisZero 27.
    ''' </summary>
    Private Sub DataSetPoints()
        If LimitAU > LimitCU Then
            MaxYValue = LimitAU
        Else
            MaxYValue = LimitCU
        End If
        If LimitAL < LimitCL Then
            MinYValue = LimitAL
        Else
            MinYValue = LimitCL
        End If

        'Determine the maximum and minimum values
        Dim Index As Integer
        Dim locRow As DataSetY55.DataTableY55Row
        ' The window runs from DataPointsCount - autoScale - 1 to DataPointsCount - 2; for 10 rows
        ' with autoScale 5 that is rows 4 to 8. The last row and earlier rows do not affect the
        ' range, so earlier values can land outside the plot area.
        Dim locStartPoint As Integer = DataPointsCount - autoScale - 1
        If locStartPoint < 0 Then locStartPoint = 0

        For Index = locStartPoint To DataPointsCount - 2
            locRow = ChartTable.Rows(Index)
            If locSeriesValid(0) AndAlso Not locRow.IsDPointNull Then
                If locRow.DPoint > MaxYValue Then MaxYValue = locRow.DPoint
                If locRow.DPoint < MinYValue Then MinYValue = locRow.DPoint
            End If
            If locSeriesValid(1) AndAlso Not locRow.IsRPointNull Then
                If locRow.RPoint > MaxYValue Then MaxYValue = locRow.RPoint
                If locRow.RPoint < MinYValue Then MinYValue = locRow.RPoint
            End If
            If locSeriesValid(2) AndAlso Not locRow.IsGPointNull Then
                If locRow.GPoint > MaxYValue Then MaxYValue = locRow.GPoint
                If locRow.GPoint < MinYValue Then MinYValue = locRow.GPoint
            End If
            If locSeriesValid(3) AndAlso Not locRow.IsBPointNull Then
                If locRow.BPoint > MaxYValue Then MaxYValue = locRow.BPoint
                If locRow.BPoint < MinYValue Then MinYValue = locRow.BPoint
            End If
        Next Index
        ' Two units of padding on each side; CShort throws an OverflowException if a value falls
        ' outside the Short range.
        MaxYValue = CShort(MaxYValue + 2)
        MinYValue = CShort(MinYValue - 2)
        MaxScale = MaxYValue - MinYValue
        YAxisZero = MaxYValue
    End Sub

    ''' <summary>
    ''' Example: codes A, A, null, B give ChangeFlag False, False, False, True, since a null code is
    ''' not flagged and is remembered as "", and B then differs from it. Row 0 is never flagged.
    ''' </summary>
    Private Sub SetCodes()
        Dim lastCode As String = ""
        Dim intData As Short
        ' Held as Short, so more than 32767 rows overflow here.
        Dim shortCount As Short = DataPointsCount
        Try
            ' The upper bound is the row count, which leaves one spare entry.
            ReDim locCodes(shortCount)
            For intData = 0 To shortCount - 1
                Dim tableRow As DataSetY55.DataTableY55Row
                tableRow = ChartTable.Rows(intData)
                If Not tableRow.IsCommentNull Then
                    If tableRow.Comment <> "" Then
                        locCodes(intData).Comment = True
                    End If
                End If
                If Not tableRow.IsDiagnosticNull Then
                    If tableRow.Diagnostic <> "" Then
                        locCodes(intData).Comment = True
                    End If
                End If
                If intData > 0 Then
                    If Not tableRow.IsCodeNull AndAlso tableRow.Code <> lastCode Then
                        locCodes(intData).ChangeFlag = True
                    Else
                        locCodes(intData).ChangeFlag = False
                    End If
                Else
                    locCodes(intData).ChangeFlag = False
                End If
                If Not tableRow.IsCodeNull Then
                    lastCode = tableRow.Code
                Else
                    lastCode = ""
                End If
            Next intData
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the array, which needs four entries; the new flags reach the points and paths at
    ''' the next ChartInitialize or resize.
    ''' </summary>
    WriteOnly Property SeriesValid() As Boolean()
        Set(ByVal Value() As Boolean)
            locSeriesValid = Value
        End Set
    End Property

    ''' <summary>
    ''' The new AxesBottom reaches locScaleY and the point positions only when SetScale runs again,
    ''' through a resize or ChartInitialize.
    ''' </summary>
    Property ShowXLabels() As Boolean
        Get
            Return locShowTitle
        End Get
        Set(ByVal Value As Boolean)
            locShowTitle = Value
            If locShowTitle Then
                AxesBottom = AxesGap
            Else
                AxesBottom = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Re-applies the current detail setting, for example after ChartInitialize has changed
    ''' MaxScale.
    ''' </summary>
    Sub ShowDetailedYAxis()
        Call ShowDetailedYAxis(bShowDetail)
    End Sub
    ''' <summary>
    ''' Picks a grid step from MaxScale; the detailed mode uses 10 above 50 units and 1 below that.
    ''' </summary>
    Sub ShowDetailedYAxis(ByVal bValue As Boolean)
        bShowDetail = bValue
        If bShowDetail Then
            Select Case MaxScale
                Case Is > 100 : HGridStep = 10
                Case Is > 50 : HGridStep = 10
                Case Is > 20 : HGridStep = 1
                Case Is > 10 : HGridStep = 1
                Case Is > 2 : HGridStep = 1
                Case Else : HGridStep = 1
            End Select
        Else
            Select Case MaxScale
                Case Is > 100 : HGridStep = 20
                Case Is > 50 : HGridStep = 10
                Case Is > 20 : HGridStep = 5
                Case Is > 10 : HGridStep = 4
                Case Is > 2 : HGridStep = 1
                Case Else : HGridStep = 1
            End Select
        End If
        ' Offsetting by MaxYValue Mod HGridStep puts the grid lines on multiples of the step when
        ' MaxYValue is positive. Example: MaxYValue 27, MaxScale 49, normal mode: step 5, start 2,
        ' lines at 25, 20, down to -20.
        HGridStart = MaxYValue Mod HGridStep
        ' The division yields a Double that ReDim rounds: 1 + 47 / 5 = 10.4 gives upper bound 10,
        ' which covers the ten values the loop writes.
        ReDim arrTicks(1 + ((MaxScale - HGridStart) / HGridStep))
        Dim Index2 As Integer
        Index2 = -1
        For index1 As Integer = HGridStart To MaxScale Step HGridStep
            Index2 = Index2 + 1
            ' Each tick is the data value at that grid row, counted down from the top value.
            arrTicks(Index2) = YAxisZero - index1
        Next
    End Sub

    ''' <summary>
    ''' Builds one label per row except the last, either from the stored templates or from the
    ''' table.
    ''' </summary>
    Private Sub SetXLabels(ByVal setLabels As Boolean)
        Dim shortCount As Short = ChartTable.Rows.Count - 2
        Dim wrkDate As String
        ' A new ToolTip is made on each call to carry the hover hint for every label.
        Dim toolTip1 As New System.Windows.Forms.ToolTip
        toolTip1.AutoPopDelay = 3000
        toolTip1.ReshowDelay = 2000

        ' The reuse path needs the caller to pass False and a template list that any instance has
        ' stored; it copies the stored attributes onto new Label controls without reading the
        ' table.
        If Not setLabels AndAlso Not IsNothing(storedAxisLabelList) Then
            'Label has been stored - used stored labels
            AxisLabelList = New List(Of Label)
            For Each clab As cLabel In storedAxisLabelList
                Dim lbl As Windows.Forms.Label = New Windows.Forms.Label
                clab.copyAtributes(lbl)
                AxisLabelList.Add(lbl)
                Me.Controls.Add(lbl)
                toolTip1.SetToolTip(lbl, "Left click to edit, right click to edit comment")
                AddHandler lbl.MouseClick, New MouseEventHandler(AddressOf EventMouseClickHndlr)
                AddHandler lbl.MouseHover, New EventHandler(AddressOf MouseHvr)
            Next
        Else
            'First time label is created - create a new cLabel
            'Create labels and populate text
            AxisLabelList = New List(Of Label)
            storedAxisLabelList = New List(Of cLabel)
            Dim currentYear As Integer
            currentYear = 0
            Try
                For datanumber As Short = 0 To shortCount
                    Dim lbl As Windows.Forms.Label = New Windows.Forms.Label
                    Dim clab As cLabel = New cLabel
                    Dim tableRow As DataSetY55.DataTableY55Row
                    lbl.Visible = False
                    AxisLabelList.Add(lbl)
                    Me.Controls.Add(lbl)
                    lbl.Name = "txt" + datanumber.ToString
                    ' The Tag holds the row index as a Short, which the click and hover handlers
                    ' read back.
                    lbl.Tag = datanumber
                    lbl.AutoSize = True
                    lbl.TextAlign = ContentAlignment.TopCenter
                    lbl.TextAlign = ContentAlignment.TopCenter
                    lbl.AutoSize = True

                    tableRow = ChartTable.Rows(datanumber)
                    'Add the decimal code or H or C or CH
                    wrkDate = tableRow.SDate
                    ' Dates ending in "/00:00" keep only their first six characters.
                    If wrkDate.EndsWith("/00:00") Then wrkDate = wrkDate.Remove(6)
                    lbl.Text = wrkDate & vbNewLine & tableRow.Code

                    'Add the year
                    If tableRow.DateTime.Year <> currentYear Then lbl.Text &= vbNewLine & tableRow.DateTime.Year
                    currentYear = tableRow.DateTime.Year

                    lbl.Font = New Font("Arial narrow", 8, FontStyle.Regular)
                    ' Rows with a comment or diagnostic get red text.
                    If locCodes(datanumber).Comment Then
                        lbl.ForeColor = Color.Red
                    End If
                    'Ready for copy and storage
                    clab.getAtributes(lbl)
                    Me.Controls.Add(lbl) 'label created
                    storedAxisLabelList.Add(clab)
                    toolTip1.SetToolTip(lbl, "Left click to edit, right click to edit comment")
                    AddHandler lbl.MouseClick, New MouseEventHandler(AddressOf EventMouseClickHndlr)
                    AddHandler lbl.MouseHover, New EventHandler(AddressOf MouseHvr)
                Next
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Produces the same label text for export, since Label controls are not drawn into a bitmap:
    ''' slot 0 is date and code, slot 1 is the year. Columns 0 to Count - 2 are filled and the last
    ''' stays Nothing.
    ''' </summary>
    Private Function GetXLabels() As String(,)
        Dim shortCount As Integer = ChartTable.Rows.Count - 1
        Dim wrkDate As String
        Dim xLabels(1, shortCount) As String
        Try
            For datanumber As Integer = 0 To shortCount - 1
                Dim tableRow As DataSetY55.DataTableY55Row
                tableRow = ChartTable.Rows(datanumber)
                wrkDate = tableRow.SDate
                If wrkDate.EndsWith("/00:00") Then wrkDate = wrkDate.Remove(6)
                xLabels(0, datanumber) = wrkDate & vbNewLine & tableRow.Code
                xLabels(1, datanumber) = tableRow.DateTime.Year.ToString
            Next
        Catch ex As Exception
            ' On failure it breaks into an attached debugger and returns whatever was filled.
            System.Diagnostics.Debugger.Break()
        End Try
        Return xLabels
    End Function

    ''' <summary>
    ''' Disposing a control removes it from Controls; SetXLabels replaces the list itself
    ''' afterwards.
    ''' </summary>
    Private Sub DeleteLabels()
        If Not IsNothing(AxisLabelList) Then
            For Each lbl As Label In AxisLabelList
                If Not lbl.IsDisposed Then lbl.Dispose()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The right button raises ItemRightClick and any other button raises ItemClick.
    ''' </summary>
    Private Sub EventMouseClickHndlr(ByVal sender As Object, ByVal e As MouseEventArgs)
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                RaiseEvent ItemRightClick(sender, CType(CType(sender, Windows.Forms.Control).Tag, Short))
            Case Else
                RaiseEvent ItemClick(sender, CType(CType(sender, Windows.Forms.Control).Tag, Short))
        End Select
    End Sub

    Private Sub ChartClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent ChartClick(CType(sender, ChartY55))
    End Sub

    Private Sub MouseHvr(ByVal sender As Object, ByVal e As EventArgs)
        ' The hand cursor signals that the label can be clicked.
        CType(sender, Control).Cursor = Cursors.Hand
        RaiseEvent ItemHover(CType(CType(sender, Windows.Forms.Control).Tag, Short), CType(sender, Windows.Forms.Control).Left)
    End Sub


    Protected Overrides Sub OnPaint(ByVal pEvent As PaintEventArgs)
        ' Drawing goes into the cached bitmap and is copied in one step, so a half-drawn chart
        ' never reaches the screen.
        If _backBuffer Is Nothing Then
            _backBuffer = New System.Drawing.Bitmap(ClientSize.Width, ClientSize.Height)
        End If
        g = Graphics.FromImage(_backBuffer)
        PaintControl(True)
        ' g is disposed right away, so the drawing helpers are valid only during PaintControl.
        g.Dispose()
        pEvent.Graphics.DrawImageUnscaled(_backBuffer, 0, 0)
    End Sub

    ''' <summary>
    ''' Left empty because the copied bitmap covers the whole client area, and erasing first would
    ''' only add flicker.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        'Do nothing
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        If _backBuffer IsNot Nothing Then
            ' Released here so the next OnPaint builds a bitmap of the new size.
            _backBuffer.Dispose()
            _backBuffer = Nothing
        End If
        MyBase.OnSizeChanged(e)
    End Sub

    Private Sub ChartY55_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
    End Sub

    Private Sub ChartY55_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' DataPointsCount is 0 until ChartInitialize, so there is nothing to scale.
        If DataPointsCount = 0 Then Exit Sub
        Call SetScale()
        Invalidate()
    End Sub

    ''' <summary>
    ''' This function returns a drawn chart image from the object
    ''' for export
    ''' </summary>
    Public Function ChartImage() As Image
        Dim img As Bitmap
        ' A 24-bit bitmap of the control's size; PaintControl(False) draws label text straight
        ' into it, because child Label controls are not part of the bitmap.
        img = New System.Drawing.Bitmap(Width, Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        'Change the graphics object to point to the new form rather than the default form
        g = Graphics.FromImage(img)
        PaintControl(False)
        g.Dispose()
        Return img
    End Function

    ''' <summary>
    ''' This function call sets the call the paint control function to draw the graph on the device
    ''' </summary>
    Private Sub PaintControl(ByVal bForm As Boolean)
        ' Exits when ChartInitialize has not built labels yet. Drawing runs back to front: title
        ' and labels, bands, grids, axes, aims, then series, so lines stay above the bands.
        If IsNothing(AxisLabelList) Then Exit Sub
        g.Clear(Color.FromArgb(255, 255, 255, 255))
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' The title sits at the zero line, (Height - AxesBottom) * YAxisZero / MaxScale; for
        ' example 300 * 27 / 49 is about 165.
        DrawTitle(locTitle, CShort(AxesLeft - 18), CShort((Height - AxesBottom) * (YAxisZero / MaxScale)))
        PaintLabels()
        ' Smoothing is off for bands, grids and axes so one-pixel lines stay crisp, and back on
        ' for the series.
        g.SmoothingMode = Drawing2D.SmoothingMode.None
        DrawLimits()
        If bForm Then
            PaintVerticalGrids()
        Else
            PaintVerticalGrids(GetXLabels)
        End If
        PaintHorizontallGrids()
        PaintAxes()
        If bShowAim Then PaintAims()
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.PixelOffsetMode = Drawing.Drawing2D.PixelOffsetMode.HighQuality
        If locSeriesValid(0) Then DrawSeries(0)
        If locSeriesValid(1) Then DrawSeries(1)
        If locSeriesValid(2) Then DrawSeries(2)
        If locSeriesValid(3) Then DrawSeries(3)
    End Sub

    ''' <summary>
    ''' Blanks a 20-pixel strip at the right edge down to 2 pixels below the plot, then lists the
    ''' aim value of each valid series, one per line.
    ''' </summary>
    Private Sub PaintAims()
        Dim rect As Rectangle
        Dim bbrush As SolidBrush
        Dim shortIndex As Integer = 0
        rect = New Rectangle(Width - 20, 0, 20, Height - AxesBottom + 2)
        bbrush = New SolidBrush(Color.White)
        g.FillRectangle(bbrush, rect)
        Using aFont As New Font(locTitleFont, 8)
            Using sBrush As New SolidBrush(Color.Black)
                Dim format As New StringFormat(StringFormatFlags.NoClip)
                Dim iniTick As Integer
                Dim drawString As String = ""
                For iI As Integer = 0 To 3
                    If locSeriesValid(iI) Then
                        drawString += iAims(iI) & vbNewLine
                        shortIndex += 1
                    End If
                Next
                iniTick = (Height - AxesBottom) * (YAxisZero / MaxScale) - 4
                If iniTick > Height - 10 Then iniTick = Height - 10
                If iniTick < 10 Then iniTick = 10
                g.DrawString(drawString, aFont, sBrush, rect.Left, iniTick - (shortIndex * 6), format)
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' Positions the live labels or hides them all, following ShowXLabels.
    ''' </summary>
    Private Sub PaintLabels()

        Dim datanumber As Integer = -1
        If locShowTitle Then
            If AxisLabelList.Count = 1 Then
                ' A lone label goes under column 1, where SetPoints puts a single point.
                AxisLabelList(0).Top = Height - AxesBottom + 2
                AxisLabelList(0).Left = CInt(AxesLeft + ((1 * (ChartWidth + AxesLeft)) - (AxisLabelList(0).Width / 2)))
                AxisLabelList(0).Visible = True
            Else
                For Each lbl As Label In AxisLabelList
                    datanumber += 1
                    lbl.Top = Height - AxesBottom + 2
                    ' Centred under column i: AxesLeft + i * (ChartWidth + AxesLeft) minus half
                    ' the label width.
                    lbl.Left = CInt(AxesLeft + ((datanumber * (ChartWidth + AxesLeft)) - (lbl.Width / 2)))
                    lbl.Visible = True
                Next lbl
            End If
        Else
            For Each lbl As Label In AxisLabelList
                lbl.Visible = False
            Next
        End If

    End Sub

    ''' <summary>
    ''' One line per grid step from HGridStart, at y = iIndex * locScaleY, with its tick value
    ''' right-aligned 2 pixels left of the axis; the loop must not need more entries than arrTicks
    ''' holds.
    ''' </summary>
    Private Sub PaintHorizontallGrids()
        Dim datanumber As Integer = -1
        Dim hGridFont As New Font("Arial", 7, FontStyle.Regular)
        Dim tickBrush As New SolidBrush(Color.Black)
        Dim tickFormat As New StringFormat(StringFormatFlags.NoClip)
        Dim nextTick As Integer
        Dim iIndex As Integer

        tickFormat.Alignment = StringAlignment.Far
        pen.Width = 1
        pen.Color = Color.FromArgb(120, 230, 230, 230)
        For iIndex = HGridStart To MaxScale - 1 Step HGridStep
            datanumber += 1
            g.DrawLine(pen, AxesLeft - 4, iIndex * locScaleY, Width, iIndex * locScaleY)
            nextTick = arrTicks(datanumber)
            ' Positive values show a plus sign, negative ones a minus, and zero shows as " 0".
            g.DrawString(Format(nextTick, "+##;-##; 0"), hGridFont, tickBrush, AxesLeft - 2, (iIndex * locScaleY) - 5, tickFormat)
        Next
        hGridFont.Dispose()
        tickBrush.Dispose()
        tickFormat.Dispose()
    End Sub

    ''' <summary>
    ''' Converts each limit to a pixel row with (MaxYValue - limit) * locScaleY; with MaxYValue 27
    ''' and scale 300 / 49, LimitCU 20 maps to 43 and LimitAU 10 to 104.
    ''' </summary>
    Private Sub DrawLimits()
        Dim locHeight As Integer = Height
        Dim locWidth As Integer = Width
        Dim shortYLoc As Integer
        Dim shortYAmber As Integer
        Dim shortYAmberL As Integer
        Dim shortYLocL As Integer


        pen.Color = Color.Gray
        pen.Width = 1
        pen.DashStyle = Drawing.Drawing2D.DashStyle.Dash

        shortYLoc = CInt(((MaxYValue - LimitCU) * locScaleY))
        shortYAmber = CInt(((MaxYValue - LimitAU) * locScaleY))
        shortYLocL = CInt(((MaxYValue - LimitCL) * locScaleY))
        shortYAmberL = CInt(((MaxYValue - LimitAL) * locScaleY))


        Dim locNEW As Single
        Dim loch As Single
        ' The OK band starts at the amber upper line, else the critical upper line, else the top
        ' edge, and ends at the matching lower line or the plot bottom.
        If LimitAU <> 0 Then
            locNEW = shortYAmber
        ElseIf LimitCU <> 0 Then
            locNEW = shortYLoc
        Else
            locNEW = 0
        End If

        If LimitAL <> 0 Then
            loch = shortYAmberL - locNEW
        ElseIf LimitCL <> 0 Then
            loch = shortYLocL - locNEW
        Else
            loch = locHeight - AxesBottom - locNEW
        End If

        ' Painted first so that the amber and critical fills drawn later cover its edges.
        Dim aBrush As New SolidBrush(BandOK)
        g.FillRectangle(aBrush, AxesLeft, locNEW, locWidth, loch)
        aBrush.Dispose()

        'Amber Band
        If LimitAU <> 0 Then
            Dim aBrush2 As New SolidBrush(BandA)
            If LimitCU <> 0 Then
                ' Fills between the critical and amber upper lines; (20 - 10) * 6.12 is about 61
                ' pixels, from row 43 down to 104.
                g.FillRectangle(aBrush2, AxesLeft, shortYLoc, locWidth, (LimitCU - LimitAU) * locScaleY)
            Else
                g.FillRectangle(aBrush2, AxesLeft, 0, locWidth, shortYAmber)
            End If
            aBrush2.Dispose()
            g.DrawLine(pen, AxesLeft, shortYAmber, locWidth, shortYAmber)
        End If

        If LimitAL <> 0 Then
            Dim aBrush2 As New SolidBrush(BandA)
            If LimitCL <> 0 Then
                ' Below the amber lower line, down to the critical lower line or, when that is
                ' absent, to the plot bottom.
                g.FillRectangle(aBrush2, AxesLeft, shortYAmberL, locWidth, (LimitAL - LimitCL) * locScaleY)
            Else
                g.FillRectangle(aBrush2, AxesLeft, shortYAmberL, locWidth, locHeight - AxesBottom - shortYAmberL)
            End If
            aBrush2.Dispose()
            g.DrawLine(pen, AxesLeft, shortYAmberL, locWidth, shortYAmberL)
        End If


        ' DashStyle goes back to Solid here, and later helpers depend on that because they reuse
        ' the pen without setting it.
        pen.Color = Color.FromArgb(100, 255, 50, 0)
        pen.DashStyle = Drawing.Drawing2D.DashStyle.Solid
        pen.Width = 1

        'Critical Band
        If LimitCU <> 0 Then
            Dim bBrush As New SolidBrush(BandC)
            ' The critical band runs from the top edge to the upper critical line, and the lower
            ' one from its line to the plot bottom.
            g.FillRectangle(bBrush, AxesLeft, 0, locWidth, shortYLoc)
            bBrush.Dispose()
            g.DrawLine(pen, AxesLeft, shortYLoc, locWidth, shortYLoc)
        End If

        If LimitCL <> 0 Then
            Dim bBrush As New SolidBrush(BandC)
            g.FillRectangle(bBrush, AxesLeft, shortYLocL, locWidth, locHeight - AxesBottom - shortYLocL)
            bBrush.Dispose()
            g.DrawLine(pen, AxesLeft, shortYLocL, locWidth, shortYLocL)
        End If


    End Sub

    ''' <summary>
    ''' Screen version: one vertical line per row, the last included, amber-orange where the code
    ''' changes and pale grey otherwise; the text comes from the Label controls.
    ''' </summary>
    Private Sub PaintVerticalGrids()
        pen.Color = Color.LightGray
        pen.Width = 1
        Dim shortLocation As Integer = 0

        For index1 As Integer = 0 To DataPointsCount - 1
            shortLocation += 1
            If locCodes(index1).ChangeFlag Then
                pen.Color = Color.FromArgb(255, 255, 200, 0)
            Else
                pen.Color = Color.FromArgb(255, 230, 230, 230)
            End If
            g.DrawLine(pen, AxesLeft + (index1 * (ChartWidth + AxesLeft)), 0, AxesLeft + (index1 * (ChartWidth + AxesLeft)), Height - AxesBottom)
        Next
    End Sub

    ''' <summary>
    ''' Export version, which also draws the label text. With exactly two rows it draws a single
    ''' line and label at column 1, matching the single plotted point.
    ''' </summary>
    Private Sub PaintVerticalGrids(ByVal arLabels(,) As String)
        Dim shortLocation As Integer = 0
        pen.Color = Color.LightGray
        pen.Width = 1
        Dim strYear As String = ""

        Dim drawFont As New Font("Arial Narrow", 8, FontStyle.Regular)
        Dim drawBrush As New SolidBrush(Color.Black)
        Dim drawBrushR As New SolidBrush(Color.Red)
        Dim drawFormat As New StringFormat(StringFormatFlags.NoClip)
        drawFormat.Alignment = StringAlignment.Center
        If DataPointsCount = 2 Then
            pen.Color = Color.FromArgb(255, 200, 200, 200)
            g.DrawLine(pen, AxesLeft + (1 * (ChartWidth + AxesLeft)), 0, AxesLeft + (1 * (ChartWidth + AxesLeft)), Height - AxesBottom + 4)

            If locShowTitle Then
                g.DrawString(arLabels(0, 0), drawFont, drawBrush, AxesLeft + (1 * (ChartWidth + AxesLeft)), Height - 32, drawFormat)
            End If

        Else
            For datanumber As Integer = 0 To DataPointsCount - 1
                shortLocation += 1
                If locCodes(datanumber).ChangeFlag Then
                    pen.Color = Color.FromArgb(255, 255, 200, 0)
                Else
                    pen.Color = Color.FromArgb(255, 200, 200, 200)
                End If
                ' Lines run 4 pixels below the bottom axis and act as ticks.
                g.DrawLine(pen, AxesLeft + (datanumber * (ChartWidth + AxesLeft)), 0, AxesLeft + (datanumber * (ChartWidth + AxesLeft)), Height - AxesBottom + 4)


                If locShowTitle Then
                    ' Nothing entries, such as the last column from GetXLabels, get no text.
                    If Not IsNothing(arLabels(0, datanumber)) Then
                        If locCodes(datanumber).Comment Then
                            g.DrawString(arLabels(0, datanumber), drawFont, drawBrushR, AxesLeft + (datanumber * (ChartWidth + AxesLeft)), Height - 34, drawFormat)
                        Else
                            g.DrawString(arLabels(0, datanumber), drawFont, drawBrush, AxesLeft + (datanumber * (ChartWidth + AxesLeft)), Height - 34, drawFormat)
                        End If
                        ' The year is drawn only when it differs from the last year drawn.
                        If arLabels(1, datanumber) <> strYear Then
                            g.DrawString(arLabels(1, datanumber), drawFont, drawBrush, AxesLeft + (datanumber * (ChartWidth + AxesLeft)), Height - 12, drawFormat)
                            strYear = arLabels(1, datanumber)
                        End If
                    End If
                End If
            Next
        End If

        drawFont.Dispose()
        drawBrush.Dispose()
        drawFormat.Dispose()
    End Sub

    Private Sub PaintAxes()
        'Draw the axis
        pen.Color = Color.Black
        pen.Width = 1
        ' The zero line starts 2 pixels left of the axis at row YAxisZero * locScaleY, followed by
        ' the left axis and the bottom axis.
        g.DrawLine(pen, AxesLeft - 2, YAxisZero * locScaleY, Width, YAxisZero * locScaleY)
        g.DrawLine(pen, AxesLeft, 0, AxesLeft, Height - AxesBottom)
        g.DrawLine(pen, AxesLeft, Height - AxesBottom, Width, Height - AxesBottom)
    End Sub

    ''' <summary>
    ''' Right-aligns the title in a box AxesLeft - 10 pixels wide and 50 high whose top is y -
    ''' locTitleSize - 2.
    ''' </summary>
    Private Sub DrawTitle(ByVal drawString As String, ByVal x As Short, ByVal y As Short)
        Dim drawFont As New Font(locTitleFont, locTitleSize, FontStyle.Bold)
        Dim drawBrush As New SolidBrush(Color.Black)
        Dim drawFormat As New StringFormat(StringFormatFlags.FitBlackBox)
        drawFormat.Alignment = StringAlignment.Far
        ' Moves y down so the box top is not above the control when the zero line sits near the
        ' top.
        If CShort(y - locTitleSize) < 0 Then y = locTitleSize 'Fix wrapping error on small windows - with large font.

        Dim labelRectangle As New RectangleF(0, CShort(y - locTitleSize) - 2, AxesLeft - 10, 50)
        g.DrawString(drawString, drawFont, drawBrush, labelRectangle, drawFormat)
        drawFont.Dispose()
        drawBrush.Dispose()
    End Sub

    ''' <summary>
    ''' For each plotted row, computes a pixel point and a marker square per valid series; a null
    ''' value is plotted as 0, and all series share the row's X.
    ''' </summary>
    Private Sub SetPoints()
        Dim shortValue As Short
        Dim shortValueG As Short
        Dim shortValueR As Short
        Dim shortValueB As Short
        Dim iRectInflate As Single
        ' Marker half-size is the line width plus 0.7, or plus 2 for a lone point; at the default
        ' 1.3 that gives 2.0, a 4-pixel square, or 3.3, a 7-pixel square since CInt(6.6) is 7.
        If Data2Plot = 1 Then
            iRectInflate = 2 + sLineWidth
        Else
            iRectInflate = 0.7 + sLineWidth
        End If
        If IsNothing(ChartTable) Then Exit Sub
        For pointNumber As Integer = 0 To Data2Plot - 1
            Dim tableRow As DataSetY55.DataTableY55Row
            tableRow = ChartTable.Rows(pointNumber)
            Dim newPoint As PointF = New PointF
            Dim rectPoint As RectangleF = New RectangleF

            If Data2Plot = 1 Then
                ' A lone point goes at column 1 instead of the left axis.
                rectPoint.X = (AxesLeft + (1 * (ChartWidth + AxesLeft))) - iRectInflate
                newPoint.X = (AxesLeft + (1 * (ChartWidth + AxesLeft)))
            Else
                rectPoint.X = (AxesLeft + (pointNumber * (ChartWidth + AxesLeft))) - iRectInflate
                newPoint.X = (AxesLeft + (pointNumber * (ChartWidth + AxesLeft)))
            End If
            rectPoint.Height = CInt(iRectInflate * 2)
            rectPoint.Width = CInt(iRectInflate * 2)

            If locSeriesValid(0) Then
                If tableRow.IsDPointNull Then
                    shortValue = 0
                Else
                    shortValue = tableRow.DPoint
                End If
                ' y = (MaxYValue - value) * locScaleY; with MaxYValue 27 and scale about 6.12,
                ' value 0 maps to about 165 and value 25 to about 12.
                newPoint.Y = (MaxYValue - shortValue) * locScaleY
                arrPointsDen(pointNumber) = newPoint
                rectPoint.Y = ((MaxYValue - shortValue) * locScaleY) - iRectInflate
                arrRectDen(pointNumber) = rectPoint
            End If
            If locSeriesValid(1) Then
                If tableRow.IsRPointNull Then
                    shortValueR = 0
                Else
                    shortValueR = tableRow.RPoint
                End If

                newPoint.Y = (MaxYValue - shortValueR) * locScaleY
                arrPointsRed(pointNumber) = newPoint
                rectPoint.Y = ((MaxYValue - shortValueR) * locScaleY) - iRectInflate
                arrRectRed(pointNumber) = rectPoint
            End If

            If locSeriesValid(2) Then
                If tableRow.IsGPointNull Then
                    shortValueG = 0
                Else
                    shortValueG = tableRow.GPoint
                End If
                newPoint.Y = (MaxYValue - shortValueG) * locScaleY
                arrPointsGrn(pointNumber) = newPoint
                rectPoint.Y = ((MaxYValue - shortValueG) * locScaleY) - iRectInflate
                arrRectGrn(pointNumber) = rectPoint
            End If

            If locSeriesValid(3) Then
                If tableRow.IsBPointNull Then
                    shortValueB = 0
                Else
                    shortValueB = tableRow.BPoint
                End If
                newPoint.Y = (MaxYValue - shortValueB) * locScaleY
                arrPointsBlu(pointNumber) = newPoint
                rectPoint.Y = ((MaxYValue - shortValueB) * locScaleY) - iRectInflate
                arrRectBlu(pointNumber) = rectPoint
            End If

        Next pointNumber
    End Sub

    ''' <summary>
    ''' Rebuilds both paths of one series from the point arrays; each index 0 to 3 uses its own
    ''' arrays and marker object.
    ''' </summary>
    Private Sub SetSeries(ByVal ser As Short)
        If bChartMarker Then
            If IsNothing(RedMarker) Then RedMarker = New RedMarker(sLineWidth)
            If IsNothing(GreenMarker) Then GreenMarker = New GreenMarker(sLineWidth)
            If IsNothing(BlueMarker) Then BlueMarker = New BlueMarker(sLineWidth)
            If IsNothing(DenMarker) Then DenMarker = New DenMarker(sLineWidth)
        End If
        Try
            Select Case ser
                Case 0
                    PlotPath(0) = New Drawing.Drawing2D.GraphicsPath
                    PointPath(0) = New Drawing.Drawing2D.GraphicsPath
                    ' The connecting line is added only when there are at least two points.
                    If UBound(arrRectDen) > 0 Then PlotPath(0).AddLines(arrPointsDen)
                    For i As Integer = 0 To UBound(arrPointsDen)
                        If bChartMarker Then
                            ' With PointMarkers on, each point becomes the polygon its marker
                            ' object returns; otherwise an ellipse fills its square.
                            PointPath(0).AddPolygon(DenMarker.GetMarker(arrPointsDen(i)))
                        Else
                            PointPath(0).AddEllipse(arrRectDen(i))
                        End If
                    Next
                Case 1
                    PlotPath(1) = New Drawing.Drawing2D.GraphicsPath
                    PointPath(1) = New Drawing.Drawing2D.GraphicsPath
                    If UBound(arrPointsRed) > 0 Then PlotPath(1).AddLines(arrPointsRed)
                    For i As Integer = 0 To UBound(arrPointsRed)
                        If bChartMarker Then
                            PointPath(1).AddPolygon(RedMarker.GetMarker(arrPointsRed(i)))
                        Else
                            PointPath(1).AddEllipse(arrRectRed(i))
                        End If
                    Next
                Case 2
                    PlotPath(2) = New Drawing.Drawing2D.GraphicsPath
                    PointPath(2) = New Drawing.Drawing2D.GraphicsPath
                    If UBound(arrPointsGrn) > 0 Then PlotPath(2).AddLines(arrPointsGrn)
                    For i As Integer = 0 To UBound(arrPointsGrn)
                        If bChartMarker Then
                            PointPath(2).AddPolygon(GreenMarker.GetMarker(arrPointsGrn(i)))
                        Else
                            PointPath(2).AddEllipse(arrRectGrn(i))
                        End If
                    Next
                Case 3
                    PlotPath(3) = New Drawing.Drawing2D.GraphicsPath
                    PointPath(3) = New Drawing.Drawing2D.GraphicsPath
                    If UBound(arrPointsBlu) > 0 Then PlotPath(3).AddLines(arrPointsBlu)
                    For i As Integer = 0 To UBound(arrPointsBlu)
                        If bChartMarker Then
                            PointPath(3).AddPolygon(BlueMarker.GetMarker(arrPointsBlu(i)))
                        Else
                            PointPath(3).AddEllipse(arrRectBlu(i))
                        End If
                    Next
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub DrawSeries(ByVal ser As Integer)
        'Resets the pen to draw solid bars for the data series. 
        Select Case ser
            ' Fills the markers first and then strokes the line in the same colour; series are
            ' drawn 0 to 3, so later series lie over earlier ones.
            Case 0 : g.FillPath(Brushes.Black, PointPath(0)) : pen.Color = Color.Black : pen.Brush = Brushes.Black
            Case 1 : g.FillPath(Brushes.Red, PointPath(1)) : pen.Color = Color.Red : pen.Brush = Brushes.Red
            Case 2 : g.FillPath(Brushes.Green, PointPath(2)) : pen.Color = Color.Green : pen.Brush = Brushes.Green
            Case 3 : g.FillPath(Brushes.Blue, PointPath(3)) : pen.Color = Color.Blue : pen.Brush = Brushes.Blue
        End Select
        ' The width is set on every call because other helpers change the shared pen.
        pen.Width = sLineWidth
        g.DrawPath(pen, PlotPath(ser))

    End Sub

    ''' <summary>
    ''' Sets the x and y scales for the chart according
    ''' to the size of the clientarea
    ''' </summary>
    Private Sub SetScale()
        ' Nothing to scale before ChartInitialize has counted rows.
        If DataPointsCount = 0 Then Exit Sub
        If DataPointsCount > 2 Then
            ' Spacing ChartWidth + AxesLeft is about (Width - AxesLeft) / (DataPointsCount - 1.4);
            ' with Width 877 and 11 rows, 800 / 9.6 is 83.3, so ChartWidth is 6, spacing 83 and
            ' column 9 lands at 824.
            ChartWidth = CInt((Width - AxesLeft) / (DataPointsCount - 1.4) - AxesLeft)   'Calculate the scale for the screen
        Else
            ' With one or two rows the spacing is half the plot width, so column 1 sits mid-plot;
            ' Width 877 gives spacing 400 and x 477.
            ChartWidth = CInt(((Width - AxesLeft) / 2) - AxesLeft)
        End If

        ' A zero MaxScale leaves the previous vertical scale in place.
        If MaxScale > 0 Then locScaleY = (Height - AxesBottom) / MaxScale

        Call SetPoints()
        'Set the path material
        If locSeriesValid(0) AndAlso DataPointsCount > 1 Then SetSeries(0)
        If locSeriesValid(1) AndAlso DataPointsCount > 1 Then SetSeries(1)
        If locSeriesValid(2) AndAlso DataPointsCount > 1 Then SetSeries(2)
        If locSeriesValid(3) AndAlso DataPointsCount > 1 Then SetSeries(3)

    End Sub

    Private Sub ChartY55_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Maps a double-click on the control to the ChartClick event.
        AddHandler DoubleClick, New EventHandler(AddressOf ChartClickHandler)
        ' g briefly holds a screen Graphics; OnPaint replaces it before any drawing.
        g = Me.CreateGraphics()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

End Class
