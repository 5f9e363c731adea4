''' <summary>
''' Draws a three-axis chart in a picture box. Each point's Red, Green and Blue values are projected
''' onto axes 120 degrees apart, scaled to fit, and drawn as a coloured dot with a text label, on
''' top of grey circles for the boundaries. Assigning values computes every point's x and y and the
''' largest extent once. Each paint then finds the centre and size, applies magnification and the
''' pan offsets, and calls drawBoundaries, drawTrilinPoints and drawRectangles in that order;
''' drawRectangles uses the label rectangles that drawTrilinPoints has just built. The zoom track
''' bar sets magnification, mouse dragging changes the offsets, and getImage runs the same painting
''' into a bitmap.
''' </summary>
Public Class ChartTrilinear
#Region "Variables"
    Enum chartType
        Trilinear
        Linear
        Isotopes
    End Enum

    Const pi As Double = 3.14159265358979

    ' just defines variables used below
#End Region
#Region "Events"
    Public Event xOffsetChanged(ByVal xOffset As Integer)
    Public Event yOffsetChanged(ByVal yOffset As Integer)
#End Region

#Region "Properties"
    Public Property Type() As chartType
        Get
            Return _chartType
        End Get
        Set(ByVal value As chartType)
            _chartType = value
        End Set
    End Property

    Public Property title() As String
        Get
            Return _title
        End Get
        Set(ByVal ti As String)
            _title = ti
            ' titleLabel is created in the Load handler, so before Load the text is only stored,
            ' and Load copies it into the label.
            If Not IsNothing(titleLabel) Then
                titleLabel.Text = ti
            End If
        End Set
    End Property
#Region "values"
    ' get or set the value of trilin using this code.
    Public Property values() As triValues()
        Get
            Return _values
        End Get
        Set(ByVal val As triValues())

            ' any values calculation etc goes in here.

            If Not IsNothing(val) Then
                _values = val
                maxChartValue = calcXYgetMaxValue()
            End If
        End Set
    End Property 'values 
#End Region
#Region "boundaries"

    Public Property boundaries() As triBoundaries()
        Get
            Return _boundaries
        End Get
        Set(ByVal bnds As triBoundaries())
            _boundaries = bnds
        End Set
    End Property ' boundaries 
#End Region
#Region "magnification"
    Public Property magnification() As Single
        Get
            ' An unset value of 0 reads as 1, so scaling never collapses to zero before the track
            ' bar is used.
            If _magnification = 0 Then
                _magnification = 1
            End If
            Return _magnification
        End Get
        Set(ByVal val As Single)
            ' Negative values are stored as their absolute value, so the chart is never mirrored.
            _magnification = Math.Abs(val)
        End Set
    End Property ' magnification
#End Region
#Region "legends"
    ''' <summary>
    ''' _legendXoffset is per instance, so this value applies to this chart only.
    ''' </summary>
    Public Property legendXoffset() As Single
        Get
            Return _legendXoffset
        End Get
        Set(ByVal val As Single)
            _legendXoffset = val
        End Set
    End Property

    Public Property legendYoffset() As Single
        Get
            Return _legendYoffset
        End Get
        Set(ByVal val As Single)
            _legendYoffset = val
        End Set
    End Property
#End Region

#Region "xOffset"
    Public Property xOffset() As Integer
        Get
            ' The stored offset is in unzoomed pixels and is returned scaled, e.g. _xOffset 10 at
            ' magnification 2 reads as 20. The result is converted back to Integer.
            Return _xOffset * magnification
        End Get
        Set(ByVal val As Integer)
            _xOffset = val
            RaiseEvent xOffsetChanged(val)
        End Set
    End Property

#End Region
#Region "yOffset"

    Public Property yOffset() As Integer
        Get
            Return _yOffset * magnification
        End Get
        Set(ByVal val As Integer)
            ' The event receives the raw stored value, like xOffsetChanged.
            _yOffset = val
            RaiseEvent yOffsetChanged(val)
        End Set
    End Property
#End Region 'yOffset
#Region "groupColor"
    ' Property groupColor sets the color used for a specific group
    ' on the trilin plot. 
    Default Public Property groupColor(ByVal group As Integer) As Color
        Get
            ' Dictionary.Item throws for a group that has no colour yet; the setter adds or
            ' replaces the entry. The dictionary exists only after the Load handler has run.
            Return groupColors.Item(group)
        End Get
        Set(ByVal grpColor As Color)
            groupColors.Item(group) = grpColor
        End Set
    End Property

#End Region 'groupColor
#Region "zoom"
    ' Property zoom sets the scroll bar maximum
    Public Property maxZoom() As Integer
        Get
            If _maxZoom = 0 Then
                _maxZoom = 4
            End If
            Return _maxZoom
        End Get
        Set(ByVal maxZ As Integer)
            ' The maximum is clamped to 2..10. The track bar works in hundredths, so 4 gives a
            ' Maximum of 400.
            If maxZ < 2 Then
                maxZ = 2
            End If
            If maxZ > 10 Then
                maxZ = 10
            End If
            _maxZoom = maxZ
            TrackBarZoom.Maximum = maxZ * 100
        End Set
    End Property
#End Region 'Zoom
#Region "showLabels"

    Public Property showLabels() As Boolean
        Get
            Return _showLabels
        End Get
        Set(ByVal labels As Boolean)
            _showLabels = labels
            ' This is how we tell the picture box to be redrawn.
            PictureBoxTrilinear.Invalidate()
        End Set
    End Property ' showLabels
#End Region
#End Region ' Properties section
#Region "Methods"
    Public Sub reset()
        ' Reset the control to centred defaults
        TrackBarZoom.Value = TrackBarZoom.Minimum
        ' Assigning through the properties raises xOffsetChanged and yOffsetChanged with 0.
        magnification = 1
        xOffset = 0
        yOffset = 0
        PictureBoxTrilinear.Invalidate()
    End Sub 'reset
#Region "getImage"
    Public Function getImage(ByVal wid As Integer, ByVal ht As Integer) As Image
        ' The caller owns the returned bitmap. Only the Graphics drawn with is disposed here.
        Dim img As Bitmap = New Bitmap(wid, ht)
        Dim gr As Graphics = Graphics.FromImage(img)

        ' draw the control is this image.
        paintTriLinearControl(gr, wid, ht, True)

        gr.Dispose()
        Return img
    End Function
#End Region
#Region "paintTriLinearControl"

    Private Sub paintTriLinearControl(ByVal g As Graphics, ByVal wid As Integer, ByVal ht As Integer, ByVal isPrint As Boolean)


        Dim x1, x2, x3 As Single
        Dim y1, y2, y3 As Single

        ' The font is recreated on every paint and the previous one is disposed. drawTrilinPoints
        ' and drawRectangles measure and draw with whichever size was picked here.
        If Not IsNothing(Me.fnt) Then
            Me.fnt.Dispose()
        End If
        If isPrint Then
            Me.fnt = New Font("Arial", 12, FontStyle.Regular)    ' Font to print with.
        Else
            Me.fnt = New Font("Arial", 8, FontStyle.Regular)     ' Font to display with.
        End If
        
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        If isPrint Then
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Else
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        End If

        ' The chart uses half the shorter side as its unit radius. For example, 400x300 gives
        ' maxDimension 150 and a centre of (200,150).
        If wid > ht Then
            maxDimension = ht
        Else
            maxDimension = wid
        End If
        maxDimension = maxDimension / 2
        centreX = wid / 2
        centreY = ht / 2

        ' draw 3 axis lines
        x1 = TrilinX(maxDimension * magnification * 2, 0, 0) + centreX
        ' Each axis runs from the centre to twice the unit radius times magnification. With red
        ' only, TrilinX = -r·cos30 and TrilinY = -r·cos60, so the red axis points up-left on
        ' screen. Green points straight down and blue points up-right.
        y1 = TrilinY(maxDimension * magnification * 2, 0, 0) + centreY
        x2 = TrilinX(0, maxDimension * magnification * 2, 0) + centreX
        y2 = TrilinY(0, maxDimension * magnification * 2, 0) + centreY
        x3 = TrilinX(0, 0, maxDimension * magnification * 2) + centreX
        y3 = TrilinY(0, 0, maxDimension * magnification * 2) + centreY

        g.DrawLine(Pens.Red, centreX + xOffset, centreY + yOffset, x1 + xOffset, y1 + yOffset)
        g.DrawLine(Pens.Green, centreX + xOffset, centreY + yOffset, x2 + xOffset, y2 + yOffset)
        g.DrawLine(Pens.Blue, centreX + xOffset, centreY + yOffset, x3 + xOffset, y3 + yOffset)

        ' Boundaries are drawn first so that the dots and labels appear on top. drawTrilinPoints
        ' must run before drawRectangles, because it fills rectList.
        drawBoundaries(g)
        drawTrilinPoints(g)
        If showLabels Then
            drawRectangles(g)
        End If
        If (isPrint) Then
            Dim tempFont As Font = New Font("Arial", 14, FontStyle.Bold)
            Dim sz As SizeF = g.MeasureString(titleLabel.Text, tempFont)


            ' The title is centred horizontally 5 pixels from the top of the image. On screen the
            ' label control is positioned instead.
            g.DrawString(titleLabel.Text, tempFont, Brushes.Black, CInt(wid / 2) - sz.Width / 2, 5)
            tempFont.Dispose()
        Else
            ' now draw the title label at the bottom of the screen, on top of the picture box.
            titleLabel.Top = Me.Height - 12
            ' The label is brought to the front so the picture box does not cover it.
            titleLabel.Left = wid / 2 - titleLabel.Width / 2
            titleLabel.BringToFront()
        End If


    End Sub
#End Region
#Region "drawBoundaries"

    Private Sub drawBoundaries(ByRef g As Graphics)
        ' for each set of boundaries, draw an outline of an ellipse in the appropriate shape and dimensions.
        Dim cbp As Pen

        If Not IsNothing(boundaries) Then
            cbp = New Pen(Color.Gray)

            For Each bnds As triBoundaries In boundaries
                If bnds Is Nothing Then Continue For

                ' The radius uses the same scaling as the points, so a circle of density d passes
                ' through points whose projected distance is d. Both radii are equal, so each
                ' boundary is a circle around the offset centre.
                Dim xRad As Single = scaleValue(bnds.density, maxChartValue, maxDimension, magnification)
                Dim yRad As Single = scaleValue(bnds.density, maxChartValue, maxDimension, magnification)

                ' One pen is reused for all boundaries and only its colour changes; Nothing
                ' entries are skipped.
                cbp.Color = bnds.bColor

                g.DrawEllipse(cbp, centreX + xOffset - xRad, centreY + yOffset - yRad, xRad * 2, yRad * 2)

            Next
            cbp.Dispose()
        End If

    End Sub

#End Region
#Region "drawRectangles"

    ''' <summary>
    ''' Holds one label rectangle per drawn point, filled from index 0 by drawTrilinPoints. Entries
    ''' after the last non-Nothing point stay Nothing.
    ''' </summary>
    Dim rectList As pointValues()
    ''' <summary>
    ''' Holds the largest absolute x, y or density plus 2. It starts at 0 and only grows, so it is
    ''' at least 2 and scaleValue never divides by zero.
    ''' </summary>
    Dim maxChartValue As Single
    Dim fnt As Font
    ''' <summary>
    ''' The brush and format are shared across paints, and only their settings change per use.
    ''' </summary>
    Dim br As SolidBrush = New SolidBrush(Color.Black)
    Dim format As StringFormat = New StringFormat()

    Private Sub drawRectangles(ByRef g As Graphics)
        ' scan for conflicts and move points
        If Not IsNothing(values) Then
            Dim i As Integer
            ' i counts the non-Nothing labels seen so far. Because rectList is filled
            ' contiguously, the inner loop starts at the label after the current one.
            For Each pv As pointValues In rectList
                If Not pv Is Nothing Then
                    i = i + 1
                    Dim prec As Rectangle = pv.rect
                    For i2 As Integer = i To rectList.GetUpperBound(0)
                        Dim c As pointValues = rectList(i2)
                        If Not c Is Nothing Then
                            If c.rect.IntersectsWith(prec) Then
                                ' An overlapping later label is pushed down so that it may overlap
                                ' the one above by at most 4 pixels. For example, prec.Bottom 120
                                ' and c.rect.Top 110 give an offset of 6, so the top becomes 116.
                                ' Moved labels are compared again on later passes, which stacks
                                ' them downward.
                                If c.rect.Top < prec.Bottom - 4 Then
                                    ' c is a class instance, so Offset changes the Rectangle
                                    ' stored in rectList itself.
                                    c.rect.Offset(0, prec.Bottom - c.rect.Top - 4)
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            format.Alignment = StringAlignment.Center
            format.FormatFlags = StringFormatFlags.NoWrap

            For Each pv As pointValues In rectList
                If Not pv Is Nothing Then
                    br.Color = pv.brColor
                    g.DrawString(pv.txt, fnt, br, pv.rect, format)
                End If
            Next

        End If
    End Sub

#End Region
#Region "drawTrilinPoints"

    Private Sub drawTrilinPoints(ByRef g As Graphics)
        If Not IsNothing(values) Then
            Dim i As Integer = 0
            ' The array is sized to the full values array; Nothing points leave trailing empty
            ' slots.
            ReDim rectList(values.GetUpperBound(0))
            For Each tv As triValues In values
                If Not tv Is Nothing Then
                    Dim x As Single = tv.x
                    Dim y As Single = tv.y

                    x = scaleValue(x, maxChartValue, maxDimension, magnification)
                    y = scaleValue(y, maxChartValue, maxDimension, magnification)

                    ' Subtracting 2 puts the point at the middle of the 4x4 dot drawn below.
                    x = centreX + xOffset + x - 2
                    y = centreY + yOffset + y - 2

                    Dim sz As SizeF = g.MeasureString(tv.name, fnt)

                    Dim r As New Rectangle
                    r.Height = sz.Height + 1
                    r.Width = sz.Width + 1
                    ' The label is centred horizontally under the dot, then shifted by the legend
                    ' offsets.
                    r.X = x + legendXoffset - sz.Width / 2
                    r.Y = y + legendYoffset

                    Dim pv As New pointValues
                    pv.rect = r
                    pv.txt = tv.name

                    ' alter the color depending if the group exists
                    If (groupColors.ContainsKey(tv.group)) Then
                        pv.brColor = groupColors.Item(tv.group)
                        br.Color = groupColors.Item(tv.group)
                    Else
                        pv.brColor = Color.Black
                        br.Color = Color.Black
                    End If

                    g.FillEllipse(br, x, y, 4, 4)


                    rectList(i) = pv
                    i = i + 1
                End If
            Next
        End If
    End Sub

#End Region
#End Region
#Region "Functions"
    Private Shared Function TrilinX(ByVal red As Int16, ByVal green As Int16, ByVal blue As Int16) As Double
        ' The value is (blue - red)·cos30; green has no horizontal part. For example, red 100 and
        ' blue 0 give about -86.6. The Int16 overloads are chosen when calcXYgetMaxValue passes
        ' the triValues fields.
        Return -(red * Math.Cos(pi / 6) - blue * Math.Cos(pi / 6))
    End Function
    Private Shared Function TrilinY(ByVal red As Int16, ByVal green As Int16, ByVal blue As Int16) As Double
        ' The value is green - (red + blue)·cos60. For example, red 100 alone gives -50, which is
        ' above the centre on screen.
        Return green - red * Math.Cos(pi / 3) - blue * Math.Cos(pi / 3)
    End Function
    Private Shared Function TrilinX(ByVal red As Single, ByVal green As Single, ByVal blue As Single) As Double
        Return -(red * Math.Cos(pi / 6) - blue * Math.Cos(pi / 6))
    End Function
    Private Shared Function TrilinY(ByVal red As Single, ByVal green As Single, ByVal blue As Single) As Double
        Return green - red * Math.Cos(pi / 3) - blue * Math.Cos(pi / 3)
    End Function

    Private Shared Function scaleValue(ByVal inpValue As Single, ByVal maxValue As Single, ByVal chartSize As Single, ByVal magn As Single) As Single
        ' Maps a data value so that maxValue reaches the unit radius times magnification. For
        ' example, 86.6 with max 88.6, size 150 and magnification 1 gives about 146.6 pixels.
        Return inpValue * ((chartSize * magn) / maxValue)
    End Function

    Private Function calcXYgetMaxValue() As Single
        ' loop through the data points and calculate x and y
        Dim retSingle As Single
        If Not IsNothing(values) Then
            For Each tv As triValues In values
                If Not tv Is Nothing Then
                    ' The projected coordinates are stored on each point and reused on every
                    ' paint, so they change only when values is reassigned.
                    tv.x = TrilinX(tv.Red, tv.Green, tv.Blue)

                    If retSingle < Math.Abs(tv.x) Then
                        retSingle = Math.Abs(tv.x)
                    End If
                    tv.y = TrilinY(tv.Red, tv.Green, tv.Blue)

                    If retSingle < Math.Abs(tv.y) Then
                        retSingle = Math.Abs(tv.y)
                    End If
                    ' The legend counter is not reset here, so letters continue from the previous
                    ' assignment.
                    tv.legend = getLegend(False)
                End If
            Next
        End If

        If Not IsNothing(boundaries) Then
            For Each bnd As triBoundaries In boundaries
                If Not bnd Is Nothing Then
                    If retSingle < Math.Abs(bnd.density) Then
                        retSingle = Math.Abs(bnd.density)
                    End If
                End If
            Next
        End If

        ' The 2 leaves a margin, so the farthest point or circle sits just inside the unit radius.
        Return retSingle + 2
    End Function
    Public Function getLegend(ByVal reset As Boolean) As String
        ' A Static local keeps its count between calls to this method on the same instance.
        Static legendCount As Integer
        Dim num As Integer

        ' The count cycles from 1 to 103. Counts 1 to 52 give one letter at index count-1, for
        ' example 3 gives "c". Counts 53 to 103 give two adjacent letters starting at index
        ' count-53, for example 53 gives "ab" and 103 gives "YZ".
        If reset OrElse legendCount >= 103 Then
            legendCount = 0
        End If
        legendCount = legendCount + 1
        Dim subs As Integer
        If (legendCount > 52) Then
            num = 2
            subs = 52
        Else
            num = 1
            subs = 0
        End If

        Dim str As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        getLegend = str.Substring((legendCount - 1) - subs, num)  ' MAX LENGTH 2

    End Function
#End Region


    Private _chartType As chartType
    Private _title As String
    Private _values As triValues()
    Private _boundaries As triBoundaries()
    Private _magnification As Single
    Private _legendXoffset As Single
    Private _legendYoffset As Single
    Private _xOffset As Integer
    Private _yOffset As Integer
    Private _maxValue As Integer
    Private _maxZoom As Integer
    Private _showLabels As Boolean = True

    Private groupColors As Dictionary(Of Int32, Color)
    Friend WithEvents titleLabel As Label

    Private mouseIsDown As Boolean
    Private mouseX As Integer
    Private mouseY As Integer
    Private mouseXstart As Integer
    Private mouseYstart As Integer
    Private centreX As Single
    Private centreY As Single
    Private maxDimension As Single
    Const paddingSpace As Integer = 2

    Private Sub TrilinearChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBoxTrilinear.BackColor = Color.White

        PictureBoxTrilinear.BorderStyle = Windows.Forms.BorderStyle.None
        groupColors = New Dictionary(Of Int32, Color)()
        titleLabel = New Label
        titleLabel.Text = title
        titleLabel.AutoSize = True
        titleLabel.Name = "titleLabel1"

        ' add the title label on top of the chart control 
        Me.Controls.Add(titleLabel)

        ' Initialize track bar zoom from 1 to maxzoom
        TrackBarZoom.Minimum = 100
        ' This reads maxZoom, whose getter supplies 4 when unset. The range 100..400 therefore
        ' maps to magnification 1..16.
        TrackBarZoom.Maximum = maxZoom * 100
        TrackBarZoom.TickFrequency = 10
        TrackBarZoom.Value = 100

    End Sub

    Private Sub titleLabel_mousehover(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lb As Label = CType(sender, Label)
        lb.Cursor = Cursors.Hand
    End Sub

#Region "Paint Event PictureBox"
    Private Sub pictureBoxTrilinear_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxTrilinear.Paint


        ' The picture box is resized on every paint to fill the control above the track bar, and
        ' the chart is then drawn for that size.
        PictureBoxTrilinear.Height = Me.Height - TrackBarZoom.Height
        PictureBoxTrilinear.Left = 0
        PictureBoxTrilinear.Width = Me.Width

        paintTriLinearControl(e.Graphics, PictureBoxTrilinear.Width, PictureBoxTrilinear.Height, False)
    End Sub

#End Region
#Region "Paint Event user control"
    Private Sub TrilinearChart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Repainting or resizing the control forces the picture box to repaint synchronously.
        PictureBoxTrilinear.Refresh()
    End Sub
    Private Sub TrilinearChart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PictureBoxTrilinear.Refresh()
    End Sub
#End Region
#Region "Mouse Down Event"
    Private Sub PictureBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTrilinear.MouseDown
        mouseIsDown = True
        PictureBoxTrilinear.Cursor = Cursors.Hand
        mouseX = e.X
        mouseY = e.Y
        ' The offsets are captured as scaled pixels, matching the mouse coordinates.
        mouseXstart = xOffset
        mouseYstart = yOffset

    End Sub
#End Region
#Region "Mouse Move Event"
    Private Sub PictureBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTrilinear.MouseMove
        If mouseIsDown Then
            ' The fields are written directly, so no offset events are raised while dragging.
            ' Dividing by magnification keeps the getter equal to the start plus the drag. For
            ' example, at magnification 2 with a start of 20 and a 30-pixel drag, _xOffset becomes
            ' 25, which reads back as 50.
            _xOffset = (mouseXstart + (e.X - mouseX)) / magnification
            _yOffset = (mouseYstart + (e.Y - mouseY)) / magnification
            PictureBoxTrilinear.Invalidate()
        End If
    End Sub
#End Region
#Region "Mouse Up Event"
    Private Sub PictureBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTrilinear.MouseUp
        mouseIsDown = False
        PictureBoxTrilinear.Cursor = Cursors.Default
    End Sub
#End Region
#Region "Scroll Event"
    Private Sub TrackBarZoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarZoom.Scroll
        ' Magnification grows with the square of the slider value, so 100 gives 1, 200 gives 4 and
        ' 400 gives 16.
        magnification = (TrackBarZoom.Value * TrackBarZoom.Value) / 10000
        PictureBoxTrilinear.Invalidate()
    End Sub
#End Region

End Class
