Imports System.Drawing
Imports Xunit

''' <summary>The control chart as frmChart1.NewChart and PaintForm set it up, checked on its exported image.</summary>
Public Class ChartY55Tests
    <Fact>
    Public Sub SeriesIsPlottedWithItsLimitBandsAndMarkers()
        Dim myTable As New Global.ChartPlotY55.DataSetY55.DataTableY55DataTable
        myTable.TableName = "LD"
        ' The last row, with no code, is the forecast row: it widens nothing and is not plotted.
        For Each iValue As Short In {0, 20, -4, 0}
            myTable.AddDataTableY55Row("01/02", If(myTable.Rows.Count < 3, "A", Nothing), "", "", 0, iValue, 0, 0, New Date(2024, 2, 1))
        Next
        Using myChart As New Global.ChartPlotY55.ChartY55
            myChart.SetBounds(0, 0, 500, 300)
            myChart.Limits = New Short() {10, 5, -5, -10}
            myChart.BandColor(2)
            myChart.LineWidth = 4
            myChart.PointMarkers = True
            myChart.SeriesValid = New Boolean() {False, True, False, False}
            myChart.PlotDataset(myTable)
            myChart.Aims(New Integer() {0, 1, 2, 3})
            Assert.True(myChart.ChartInitialize(True))
            myChart.ShowXLabels = False
            myChart.ShowDetailedYAxis(False)
            Using myImage As New Bitmap(myChart.ChartImage())
                ' The outlier 20 widens the scale to 22 .. -12 (2 units of padding): 300 / 34 pixels a unit.
                Dim yOf = Function(iValue As Integer) CInt((22 - iValue) * 300 / 34)
                ' Bands right of the last point: critical above 10, amber 10..5, OK 5..-5, amber -5..-10, critical below.
                Assert.Equal(Color.FromArgb(255, 200, 200).ToArgb, myImage.GetPixel(450, yOf(13)).ToArgb)
                Assert.Equal(Color.FromArgb(255, 255, 200).ToArgb, myImage.GetPixel(450, yOf(7)).ToArgb)
                Assert.Equal(Color.FromArgb(220, 255, 220).ToArgb, myImage.GetPixel(450, yOf(3)).ToArgb)
                Assert.Equal(Color.FromArgb(255, 255, 200).ToArgb, myImage.GetPixel(450, yOf(-7)).ToArgb)
                Assert.Equal(Color.FromArgb(255, 200, 200).ToArgb, myImage.GetPixel(450, yOf(-11)).ToArgb)
                ' Red square markers at the readings, 163 pixels apart from the axis at 77.
                Assert.Equal(Color.Red.ToArgb, myImage.GetPixel(240, yOf(20)).ToArgb)
                Assert.Equal(Color.Red.ToArgb, myImage.GetPixel(403 + 5, yOf(-4) + 5).ToArgb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AimsOfAllFourSeriesArePaintedBeforeAnyAreSet()
        Dim myTable As New Global.ChartPlotY55.DataSetY55.DataTableY55DataTable
        ' Left as a new chart is: four series, no aims given; the last row has no code, so aims are painted.
        For Each iValue As Short In {1, -1, 0}
            myTable.AddDataTableY55Row("01/02", If(myTable.Rows.Count < 2, "A", Nothing), "", "", iValue, iValue, iValue, iValue, New Date(2024, 2, 1))
        Next
        Using myChart As New Global.ChartPlotY55.ChartY55
            myChart.SetBounds(0, 0, 500, 300)
            myChart.PlotDataset(myTable)
            Assert.True(myChart.ChartInitialize(True))
            myChart.ShowDetailedYAxis(False)
            Using myImage As New Bitmap(myChart.ChartImage())
                ' The aim values are written in black in the white strip at the right edge.
                Assert.True(Enumerable.Range(0, 300).Any(Function(y) Enumerable.Range(480, 20).Any(Function(x) myImage.GetPixel(x, y).R < 100)))
            End Using
        End Using
    End Sub
End Class
