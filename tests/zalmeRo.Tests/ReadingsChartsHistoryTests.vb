Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo
Imports QCAims.QCAims

''' <summary>Readings, status, charts, comments and history (Lab Status grid, chart and history windows).</summary>
Public Class ReadingsChartsHistoryTests

    ''' <summary>A fresh lab file with one C-41 film line and its aim.</summary>
    Private Function LabWithAim() As Integer
        FreshLab()
        Return AddFilmLineWithAim()
    End Function

    ''' <summary>The film line's history window shown, its lab row in the open lab file.</summary>
    Private Function ShownHistory() As frmHistory
        ' A fresh template has no lab row, so one is added before the history window opens.
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Lab", "L1"))
        Dim frm As New frmHistory(1, "Film line", 1, "C-41 Control Strip", Nothing)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub ReadingIsScoredSavedAndGivesTheEquipmentStatus()
        Dim iAim As Integer = LabWithAim()
        ' D-min 22 (+2), LD-Dmin 26 (+6: past the action limit 5), HD-LD 20 (0).
        Dim myInput As dataInput1 = SaveReading(iAim, #3/1/2020 10:00:00 AM#, 22, 48, 68)
        ' With an aim of 20 for every step, D-min 22 deviates by +2 in red, green and blue; the
        ' first two columns of the results row are skipped.
        Assert.Equal(New Object() {2, 2, 2}, myInput.Results.Rows(0).ItemArray.Skip(2).ToArray())
        Assert.Equal(1S, myInput.status)
        ' The score sums the absolute deviations over all channels: 3×2 + 3×6 + 3×0 = 24. The +6
        ' past the action limit gives status 1.
        Assert.Equal(24S, myInput.score)
        ' The saved reading is read back from the file: one reading, status 1, and its date as the
        ' last date. The main grid row agrees.
        Dim myStatus As New MainData.Status(1, 1)
        Assert.Equal(1S, myStatus.m)
        Assert.Equal(1, myStatus.Monitors)
        Assert.Equal(#3/1/2020 10:00:00 AM#, myStatus.LastDate.Value)
        ' Row 0 is the film line, the only equipment in the file.
        Dim rw As dsMain.MainRow = New MainData.DataMain(pubSettings.FileName).MainDataTable()(0)
        Assert.Equal(1S, rw.Status)
        Assert.Equal(1, rw.Monitors)
    End Sub

    <Fact>
    Public Sub StatusAndScoreFollowTheStepLimits()
        Dim iAim As Integer = LabWithAim()
        ' Within the action limits: OK, the score sums the absolute deviations (2+2+2, 4+4+4, 1+1+1).
        Dim myInput As dataInput1 = Score(iAim, New Integer() {22, 46, 67})
        Assert.Equal(0S, myInput.status)
        Assert.Equal(21S, myInput.score)
        ' D-min 14 (-6) is below the lower control limit -5.
        Assert.Equal(2S, Score(iAim, New Integer() {14, 34, 54}).status)
        ' A step with no limits (all zero) marks the reading 99 and is left out of the score.
        Sqlite(pubSettings.FileName, "UPDATE ProcessLimits SET UControl=0, UAction=0, LAction=0, LControl=0 WHERE ControlStripID=1 AND Step=3")
        myInput = Score(iAim, New Integer() {22, 46, 67})
        Assert.Equal(99S, myInput.status)
        ' With step 3 left out, its +1 in each of three channels no longer counts, so the score is
        ' 21 − 3 = 18, and the status becomes 99 instead of 0.
        Assert.Equal(18S, myInput.score)
    End Sub

    <Fact>
    Public Sub ChartPlotsEachReadingWithItsCommentAndAim()
        Dim iAim As Integer = LabWithAim()
        SaveReading(iAim, #3/1/2020#, 22, 48, 68)
        ' The second reading's resultsSourceID is the key that the comment and the chart's MonID
        ' use.
        Dim iMon As Integer = SaveReading(iAim, #3/2/2020#, 19, 39, 59).resultsSourceID
        Dim myComment As New CommentInput(pubSettings.FileName, iMon)
        myComment.Comment = "new developer"
        Dim myChart As New DataChart(pubSettings.FileName, "LD-Dmin", 1, 1, 2)
        Assert.Equal(3, myChart.RecordCount)
        Dim dt As ChartPlotY55.DataSetY55.DataTableY55DataTable = myChart(0, 10)
        ' The first reading's LD-Dmin is 48 − 22 = 26, which is 6 over the aim of 20; the second
        ' reading's is 39 − 19 = 20, which gives 0. Index 1 of comment, MonID and ChartAims is
        ' that second reading.
        Assert.Equal(6, dt(0).RPoint)
        Assert.Equal(0, dt(1).RPoint)
        Assert.Equal("new developer", myChart.comment(1))
        Assert.Equal(iMon, myChart.MonID(1))
        Assert.Equal(20, myChart.ChartAims(1))
    End Sub

    <Fact>
    Public Sub SavingAChartLeavesAPngInTheDataFoldersSavedQCCharts()
        ' Charts are saved under the data folder, which is set here to the lab file's folder.
        Dim sFolder As String = IO.Path.GetDirectoryName(FreshLab())
        pubSettings.DataFolder = sFolder
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Lab", "L1"))
        AddChartReadings(3)
        Using chart As New frmChart1("Lab", 1, 1, "C-41", "Proc1", Nothing)
            chart.Show()
            ' The Save menu item is hidden below the lab-type gate; its handler saves all the same.
            chart.SaveChartToFileToolStripMenuItem1.PerformClick()
        End Using
        ' Single fails if the save left no PNG or more than one.
        Dim sPng As String = IO.Directory.GetFiles(IO.Path.Combine(sFolder, "SavedQCCharts"), "*.png").Single()
        Assert.True(New IO.FileInfo(sPng).Length > 0)
    End Sub

    ''' <summary>Moves the chart window's scroll bar to iValue as a user drags it.</summary>
    Private Sub ScrollChart(ByVal chart As frmChart1, ByVal iValue As Integer)
        ' Setting Value alone does not raise the Scroll event, so the protected OnScroll is
        ' invoked through reflection. This runs the form's scroll handler as a drag would.
        chart.HScrollChart.Value = iValue
        GetType(System.Windows.Forms.ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chart.HScrollChart, New Object() {New System.Windows.Forms.ScrollEventArgs(System.Windows.Forms.ScrollEventType.ThumbPosition, iValue)})
    End Sub

    <Fact>
    Public Sub ChartOfEquipmentWithoutReadingsStaysEmptyWhenScrolled()
        FreshLab()
        AddChartReadings(0)
        Using chart As New frmChart1("Lab", 1, 1, "C-41", "Proc1", Nothing)
            ' Opening a chart with no readings shows two message boxes with the captions asserted.
            ' Scrolling afterwards must neither close the window nor add labels to any chart.
            Assert.Equal({"No data", "Error"}, Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() chart.Show()))
            ScrollChart(chart, 1)
            Assert.True(chart.Visible)
            Assert.Empty(chart.Controls.OfType(Of ChartPlotY55.ChartY55)().SelectMany(Function(c) c.Controls.OfType(Of System.Windows.Forms.Label)()))
        End Using
    End Sub

    <Fact>
    Public Sub ChartWithoutReadingsIsCopiedAndClosedWithItsAutomaticSave()
        Dim sFolder As String = IO.Path.GetDirectoryName(FreshLab())
        pubSettings.DataFolder = sFolder
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Lab", "L1"))
        AddChartReadings(0)
        ' With ChartSave on, closing saves the chart automatically. With no readings, the close
        ' must still show no message box and must dispose the form.
        pubSettings.ChartSave = True
        Using chart As New frmChart1("Lab", 1, 1, "C-41", "Proc1", Nothing)
            Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() chart.Show())
            chart.ChartComment = True
            chart.CopyToClipboardToolStripMenuItem1.PerformClick()
            Assert.Empty(Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() chart.btnClose.PerformClick()))
            Assert.True(chart.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ChartScrollsTheStepsThatHaveReadingsWhenALaterStepHasNone()
        FreshLab()
        AddChartReadings(12)
        ' The readings lack the third result step, so its chart cannot be set up.
        Sqlite(pubSettings.FileName, "DELETE FROM Calculations WHERE Step = 3")
        Using chart As New frmChart1("Lab", 1, 1, "C-41", "Proc1", Nothing)
            ' The missing step gives the same two boxes at opening, yet the charts of the steps
            ' that have readings still load.
            Assert.Equal({"No data", "Error"}, Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() chart.Show()))
            Dim myFirst As ChartPlotY55.ChartY55 = chart.Controls.OfType(Of ChartPlotY55.ChartY55)().First()
            ' Right after opening, the first chart's first label is not on the earliest of the
            ' twelve readings; scrolling to 0 must bring that reading's date back.
            Assert.False(myFirst.Controls("txt0").Text.StartsWith("01-Mar"))
            ScrollChart(chart, 0)
            Assert.StartsWith("01-Mar", myFirst.Controls("txt0").Text)
        End Using
    End Sub

    <Fact>
    Public Sub HistoryListsReadingsThatAreEditedRecalculatedAndDeleted()
        Dim iAim As Integer = LabWithAim()
        SaveReading(iAim, #3/1/2020#, 22, 48, 68)
        Dim iMon As Integer = SaveReading(iAim, #3/2/2020#, 19, 39, 59).resultsSourceID
        ' Edit: the second reading loaded, its D-min read again as 30 (+10, past the control limit 5).
        Dim myEdit As New dataInput1(pubSettings.FileName, 1, iMon, True)
        myEdit.Inputs.Rows(0)("Red") = 30
        myEdit.CalculateResults()
        Assert.True(myEdit.DataSave(iMon))
        ' The edited reading is past the control limit, so the status becomes 2. Deleting it
        ' leaves the first reading, whose +6 gives status 1 again.
        Assert.Equal(2S, New MainData.Status(1, 1).m)
        Dim myHistory As New QCHistory.DataHistory(1, 1, True, pubSettings.FileName)
        Assert.Equal(2, myHistory.GetData.Tables("DEVI").Rows.Count)
        ' DeleteRecord returns the number of readings removed, here one.
        Assert.Equal(1, myHistory.DeleteRecord(iMon))
        Assert.Equal(1, New QCHistory.DataHistory(1, 1, True, pubSettings.FileName).GetData.Tables("DEVI").Rows.Count)
        Assert.Equal(1S, New MainData.Status(1, 1).m)
    End Sub

    <Fact>
    Public Sub HistoryShowsEachChannelOfAStepReadInDensityAndColour()
        LabWithAim()
        ' D-min is worked out in density as well as in red, green and blue.
        Sqlite(pubSettings.FileName, "UPDATE ProcessResults SET Density='R1' WHERE ControlStripID=1 AND Step=1")
        Using frm As frmHistory = ShownHistory()
            Assert.Equal({"Density1", "Red1", "Green1", "Blue1"}, frm.dgvHistory.Columns.Cast(Of DataGridViewColumn).Skip(4).Take(4).Select(Function(c) c.DataPropertyName))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteInAHistoryWithNoReadingLeftAsksNothing()
        SaveReading(LabWithAim(), #3/1/2020#, 22, 48, 68)
        Using frm As frmHistory = ShownHistory()
            Dim answers As New Dictionary(Of String, DialogResult) From {{"Confirm Delete", DialogResult.Yes}}
            ' The first delete is confirmed with Yes and is followed by a box with an empty
            ' caption. With the only reading gone, the second delete must show no box at all.
            Assert.Equal({"Confirm Delete", ""}, Answering(answers, Sub() frm.DeleteToolStripMenuItem.PerformClick()))
            Assert.Empty(Answering(answers, Sub() frm.DeleteToolStripMenuItem.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub EditInAHistoryWithNoReadingOpensNothingAndLeavesTheCursor()
        LabWithAim()
        Using frm As frmHistory = ShownHistory()
            frm.EditToolStripMenuItem.PerformClick()
            ' Edit with no reading must not leave a wait cursor on the form.
            Assert.Equal(Cursors.Default, frm.Cursor)
        End Using
    End Sub
End Class
