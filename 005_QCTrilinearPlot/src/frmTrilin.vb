' Shows one set of trilinear values on two charts, a trilinear one and a linear one, each on its
' own tab. The caller sets dataValues, boundaryValues and title before the form loads, and Load
' copies them into both charts. The buttons and checkbox then act on both charts together.
' Printing renders the chart on the selected tab into the shared printImage field, and the
' PrintPage handler draws that image.
Imports QCTrilinear

Public Class frmTrilin
    Dim _dataValues As triValues()
    Public title As String

    ''' <summary>
    ''' Only read in Load, so values assigned after the form has loaded do not reach the charts.
    ''' </summary>
    Public Property dataValues() As triValues()
        Get
            Return _dataValues
        End Get
        Set(ByVal value As triValues())
            _dataValues = value
        End Set
    End Property
    Private _boundaryValues As triBoundaries()
    Public Property boundaryValues() As triBoundaries()
        Get
            Return _boundaryValues
        End Get
        Set(ByVal Value As triBoundaries())
            _boundaryValues = Value
        End Set
    End Property


    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both charts get the same boundaries, values and title, so the two tabs show the same data.
    ''' </summary>
    Private Sub frmTrilin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChartTrilinear1.boundaries = boundaryValues
        ChartTrilinear1.values = dataValues
        ChartTrilinear1.title = title
        ChartLinear1.boundaries = boundaryValues
        ChartLinear1.values = dataValues
        ChartLinear1.title = title

        Dim linearValues As triValues() = ChartLinear1.values

    End Sub

    Private Sub frmTrilin_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub frmTrilin_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        TabControlCharts.Left = 0
        TabControlCharts.Top = 0
        TabControlCharts.Width = Me.Width - 6
        TabControlCharts.Height = Me.Height - 62
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset.Click
        ChartTrilinear1.reset()
        ChartLinear1.reset()
    End Sub

    Private Sub CheckBoxShowLabels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxShowLabels.CheckedChanged
        ChartTrilinear1.showLabels = CheckBoxShowLabels.Checked
        ChartLinear1.showLabels = CheckBoxShowLabels.Checked
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        Dim r As Rectangle

        ' Returning here comes before any image is created, so there is nothing to dispose.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings

        r = PrintDocument1.DefaultPageSettings.Bounds
        ' Makes the image square, using the shorter page side, so a 850x1100 page gives an 850x850
        ' image.
        If r.Width > r.Height Then r.Width = r.Height Else r.Height = r.Width

        If TabControlCharts.SelectedTab Is TabPageTrilinear Then
            printImage = ChartTrilinear1.getImage(r.Width, r.Height)
        Else
            printImage = ChartLinear1.getImage(r.Width, r.Height)
        End If


        ' Print raises PrintPage, which reads printImage, before it returns. Finally disposes the
        ' image even if printing throws.
        Try
            PrintDocument1.Print()
        Finally
            printImage.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Set by ButtonPrint_Click and drawn by PrintPage; it is only valid while Print runs.
    ''' </summary>
    Dim printImage As Image

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim area As Rectangle = e.MarginBounds
        ' Squares the margin area to its shorter side so the square image keeps its shape, so
        ' 650x900 becomes 650x650.
        If area.Height > area.Width Then area.Height = area.Width Else area.Width = area.Height

        e.Graphics.DrawImage(printImage, area)

    End Sub
End Class
