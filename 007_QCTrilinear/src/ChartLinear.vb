''' <summary>
''' Draws a vertical one-axis chart in a user control: each triValues entry is reduced to the
''' average of its Red, Green and Blue parts and drawn as a tick, with its value left of the axis
''' and its name in a group colour to the right, and each triBoundaries entry becomes a coloured
''' horizontal line. Setting values computes the shared scale maxLinearValue, which every drawing
''' routine applies through scaleLinearValue together with magnification and yOffset. Painting draws
''' axes, then points (which rebuilds rectList), then the de-overlapped labels from rectList, then
''' boundaries. The track bar zooms, mouse drags pan vertically, and getImage renders the same
''' drawing into a bitmap.
''' </summary>
Public Class ChartLinear

    ''' <summary>
    ''' Maps a group number to the colour used for that group's labels and values; groups without an
    ''' entry are drawn in black.
    ''' </summary>
    Dim groupColors As Dictionary(Of Integer, Color) = New Dictionary(Of Integer, Color)
    Private Const paddingSpace As Integer = 2
    ''' <summary>
    ''' Largest absolute plotted value plus 2, set only when values is assigned; it maps onto the
    ''' half-height of the drawing area.
    ''' </summary>
    Private maxLinearValue As Single
    ''' <summary>
    ''' Half the current drawing height, refreshed on every paint; the zero line sits here before
    ''' yOffset is added.
    ''' </summary>
    Private centreY As Single
    Public Event yOffsetChanged(ByVal yOffset As Integer)

    Private Const linearLeftSpace As Integer = 40
    Private Const linearTopStart As Integer = 10
    Private Const linearBottomEnd As Integer = 10
    Dim mouseIsDown As Boolean
    Dim mouseX As Integer
    Dim mouseY As Integer
    Dim mouseXstart As Integer
    Dim mouseYstart As Integer

    ''' <summary>
    ''' One entry per non-null point, filled in order from index 0 by drawLinearPoints, so any
    ''' Nothing entries are only at the end.
    ''' </summary>
    Dim rectList() As pointValues
    Dim fnt As Font
    Dim br As New SolidBrush(Color.Black)
    Dim format As New StringFormat

    Private _title As String
    Public Property title() As String
        Get
            Return _title
        End Get
        Set(ByVal newValue As String)
            _title = newValue
            ' titleLabel is created in the Load handler, so before Load only _title is stored and
            ' Load copies it into the label.
            If Not IsNothing(titleLabel) Then
                titleLabel.Text = newValue
            End If
        End Set
    End Property

    Private _values() As triValues
    Public Property values() As triValues()
        Get
            Return _values
        End Get
        Set(ByVal newValue() As triValues)
            If Not IsNothing(newValue) Then

                _values = newValue

                ' The scale also includes boundaries, but only those already assigned, so
                ' boundaries should be set before values to count toward the maximum.
                maxLinearValue = calcXYgetMaxValue()

            End If
        End Set
    End Property

    Private _boundaries() As triBoundaries
    Public Property boundaries() As triBoundaries()
        Get
            Return _boundaries
        End Get
        Set(ByVal newValue() As triBoundaries)
            _boundaries = newValue
        End Set
    End Property

    Private _legendXoffset As Single = 0.0F
    Public Property legendXoffset() As Single
        Get
            Return _legendXoffset
        End Get
        Set(ByVal newValue As Single)
            _legendXoffset = newValue
        End Set
    End Property

    Private _legendYoffset As Single
    Public Property legendYoffset() As Single
        Get
            Return _legendYoffset
        End Get
        Set(ByVal newValue As Single)
            _legendYoffset = newValue
        End Set
    End Property

    Default Public Property groupColor(ByVal group As Integer) As Color
        Get
            ' Indexes the dictionary directly, so reading a group that was never assigned throws
            ' rather than returning black.
            Return groupColors.Item(group)
        End Get
        Set(ByVal value As Color)
            groupColors.Item(group) = value
        End Set
    End Property

    Private _maxValue As Integer
    Public Property maxDimension() As Integer
        Get
            Return _maxValue
        End Get
        Set(ByVal newValue As Integer)
            _maxValue = newValue
        End Set
    End Property

    Private _magnification As Single
    Public Property magnification() As Single
        Get
            ' An unset magnification of 0 is read as 1, so the scale factor never collapses to
            ' zero.
            If _magnification = 0 Then
                _magnification = 1
            End If
            Return _magnification
        End Get
        Set(ByVal newValue As Single)
            _magnification = Math.Abs(newValue)
        End Set
    End Property

    Private _yOffset As Integer
    Public Property yOffset() As Integer

        Get
            ' Returns the stored offset times the zoom, so a pan done at one zoom level scales
            ' with it: with _yOffset 10 and magnification 2 this gives 20 pixels.
            Return _yOffset * magnification
        End Get
        Set(ByVal newValue As Integer)
            _yOffset = newValue
            ' The event carries the scaled offset from the getter, not the stored value; mouse
            ' drags write _yOffset directly and so do not raise it.
            RaiseEvent yOffsetChanged(yOffset)

        End Set
    End Property

    Private _maxZoom As Integer
    Public Property maxZoom() As Integer
        Get
            If _maxZoom = 0 Then
                _maxZoom = 4
            End If
            Return _maxZoom
        End Get
        Set(ByVal newValue As Integer)
            ' Zoom is clamped to 2..10 and the track bar maximum follows, because the bar's value
            ' is a hundredfold zoom step.
            If newValue < 2 Then newValue = 2
            If newValue > 10 Then newValue = 10
            _maxZoom = newValue
            TrackBarZoom.Maximum = newValue * 100
        End Set
    End Property

    Private _showLabels As Boolean = True
    Public Property showLabels() As Boolean
        Get
            Return _showLabels
        End Get
        Set(ByVal newValue As Boolean)
            _showLabels = newValue
            PictureBoxLinear.Invalidate()
        End Set
    End Property

    Public Sub reset()
        ' Also raises yOffsetChanged with 0 through the yOffset setter.
        TrackBarZoom.Value = TrackBarZoom.Minimum
        magnification = 1.0
        yOffset = 0
        PictureBoxLinear.Invalidate()
    End Sub

    Public Function getImage(ByVal wid As Integer, ByVal ht As Integer) As Image

        Dim bmp As New Bitmap(wid, ht)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Print mode uses larger fonts and draws the title into the bitmap instead of positioning
        ' the on-screen label; the caller owns the returned bitmap.
        paintLinearControl(g, wid, ht, True)

        g.Dispose()
        Return bmp

    End Function

    Private Sub paintLinearControl(ByVal g As Graphics, ByVal wid As Integer, _
            ByVal ht As Integer, ByVal isPrint As Boolean)

        centreY = ht / 2

        ' fnt is kept between paints because drawLinearPoints measures label sizes with it and
        ' drawRectangles draws with it, so it must be recreated here before either runs.
        If Not fnt Is Nothing Then fnt.Dispose()

        If isPrint Then
            fnt = New Font("Arial", 12, FontStyle.Regular)
        Else
            fnt = New Font("Arial", 8, FontStyle.Regular)
        End If

        g.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality

        If isPrint Then
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Else
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        End If

        'draw lines

        Dim pen As New Pen(Color.DarkGray)
        ' The vertical axis sits at x = 40, between the value ticks (x 35 to 42) and the name
        ' labels starting at x = 43.
        pen.Width = 2
        'vertical at zero
        g.DrawLine(pen, linearLeftSpace, linearTopStart, linearLeftSpace, ht - linearBottomEnd)

        'horizontal at zero
        pen.Color = Color.LightGray
        pen.DashStyle = Drawing.Drawing2D.DashStyle.Dash
        g.DrawLine(pen, 0, centreY, wid - paddingSpace, centreY)
        pen.Dispose()

        'draw lines for points
        drawLinearPoints(g)

        If showLabels Then
            drawRectangles(g)
        End If

        'draw lines for boundaries
        drawBoundaries(g, wid)

        If isPrint Then
            Dim f As Font = New Font("Arial", 14, Drawing.FontStyle.Bold)
            Dim siz2 As SizeF = g.MeasureString(titleLabel.Text, f)
            g.DrawString(titleLabel.Text, f, Brushes.Black, CInt(wid / 2) - siz2.Width / 2, 5)
            f.Dispose()
        Else
            ' On screen the title is a real Label placed near the bottom centre of the control.
            titleLabel.Top = Height - 12
            titleLabel.Left = (wid / 2) - (titleLabel.Width / 2)
            titleLabel.BringToFront()
        End If
    End Sub

    Private Sub drawRectangles(ByRef g As Graphics)

        'May need to move rectangles
        'so they don't overlap
        Dim cnt As Integer
        If Not IsNothing(values) Then
            ' cnt counts entries seen so far, and because rectList has no gaps before its trailing
            ' Nothing entries, cnt is also the index of the next entry, so the inner loop only
            ' compares later labels with this one.
            For Each p As pointValues In rectList
                If Not p Is Nothing Then
                    cnt = cnt + 1
                    Dim r As Rectangle = p.rect
                    For j As Integer = cnt To rectList.GetUpperBound(0)
                        Dim r2 As pointValues = rectList(j)

                        If Not r2 Is Nothing Then
                            If r2.rect.IntersectsWith(r) Then
                                If r2.rect.Left < r.Right - 4 Then
                                    ' Shifts a later overlapping label right so its left edge sits
                                    ' 4 pixels inside the earlier label's right edge; labels are
                                    ' never moved vertically.
                                    r2.rect.Offset(r.Right - r2.rect.Left - 4, 0)
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            format.Alignment = StringAlignment.Near
            format.FormatFlags = StringFormatFlags.NoWrap

            For Each v As pointValues In rectList
                If Not v Is Nothing Then
                    br.Color = v.brColor
                    g.DrawString(v.txt, fnt, br, v.rect, format)
                End If
            Next

        End If

    End Sub

    Private Sub drawLinearPoints(ByRef g As Graphics)

        If Not IsNothing(values) Then

            Dim myFont As Font = New Font("Arial Narrow", 8)
            Dim fmt As New StringFormat()
            Dim fmtRight As New StringFormat()
            fmt.Alignment = StringAlignment.Near
            fmtRight.Alignment = StringAlignment.Far
            Dim br As New SolidBrush(Color.Black)

            Dim n As Integer = 0
            ' Sized to the full values array; entries for Nothing points stay empty at the end.
            ReDim rectList(values.GetUpperBound(0))
            Dim r As Rectangle

            'draw zero point
            Dim y As Single
            Dim x As Single = 35
            ' The zero tick is drawn on its own and labelled "0", while other values use the "#.0"
            ' format.
            y = -scaleLinearValue(0, maxLinearValue, centreY, magnification) + yOffset + centreY
            g.DrawLine(Pens.Black, x, y, x + 7, y)
            g.DrawString("0", myFont, br, x, y - 8, fmtRight)

            For Each p As triValues In values
                If Not p Is Nothing Then
                    Dim v As Single = p.d
                    ' Screen y grows downward, so the scaled value is negated: with centreY 200,
                    ' maxLinearValue 50 and magnification 1, a value of 25 scales to 25 * 180 / 50
                    ' = 90 and lands at y = 110 plus yOffset.
                    y = -scaleLinearValue(v, maxLinearValue, centreY, magnification) + yOffset + centreY

                    Dim siz As SizeF = g.MeasureString(p.name, fnt)
                    r.Height = siz.Height + 1
                    r.Width = siz.Width + 1
                    ' Name labels start right of the axis; the value text is right-aligned at x =
                    ' 35 so it ends left of the tick.
                    r.X = 43
                    r.Y = y - 8

                    Dim pv As pointValues = New pointValues
                    pv.rect = r
                    pv.txt = p.name

                    If groupColors.ContainsKey(p.group) Then
                        br.Color = groupColors.Item(p.group)
                        pv.brColor = groupColors.Item(p.group)
                    Else
                        br.Color = Color.Black
                        pv.brColor = Color.Black
                    End If

                    ' Draw tick marks
                    g.DrawLine(Pens.Black, x, y, x + 7, y)

                    'Display the value of each point
                    g.DrawString(p.d.ToString("#.0"), myFont, br, x, y - 8, fmtRight)

                    rectList(n) = pv

                    n = n + 1

                End If

            Next

            myFont.Dispose()
            fmt.Dispose()
            fmtRight.Dispose()
            br.Dispose()

        End If

    End Sub

    Private Sub drawBoundaries(ByVal g As Graphics, ByVal wid As Integer)

        If Not boundaries Is Nothing Then

            Dim pen As New Pen(Color.Black)

            For Each b As triBoundaries In boundaries

                If Not b Is Nothing Then
                    ' Uses the same scaling as the points so boundary lines line up with the ticks
                    ' at any zoom or pan.
                    Dim y As Single = -scaleLinearValue(b.density, maxLinearValue, centreY, magnification) + yOffset + centreY

                    pen.Color = b.bColor
                    g.DrawLine(pen, 35, y, wid - paddingSpace, y)
                End If

            Next
            pen.Dispose()
        End If

    End Sub

    Private Shared Function scaleLinearValue(ByVal inpValue As Single, ByVal maxValue As Single, _
        ByVal chartSize As Single, ByVal magn As Single) As Single
        ' The usable half-height excludes the top and bottom margins: chartSize 200 gives 180
        ' pixels for maxValue at magnification 1.
        Return inpValue * ((chartSize - linearTopStart - linearBottomEnd) * magn / _
            maxValue)

    End Function

    Private Function calcXYgetMaxValue() As Single

        Dim maxValue As Single = 0

        If Not IsNothing(values) Then

            For Each p As triValues In values

                If Not p Is Nothing Then
                    ' Overwrites each point's d with the average, which is what the chart plots;
                    ' red 30, green 60 and blue 90 give 60.
                    p.d = average(p.Red, p.Green, p.Blue)

                    If maxValue < Math.Abs(p.d) Then
                        maxValue = Math.Abs(p.d)
                    End If
                End If
            Next

        End If

        If Not IsNothing(boundaries) Then
            For Each b As triBoundaries In boundaries

                If Not b Is Nothing Then
                    If maxValue < Math.Abs(b.density) Then
                        maxValue = Math.Abs(b.density)
                    End If
                End If

            Next
        End If

        ' The added 2 leaves headroom beyond the largest point and keeps the divisor in
        ' scaleLinearValue non-zero when every value is 0.
        Return maxValue + 2

    End Function

    Private Function average(ByVal red As Single, ByVal green As Single, _
        ByVal blue As Single) As Single
        Return (red + green + blue) / 3
    End Function

    Private Sub pictureBoxLinear2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxLinear.Paint

        ' The picture box is resized on each paint to fill the control above the track bar, and
        ' the drawing uses its new size.
        PictureBoxLinear.Left = 0
        PictureBoxLinear.Height = Me.Height - TrackBarZoom.Height - paddingSpace
        PictureBoxLinear.Width = Me.Width
        paintLinearControl(e.Graphics, PictureBoxLinear.Width, PictureBoxLinear.Height, False)

    End Sub

    Private Sub TrilinearChart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Control repaints and resizes force the picture box to repaint immediately so its layout
        ' and scale follow the new height.
        PictureBoxLinear.Refresh()
    End Sub

    Private Sub TrilinearChart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PictureBoxLinear.Refresh()
    End Sub

    Private Sub ChartLinear_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The bar runs from 100 to maxZoom * 100; 100 corresponds to magnification 1.
        TrackBarZoom.Minimum = 100
        TrackBarZoom.Maximum = maxZoom * 100
        TrackBarZoom.TickFrequency = 10
        TrackBarZoom.Value = 100

        'Add a new Label
        titleLabel = New System.Windows.Forms.Label
        titleLabel.Text = title
        titleLabel.AutoSize = True
        titleLabel.Name = "titleLabel1"
        Controls.Add(titleLabel)

    End Sub

    Private Sub TrackBarZoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarZoom.Scroll

        ' Zoom grows with the square of the bar position: 100 gives 1, 200 gives 4 and the default
        ' maximum 400 gives 16.
        magnification = ((TrackBarZoom.Value * TrackBarZoom.Value) / 10000)
        PictureBoxLinear.Invalidate()

    End Sub

    Private Sub PictureBoxLinear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxLinear.MouseDown

        mouseIsDown = True
        PictureBoxLinear.Cursor = Cursors.Hand
        mouseX = e.X
        mouseY = e.Y

        ' Stores the scaled offset, matching the screen pixels the drag is measured in.
        mouseYstart = yOffset

    End Sub

    Private Sub PictureBoxLinear_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxLinear.MouseMove

        If mouseIsDown Then
            ' The pixel drag is added to the scaled start offset and divided back by the zoom so
            ' the chart moves with the pointer: with magnification 2, start offset 20 and a
            ' 30-pixel drag, _yOffset becomes 25, shown as 50.
            _yOffset = (mouseYstart + e.Y - mouseY) / magnification
            PictureBoxLinear.Invalidate()
        End If

    End Sub

    Private Sub PictureBoxLinear_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxLinear.MouseUp

        mouseIsDown = False
        PictureBoxLinear.Cursor = Cursors.Default

    End Sub

End Class
