''' <summary>
''' Chart preferences for one chart window: limit bands, line width, points shown, last comment
''' and the copy/save/print size. Apply and OK write the values back through CallerForm1 (which
''' keeps them in My.Settings) and raise ChartUpdate so the chart is drawn again.
''' </summary>
Public Class ChartPrefs

    Public Event ChartUpdate()

    Private _CallerForm1 As frmChart1

    Public Property CallerForm1() As frmChart1
        Get
            Return _CallerForm1
        End Get
        Set(ByVal Value As frmChart1)
            _CallerForm1 = Value
        End Set
    End Property

    ''' <summary>
    ''' 0 none, 1 light, 2 strong (ChartY55.BandColor).
    ''' </summary>
    Public Property Bands() As Short
        Get
            Return CShort(cmbBands.SelectedIndex)
        End Get
        Set(ByVal Value As Short)
            cmbBands.SelectedIndex = Math.Min(Math.Max(Value, 0), cmbBands.Items.Count - 1)
        End Set
    End Property

    Public Property LineWidth() As Single
        Get
            Return CSng(nudLineWidth.Value)
        End Get
        Set(ByVal Value As Single)
            nudLineWidth.Value = Math.Min(Math.Max(CDec(Value), nudLineWidth.Minimum), nudLineWidth.Maximum)
        End Set
    End Property

    Public Property Points() As Short
        Get
            Return CShort(nudPoints.Value)
        End Get
        Set(ByVal Value As Short)
            nudPoints.Value = Math.Min(Math.Max(CDec(Value), nudPoints.Minimum), nudPoints.Maximum)
        End Set
    End Property

    Public Property ChartLastComment() As Boolean
        Get
            Return chkLastComment.Checked
        End Get
        Set(ByVal Value As Boolean)
            chkLastComment.Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' Output size in pixels for copy, save and print.
    ''' </summary>
    Public Sub SetSize(ByVal width As Integer, ByVal height As Integer)
        nudWidth.Value = Math.Min(Math.Max(CDec(width), nudWidth.Minimum), nudWidth.Maximum)
        nudHeight.Value = Math.Min(Math.Max(CDec(height), nudHeight.Minimum), nudHeight.Maximum)
    End Sub

    Private Sub ApplyPrefs()
        If Not IsNothing(CallerForm1) Then
            CallerForm1.Bands = Me.Bands
            CallerForm1.LineWidth = Me.LineWidth
            CallerForm1.Points = Me.Points
            CallerForm1.ChartComment = Me.ChartLastComment
            CallerForm1.PrintWidth = CInt(nudWidth.Value)
            CallerForm1.PrintHeight = CInt(nudHeight.Value)
        End If
        RaiseEvent ChartUpdate()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ApplyPrefs()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ApplyPrefs()
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
