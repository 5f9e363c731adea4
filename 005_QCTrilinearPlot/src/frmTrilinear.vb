' Lets the user pick a process type, a control strip, a parameter step and, when several labs
' exist, a set of labs, then reads each equipment's latest red, green and blue result and opens a
' trilinear chart of them. Radio-button changes call getNPR to fill the control strip list, a
' strip choice fills the parameter list, and a parameter choice enables ButtonGetData.
' ButtonGetData calls getLabData, which gets equipment from getEquipmentID and values from
' getResultData into trilValuesDT, then builds bands with getBoundaries and opens frmTrilin as an
' MDI child. The isLoading and isUpdate flags stop handlers from querying while the form loads or
' a list is being rebound.
Imports Microsoft.VisualBasic
Imports QCControlStrips
Imports QCTrilinear
Imports System.Data
Public Class frmTrilinear


    ''' <summary>
    ''' Used as the plot title when only one lab is read.
    ''' </summary>
    Private myLabName As String
    Private myFileName As String
    ''' <summary>
    ''' A value above 1 switches to multi-lab mode, with the lab checklist; otherwise only
    ''' myFileName is read.
    ''' </summary>
    Private myLabCount As Integer
    ''' <summary>
    ''' Rows are read by the same index as chklstLabNames items, so both must keep the same order.
    ''' </summary>
    Private dvLabNames As DataView
    Private myLabList As cLabSettings.QCLabGroups.LabsList
    ''' <summary>
    ''' True while getNPR rebinds the control strip list, so
    ''' ListBoxControlStrips_SelectedIndexChanged skips its query.
    ''' </summary>
    Private isUpdate As Boolean
    ''' <summary>
    ''' Filled by getLabData and handed to the chart form as its data points.
    ''' </summary>
    Private trilValuesDT() As triValues
    Private tilBoundariesDT() As triBoundaries
    ''' <summary>
    ''' Stays True until the Shown event, so radio-button changes made during loading do not make
    ''' getNPR query.
    ''' </summary>
    Private isLoading As Boolean = True
    Public Sub New(ByVal fileName As String, ByVal labName As String, ByVal labCount As Integer)
        InitializeComponent()
        myLabName = labName
        myFileName = fileName
        myLabCount = labCount
    End Sub
    ''' <summary>
    ''' Pairs an equipment row ID with its name; getEquipmentID builds a list of these and
    ''' getLabData walks it.
    ''' </summary>
    Public Structure eqNameID
        Dim id As Integer
        Dim name As String
    End Structure
    Private Sub frmTrilinear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' isLoading is still True here, so this change cannot reach getNPR.
        rbPrinter.Checked = False
        If myLabCount > 1 Then
            myLabList = New cLabSettings.QCLabGroups.LabsList
            dvLabNames = myLabList.Labs
            If Not IsNothing(dvLabNames) Then
                For i As Integer = 0 To myLabList.LabCount - 1
                    Me.chklstLabNames.Items.Add(dvLabNames(i).Item("LabName"))
                Next
            End If
        Else
            ' In single-lab mode the lab group is hidden and the form shrinks to the parameter
            ' group plus a 40-pixel margin.
            Me.GroupBoxLabs.Visible = False
            Me.GroupBoxParameters.Left = 10
            Me.Width = Me.GroupBoxParameters.Width + 40
        End If
        ' Stays disabled until ListBoxParameter_SelectedIndexChanged sees a selected parameter.
        Me.ButtonGetData.Enabled = False
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetData.Click
        Me.Cursor = Cursors.WaitCursor
        ' SelectedValue holds the "Step" column, and drv(0), the first column of the selected row,
        ' gives the parameter's display name.
        Dim stp As Short = CShort(ListBoxParameter.SelectedValue)
        Dim drv As DataRowView
        drv = CType(ListBoxParameter.SelectedItem, DataRowView)
        Dim ptName As String = CType(drv(0), String)

        ' SelectedValue holds the control strip's "Index" column.
        Dim id As Integer = CInt(ListBoxControlStrips.SelectedValue)
        drv = CType(ListBoxControlStrips.SelectedItem, DataRowView)
        Dim title As String = CType(drv(0), String)
        Dim selectedCSType As String
        ' Uses the same process codes as the radio handlers; with no button checked the code falls
        ' back to "P".
        If Me.rbFilm.Checked Then
            selectedCSType = "N"
        ElseIf Me.rbReversal.Checked Then
            selectedCSType = "R"
        ElseIf Me.rbPrinter.Checked Then
            selectedCSType = "I"
        Else
            selectedCSType = "P"
        End If
        Dim plotTitle As String = ""
        Try
            ' A count of zero means no selected equipment had a result row. Any exception from the
            ' data reads lands in the Catch below.
            If getLabData(id, stp, selectedCSType, plotTitle) = 0 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("No data")
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error TR0083" & Environment.NewLine & "Error encountered while getting data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim cssp As ControlStrips.CSSpecs = New ControlStrips.CSSpecs(myFileName, id)
        ' The step limits become the chart's density bands through getBoundaries.
        Dim limits() As Short = cssp.getStepLimits(stp)
        Dim frmTr As frmTrilin = New frmTrilin()
        frmTr.boundaryValues = getBoundaries(limits)
        frmTr.dataValues = trilValuesDT
        ' Joins the lab title, the strip name and the parameter name, as in "Multiple labs:
        ' strip/parameter".
        frmTr.title = plotTitle & ": " & title & "/" & ptName
        frmTr.MdiParent = ParentForm
        Try
            frmTr.Show()
        Catch ex As Exception
            MessageBox.Show("Error TR0096" & Environment.NewLine & "Error encountered while opening trilinear chart.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds one band per limit, with the same density and index. Indexes 1 and 2 get opaque pale
    ''' yellow and every other index opaque pale red, so four limits give red, yellow, yellow, red.
    ''' </summary>
    Private Function getBoundaries(ByVal limits() As Short) As triBoundaries()
        ' A VB array declared with upper bound n holds n + 1 items, so bl is exactly as long as
        ' limits.
        Dim bl() As triBoundaries = New triBoundaries(limits.GetUpperBound(0)) {}
        Dim i As Integer
        Dim tb As triBoundaries
        For i = 0 To limits.GetUpperBound(0)
            tb = New triBoundaries
            tb.density = limits(i)
            If i = 1 OrElse i = 2 Then
                tb.bColor = Color.FromArgb(255, 255, 255, 150)
            Else
                tb.bColor = Color.FromArgb(255, 255, 200, 200)
            End If
            bl(i) = tb
        Next
        Return bl
    End Function

    ''' <summary>
    ''' Returns how many equipment items gave a result and sets title by reference. trilValuesDT
    ''' grows one entry for each hit.
    ''' </summary>
    Private Function getLabData(ByVal csid As Integer, ByVal _step As Short, ByVal npr As String, ByRef title As String) As Integer

        'if csStrip id =0 then get data for all control strips
        'else for the selected one 
        Dim cnt As Integer = 0
        Dim boundCnt As Integer = 0
        ' The first loop counts checked labs and keeps the name of the last one. With one lab
        ' checked, that name is the title and points carry bare equipment names; with two or more,
        ' points are named "lab:equipment" and the title is "Multiple labs".
        Dim labCount As Integer = 0
        Dim labName As String = ""

        'get data from lab files
        If myLabCount > 1 Then
            'get number of labs selected
            For i As Integer = 0 To chklstLabNames.Items.Count - 1
                If chklstLabNames.GetItemChecked(i) Then
                    labCount += 1
                    labName = dvLabNames(i).Item("LabName").ToString
                End If
            Next
            For i As Integer = 0 To chklstLabNames.Items.Count - 1
                Dim labFile As String = dvLabNames(i).Item("LabFile").ToString
                Dim lname As String = dvLabNames(i).Item("LabName").ToString
                If chklstLabNames.GetItemChecked(i) Then
                    ' Only equipment of the chosen process type in this lab's file is listed.
                    Dim eqidList As List(Of eqNameID) = getEquipmentID(labFile, npr)
                    Dim myEqDA As DataSetLastResultTableAdapters.DataTableDResultsTableAdapter = New DataSetLastResultTableAdapters.DataTableDResultsTableAdapter()
                    Try
                        ' The adapter must point at this lab's file before getResultData queries
                        ' it for each equipment.
                        myEqDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & labFile & Chr(34)
                        For Each eqid As eqNameID In eqidList
                            Dim trival As New triValues
                            Dim ptName As String
                            If labCount = 1 Then ptName = eqid.name Else ptName = lname & ":" & eqid.name
                            Dim rc As Integer = getResultData(myEqDA, 1, ptName, eqid.id, csid, _step, trival)
                            If rc > 0 Then
                                ' ReDim Preserve keeps earlier points and makes room at index cnt,
                                ' which is always the next free slot.
                                ReDim Preserve trilValuesDT(cnt)
                                trilValuesDT(cnt) = trival
                                cnt += 1
                            End If
                        Next
                    Finally
                        ' The adapter is disposed even when a query throws; the exception still
                        ' reaches ButtonGetData's Catch.
                        If Not myEqDA Is Nothing Then myEqDA.Dispose()
                    End Try
                End If
            Next
        Else
            ' Single-lab path: reads only myFileName and names points by equipment alone.
            labCount = 1
            labName = myLabName
            Dim eqidList As List(Of eqNameID) = getEquipmentID(myFileName, npr)
            Dim myEqDA As DataSetLastResultTableAdapters.DataTableDResultsTableAdapter = New DataSetLastResultTableAdapters.DataTableDResultsTableAdapter()
            Try
                myEqDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & myFileName & Chr(34)
                For Each eqid As eqNameID In eqidList
                    Dim trival As New triValues
                    Dim rc As Integer = getResultData(myEqDA, 1, eqid.name, eqid.id, csid, _step, trival)
                    If rc > 0 Then
                        ReDim Preserve trilValuesDT(cnt)
                        trilValuesDT(cnt) = trival
                        cnt += 1
                    End If
                Next
            Finally
                If Not myEqDA Is Nothing Then myEqDA.Dispose()
            End Try
        End If
        ' With no lab checked labCount is 0, so the title becomes "Multiple labs" while cnt stays
        ' 0 and the caller reports no data.
        If labCount = 1 Then title = labName Else title = "Multiple labs"
        Return cnt
    End Function

    ''' <summary>
    ''' Returns the ID and name of each equipment row that the adapter's GetData gives for the
    ''' process code; the list is empty when there are none. Both Using blocks dispose the adapter
    ''' and table after use.
    ''' </summary>
    Private Function getEquipmentID(ByVal fileName As String, ByVal npr As String) As List(Of eqNameID)
        Dim eqidList As List(Of eqNameID) = New List(Of eqNameID)
        Using myEqDA As DataSetLastResultTableAdapters.EquipmentTableAdapter = New DataSetLastResultTableAdapters.EquipmentTableAdapter()
            myEqDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & fileName & Chr(34)
            Using myEqDT As DataSetLastResult.EquipmentDataTable = myEqDA.GetData(npr)
                For Each myEqID As DataSetLastResult.EquipmentRow In myEqDT
                    Dim nameid As New eqNameID
                    nameid.id = myEqID.ID
                    nameid.name = myEqID.Name
                    eqidList.Add(nameid)
                Next
            End Using
        End Using
        Return eqidList
    End Function
    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being checked; only the
    ''' checked one calls getNPR, so a switch reloads once.
    ''' </summary>
    Private Sub rbFilm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFilm.CheckedChanged
        If CType(sender, RadioButton).Checked Then getNPR("N")
    End Sub

    Private Sub rbPaper_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPaper.CheckedChanged
        If CType(sender, RadioButton).Checked Then getNPR("P")
    End Sub

    Private Sub rbReversal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReversal.CheckedChanged
        If CType(sender, RadioButton).Checked Then getNPR("R")
    End Sub

    Private Sub rbPrinter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPrinter.CheckedChanged
        If CType(sender, RadioButton).Checked Then getNPR("I")
    End Sub
    
    Private Sub getNPR(ByVal npr As String)
        ' Skips the whole reload until the form has been shown.
        If isLoading Then Exit Sub
        Dim sMasterFile As String = My.Application.Info.DirectoryPath & "\QMMaster220.mdb"
        ' Clearing both data sources fires selection events; isUpdate keeps the strip handler from
        ' querying meanwhile.
        isUpdate = True
        Me.ListBoxControlStrips.DataSource = Nothing
        Me.ListBoxParameter.DataSource = Nothing
        Try
            'get all aimssource table
            Dim myAimsSourceDT As DataSetControlStrips.AimsSourceDataTable = Nothing
            ' Only in single-lab mode is the lab file's AimsSource table read, and only then is
            ' the strip list filtered by it; multi-lab mode lists every strip of the process type.
            If Me.myLabCount < 2 Then
                Using myAMDA As DataSetControlStripsTableAdapters.AimsSourceTableAdapter = New DataSetControlStripsTableAdapters.AimsSourceTableAdapter

                    myAMDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & myFileName & Chr(34)
                    myAimsSourceDT = myAMDA.GetData
                End Using
            End If
            Using myCSDA As DataSetControlStripsTableAdapters.ControlStripsTableAdapter = New DataSetControlStripsTableAdapters.ControlStripsTableAdapter
                myCSDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & sMasterFile & Chr(34)
                Dim myCSDT As DataSetControlStrips.ControlStripsDataTable = myCSDA.GetData(npr)
                If Not IsNothing(myAimsSourceDT) Then
                    Dim isOK As Boolean = False
                    'get list of controlStrips not assigned to csSTation, remove them from the database 
                    For Each myCSRow As DataSetControlStrips.ControlStripsRow In myCSDT
                        isOK = False
                        For Each myAMRow As DataSetControlStrips.AimsSourceRow In myAimsSourceDT
                            ' A strip is kept when any AimsSource row's ControlStripID equals its
                            ' Index.
                            If myCSRow.Index = myAMRow.ControlStripID Then
                                isOK = True
                                Exit For
                            End If
                        Next
                        ' Delete marks the row as deleted in the in-memory table, and the table's
                        ' default view, which the list binds to, leaves such rows out.
                        If Not isOK Then myCSRow.Delete()
                    Next
                End If
                Me.ListBoxControlStrips.DisplayMember = "Name"
                ' SelectedValue then gives the strip Index read by both selection-dependent
                ' handlers.
                Me.ListBoxControlStrips.ValueMember = "Index"
                Me.ListBoxControlStrips.DataSource = myCSDT
                Me.ListBoxControlStrips.Refresh()
            End Using
        Catch ex As Exception
            ' On failure the strip list stays empty and the message carries the exception text.
            MessageBox.Show("Error TR00269" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' No strip stays selected and ButtonGetData is disabled, so a strip and parameter must be
        ' chosen again after every type change.
        Me.ListBoxControlStrips.ClearSelected()
        Me.ButtonGetData.Enabled = False
        isUpdate = False
    End Sub


    Private Sub ListBoxControlStrips_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxControlStrips.SelectedIndexChanged
        If isUpdate Then Exit Sub
        Dim sMasterFile As String = My.Application.Info.DirectoryPath & "\QMMaster220.mdb"
        ' With nothing selected SelectedValue is Nothing, and CInt(Nothing) is 0, which takes the
        ' Else branch and empties the parameter list.
        Dim idCS As Integer = CInt(ListBoxControlStrips.SelectedValue)
        If idCS > 0 Then
            Using myPRDA As DataSetControlStripsTableAdapters.ProcessResultsTableAdapter = New DataSetControlStripsTableAdapters.ProcessResultsTableAdapter
                myPRDA.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & Chr(34) & sMasterFile & Chr(34)
                ' The parameters are the master file's process results for this strip, shown by
                ' "Parameter" with "Step" as the value.
                Dim myPRDT As DataSetControlStrips.ProcessResultsDataTable = myPRDA.GetData(idCS)
                Me.ListBoxParameter.DisplayMember = "Parameter"
                Me.ListBoxParameter.ValueMember = "Step"
                Me.ListBoxParameter.DataSource = myPRDT
                Me.ListBoxParameter.Refresh()
            End Using
        Else : Me.ListBoxParameter.DataSource = Nothing
        End If
        Me.ListBoxParameter.ClearSelected()
    End Sub
    ''' <summary>
    ''' Only the first result row is used. A null colour column leaves that colour at the triValues
    ''' default, and every shown caller passes group 1. The return is the row count, so any positive
    ''' value means a point was filled.
    ''' </summary>
    Private Function getResultData(ByVal myEqDA As DataSetLastResultTableAdapters.DataTableDResultsTableAdapter, _
                                   ByVal group As Integer, ByVal ptName As String, ByVal eqid As Integer, _
                                   ByVal csid As Integer, ByVal _step As Short, ByRef trival As triValues) As Integer
        Dim rowCnt As Integer = 0
        Using myresDT As DataSetLastResult.DataTableDResultsDataTable = myEqDA.GetData(eqid, csid, _step)
            rowCnt = myresDT.Rows.Count
            ' An empty result leaves trival untouched, and the caller then drops it.
            If rowCnt = 0 Then Return 0
            Dim resultValues As DataSetLastResult.DataTableDResultsRow = DirectCast(myresDT.Rows(0), DataSetLastResult.DataTableDResultsRow)
            If Not resultValues.IsDRedNull Then trival.Red = resultValues.DRed
            If Not resultValues.IsDGreenNull Then trival.Green = resultValues.DGreen
            If Not resultValues.IsDBlueNull Then trival.Blue = resultValues.DBlue
            trival.name = ptName
            trival.group = group
        End Using
        Return rowCnt
    End Function
    ''' <summary>
    ''' Clears every lab check box.
    ''' </summary>
    Private Sub ButtonClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearAll.Click
        For i As Integer = 0 To chklstLabNames.Items.Count - 1
            chklstLabNames.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Checks every lab check box.
    ''' </summary>
    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        For i As Integer = 0 To chklstLabNames.Items.Count - 1
            chklstLabNames.SetItemChecked(i, True)
        Next
    End Sub

    ''' <summary>
    ''' ButtonGetData is enabled only while a parameter is selected.
    ''' </summary>
    Private Sub ListBoxParameter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxParameter.SelectedIndexChanged
        If Me.ListBoxParameter.SelectedItems.Count > 0 Then
            Me.ButtonGetData.Enabled = True
        Else : Me.ButtonGetData.Enabled = False
        End If
    End Sub

    'by default, no npr should be selected
    Private Sub frmTrilinear_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Repeated after loading, and the strip list emptied, before isLoading drops, so the user
        ' starts with nothing loaded and the first real radio click does the first query.
        rbPrinter.Checked = False
        Me.ListBoxControlStrips.DataSource = Nothing
        isLoading = False
    End Sub
End Class
