Imports InputGrid.InputGrid

Public Class frmInputAv

    Public Sub New(ByVal enableInputDT As DataTable)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        enableTable = enableInputDT
    End Sub

    Public Structure structDens
        Public density As Int16
        Public red As Int16
        Public green As Int16
        Public blue As Int16
    End Structure


    Public WithEvents inputs As New inputReadings

    Public Event averageTable(ByVal dt As DataTable)
    Private tabCount As Int32
    Private listDT As New List(Of DataTable)

    Protected WithEvents igList As New List(Of InputGrid.InputGrid)

    Private enableTable As DataTable

    Private Sub inputs_addedTable(ByRef dt As System.Data.DataTable) Handles inputs.addedTable
        ' tabCount only grows, so table names stay unique after deletions; ButtonDelete_Click
        ' finds tables by this name.
        tabCount += 1
        dt.TableName = tabCount.ToString
        listDT.Add(dt)
        addTab(dt, tabCount)
    End Sub

    Private Sub addTab(ByVal dt As DataTable, ByVal ind As Int32)
        Dim tpName As String
        ' Index 0 is kept for the average tab, as readings start at 1.
        If ind = 0 Then
            tpName = "Average"
        Else
            tpName = "Reading: " & ind.ToString
        End If
        ' Re-averaging replaces the earlier average tab instead of adding a second one.
        If TabControlInput.TabPages.ContainsKey(tpName) Then
            removeTabPage(TabControlInput.TabPages(tpName))
        End If
        Dim ig As InputGrid.InputGrid
        Dim tp As New System.Windows.Forms.TabPage(tpName)
        ig = New InputGrid.InputGrid
        igList.Add(ig)
        ig.Initialize(dt, enableTable, "Parameter", TabControlInput.Height - 10)
        tp.Controls.Add(ig)
        ' Hidden label named like the tab holds its index, which ButtonDelete_Click reads back.
        Dim indLabel As New Label
        indLabel.Text = ind.ToString
        indLabel.Name = tpName
        indLabel.Visible = False
        tp.Controls.Add(indLabel)
        tp.Name = tpName
        TabControlInput.TabPages.Add(tp)
        TabControlInput.SelectedTab = tp
    End Sub

    Private Sub removeTabPage(ByVal tp As System.Windows.Forms.TabPage)
        For Each ctl As Control In tp.Controls
            Dim g As InputGrid.InputGrid = TryCast(ctl, InputGrid.InputGrid)
            If g IsNot Nothing Then igList.Remove(g)
        Next
        TabControlInput.TabPages.Remove(tp)
        tp.Dispose()
    End Sub

    Private Sub frmInputAv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    'input grids are done, get the value for their rows
    Private Sub ButtonAverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAverage.Click
        If listDT.Count = 0 Then Return
        ' Row and column layout come from the first reading; other readings are read by row
        ' position, so each needs at least as many rows as the first.
        Dim avTable As DataTable = listDT(0).Copy

        avTable.TableName = "average"

        Dim arr(avTable.Columns.Count - 1) As Single ' single array for using the average class

        'create averages for each point:
        Dim rowInd As Integer
        For Each r As DataRow In avTable.Rows
            For Each c As DataColumn In avTable.Columns
                'create the array of values and find the average
                Dim valArray As New List(Of Int32)
                For Each t As DataTable In listDT
                    If t.TableName.ToLower <> "average" Then
                        If c.ColumnName.ToLower <> "displayorder" Then
                            Dim obj As Object = t.Rows(rowInd)(c.ColumnName)
                            If Not IsDBNull(obj) Then
                                If IsNumeric(obj) Then
                                    ' DBNull and non-numeric values are left out of the average.
                                    valArray.Add(CType(obj, Int32))
                                End If
                            End If
                        End If
                    End If
                Next
                ' A cell with no numeric readings keeps the first reading's value, as does the
                ' displayorder column.
                If valArray.Count > 0 Then
                    ' test if there is significant variation - raise warning and return if there is then
                    ' let operator make correction then re-do the average
                    If checkVar(valArray) > 2 Then
                        If (MessageBox.Show(r.Item(0).ToString & "; " & c.ColumnName & _
                            ": The readings are variable, are you sure you wish to continue?" & Environment.NewLine & "Check the readings and delete any that are invalid", "Variability", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No) Then
                            Return
                        End If
                    End If
                    r(c) = average(valArray)
                End If
            Next
            rowInd += 1
        Next
        addTab(avTable, 0)
        'fire the average - which will go into column 5 +i of the reading table with positions entered
        RaiseEvent averageTable(avTable)
    End Sub

    ''' <summary>
    ''' Needs at least one value; the caller checks Count first.
    ''' </summary>
    Private Function checkVar(ByVal arr As List(Of Int32)) As Integer
        Dim maxi As Int32 = arr(0)
        Dim mini As Int32 = arr(0)
        For Each i As Int32 In arr
            If i > maxi Then maxi = i
            If i < mini Then mini = i
        Next
        Return maxi - mini
    End Function

    Private Function average(ByVal arr As List(Of Int32)) As Int32
        Dim num As Int32 = arr.Count
        Dim sum As Int32
        For Each i As Int32 In arr
            sum += i
        Next
        ' Floating division, then rounding half to even: 100 and 101 average to 100, 101 and 102
        ' to 102. A sum past Int32 range throws.
        Return CType(sum / num, Int32)
    End Function


    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Me.Close()
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If TabControlInput.SelectedTab Is Nothing Then Return

        If (MessageBox.Show("Delete results: " & TabControlInput.SelectedTab.Name, "Delete results", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
            'find the easiest option, get label in case control layout is changed
            Dim lab As Label = CType(TabControlInput.SelectedTab.Controls.Item(TabControlInput.SelectedTab.Name), Label)
            ' The average tab gives 0, which matches no table in listDT, so only its tab is
            ' removed.
            Dim tabInd As Int32 = CType(lab.Text, Int32)
            'find table in list that matches name
            Dim rdt As DataTable = Nothing
            For Each d As DataTable In listDT
                If d.TableName = tabInd.ToString Then
                    rdt = d
                    Exit For
                End If
            Next
            'remove table from list
            listDT.Remove(rdt)
            'remove tab page
            removeTabPage(TabControlInput.SelectedTab)
            'if it is the average tab use the null return to indicate average de-select
            If tabInd < 1 Then ' then average selected
                'fire the average - which will go into column 5 +i of the reading table with positions entered
                RaiseEvent averageTable(Nothing)
            End If
        End If

    End Sub
End Class

Public Class inputReadings

    Public Event addedTable(ByRef dt As DataTable)

    Public Sub add(ByRef inp As DataTable)
        ' Schema is cloned and values copied row by row, so renaming the copy leaves the caller's
        ' table unchanged.
        Dim dt As DataTable = inp.Clone
        For Each r As DataRow In inp.Rows
            Dim nr As DataRow = dt.NewRow
            For Each c As DataColumn In inp.Columns
                nr(c.ColumnName) = r(c.ColumnName)
            Next
            dt.Rows.Add(nr)
        Next
        RaiseEvent addedTable(dt)
    End Sub
End Class
