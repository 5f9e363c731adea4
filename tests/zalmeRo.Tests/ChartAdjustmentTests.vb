Imports Xunit
Imports zalmeRo

''' <summary>Chart preferences (Chart > Preferences) and adjustment factors (Setup > Aims > Adjustment factors).</summary>
Public Class ChartAdjustmentTests

    <Fact>
    Public Sub ChartPreferencesRedrawTheChartWithFewerPoints()
        FreshLab()
        ' 12 readings of the C-41 strip (csid 1, result steps 1-3) on equipment 1.
        AddChartReadings(12)
        Using chart As New frmChart1("Lab", 1, 1, "C-41", "Proc1", Nothing)
            chart.Show()
            ' 12 readings and a blank row, 10 points a page: the scroll bar reaches record 2.
            Assert.Equal(2, chart.HScrollChart.Maximum)
            chart.PreferencesToolStripMenuItem.PerformClick()
            ' Points is set on the preferences form and applied only by its OK button.
            chart.myChartprefs.Points = 5
            chart.myChartprefs.btnOK.PerformClick()
            Assert.Equal(5S, chart.Points)
            ' 13 rows at 5 a page give a scroll maximum of 7, against 2 at 10 a page.
            Assert.Equal(7, chart.HScrollChart.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub SavedAdjustmentFactorsAreOfferedToTheAimsWizard()
        Dim sFile As String = FreshLab()
        Dim iCSID As Integer
        Using frm As New frmAdjustments
            frm.Show()
            ' The strip is whatever the combo has selected when the form opens; its id is kept to
            ' look the adjustment up afterwards.
            iCSID = CInt(frm.cmbControlStrip.SelectedValue)
            frm.txtName.Text = "Low temperature"
            Dim dt As DataTable = frm.InputGridFactors.inputDataSource
            For Each row As DataRow In dt.Rows
                For Each col As DataColumn In dt.Columns
                    ' Only Int32 columns get the factor 2, so text columns such as step names are
                    ' left as the form filled them.
                    If col.DataType Is GetType(Int32) Then row(col) = 2
                Next
            Next
            frm.btnSave.PerformClick()
            Assert.Equal(1, frm.lstAdjustments.Items.Count)
        End Using
        Dim myAdjust As New QCAims.QCAims.AdjustmentSource(sFile)
        ' listAdjustments lists the strip ids that have saved adjustments, here just the one used.
        Assert.Equal(New List(Of Integer) From {iCSID}, myAdjust.listAdjustments())
        Dim id As Integer = myAdjust.getSourceID("Low temperature", iCSID).Value
        Dim dtFactors As DataTable = myAdjust.getAdjustmentTable(id, iCSID)
        ' The last cell of the last row is read back to show the typed factors were stored.
        Assert.Equal(2, CInt(dtFactors.Rows(dtFactors.Rows.Count - 1)(dtFactors.Columns.Count - 1)))
    End Sub
End Class
