' Links a data grid to a serial-port form so values it receives are written into grid cells, and
' keeps the port open only while the grid can take input. COMSetup builds the port form from the
' grid's column headers and the stored NPR and decimal settings, then the form's events drive the
' grid: isEnabled asks whether input is accepted, ComData delivers a cell value and ComError
' reports problems. When the last cell of a complete grid is filled, CheckInvert may reverse the
' row order. The isInverting flag stops selectionChanged from being raised while the code writes
' cells, so listeners see one event per received value.
Imports System.Data.OleDb

Public Class InputGridCOM

    Inherits InputGrid


    Private WithEvents myComSetup As QCSettings.frmComPort
    Public Event selectionChanged(ByVal row As Integer, ByVal col As Integer, ByVal enable As Boolean)
    Private pubSettings As QCSettings.QCsettings.xmlSetting
    Private sNPR As String
    Private b3Dec As Boolean

#Region "COM"
    ''' <summary>
    ''' Creates the port form on first use, but once it has been disposed without being reset to
    ''' Nothing it is left alone. The header-to-index table covers columns 1 onward, skipping the
    ''' label column, so two columns with the same header text would make Hashtable.Add throw.
    ''' </summary>
    Private Sub COMSetup()


        If IsNothing(myComSetup) Then
            myComSetup = New QCSettings.frmComPort(pubSettings)
        ElseIf (myComSetup.IsDisposed) Then
            Exit Sub
        End If

        myComSetup.SetupPorts(True)

        Dim colList As New Hashtable

        For i As Integer = 2 To dgvInput.ColumnCount

            colList.Add(dgvInput.Columns(i - 1).HeaderText, i - 1)
        Next

        myComSetup.Initialize(colList, dgvInput.ColumnCount, dgvInput.RowCount, sNPR, b3Dec)
        ' Reading Handle makes WinForms create the form's window handle even though the form is
        ' not shown yet.
        Dim comData As IntPtr = myComSetup.Handle

    End Sub
    ''' <summary>
    ''' Sets the field back to Nothing so switchCOM can build a new port form when the grid is
    ''' enabled again.
    ''' </summary>
    Private Sub PortClose()
        If IsNothing(myComSetup) Then Exit Sub
        myComSetup.PortClose()
        myComSetup.Dispose()
        myComSetup = Nothing
    End Sub
    Public Sub COMShow()
        If Not IsNothing(myComSetup) Then
            myComSetup.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reports the grid as accepting input only when it is visible, not read-only and enabled.
    ''' </summary>
    Private Sub myComSetup_isEnabled(ByRef gridEnabled As Boolean) Handles myComSetup.isEnabled
        If dgvInput.Visible = True Then

            If dgvInput.ReadOnly = True Then
                gridEnabled = False
                Exit Sub
            End If

            If dgvInput.Enabled = True Then
                gridEnabled = True
            Else
                gridEnabled = False
            End If

        Else
            gridEnabled = False
        End If
    End Sub

    ''' <summary>
    ''' Incoming data is dropped while the user is typing in a cell, so a typed value is never
    ''' overwritten mid-edit.
    ''' </summary>
    Private Sub myComSetup_ComData(ByVal col As Integer, ByVal row As Integer, ByVal cellData As String) Handles myComSetup.ComData

        If dgvInput.IsCurrentCellInEditMode Then
            Exit Sub
        End If

        isInverting = True

        dgvInput(col, row).Value = cellData
        setSelect(col, row)

        ' Inversion is checked only when the received cell is the bottom-right one and CheckInput
        ' passes.
        If CheckInput() AndAlso row = dgvInput.Rows.Count - 1 AndAlso col = dgvInput.Columns.Count - 1 Then
            CheckInvert()
        End If
        isInverting = False

        raiseSelectionChangeEvent()
    End Sub
    Public Delegate Sub setSelectCallBack(ByVal col As Integer, ByVal row As Integer)
    ''' <summary>
    ''' Port data can arrive off the UI thread, so the selection is queued to the control's thread
    ''' with BeginInvoke.
    ''' </summary>
    Private Sub setSelect(ByVal col As Integer, ByVal row As Integer)
        If dgvInput.InvokeRequired Then
            Dim d As New setSelectCallBack(AddressOf setSelect)
            Me.BeginInvoke(d, New Object() {col, row})

        Else


            dgvInput(col, row).Selected = True

        End If
    End Sub
    Public Event Inverted(ByVal isInverting As Boolean)
    Public isInverting As Boolean
    ''' <summary>
    ''' Finds the smallest positive whole number in the last column and the row whose label reads
    ''' dmin, d-min, stain or d-mn. If there are several such rows, the last one wins. Values of
    ''' 9999 or more are never taken as the minimum. The grid is inverted when the minimum row
    ''' mirrors the label row. For example, with 5 rows and the label in row 0, a minimum in row 4
    ''' gives 5-1-0 = 4, so inversion happens.
    ''' </summary>
    Private Sub CheckInvert()
        Dim staintrow As Integer = -1

        Dim DMinTime As Integer = 9999
        Dim DMinrow As Integer
        Dim rowCount As Integer
        Dim DMinCol As Integer = dgvInput.ColumnCount - 1
        rowCount = dgvInput.Rows.Count
        For i As Integer = 0 To rowCount - 1
            If IsNumeric(dgvInput.Rows(i).Cells(DMinCol).Value) AndAlso _
                CInt(dgvInput.Rows(i).Cells(DMinCol).Value) > 0 AndAlso _
                DMinTime > CInt(dgvInput.Rows(i).Cells(DMinCol).Value) Then

                DMinTime = dgvInput.Rows(i).Cells(DMinCol).Value
                DMinrow = i
            End If


            Select Case dgvInput.Rows(i).Cells(0).Value.ToString.ToLower
                Case "dmin", "d-min", "stain", "d-mn"
                    staintrow = i
            End Select

        Next


        If staintrow > -1 And DMinTime < 9999 AndAlso rowCount - 1 - staintrow = DMinrow Then

            ' Listeners are told before and after the rows are swapped.
            RaiseEvent Inverted(True)
            InvertGridValues()
            RaiseEvent Inverted(False)

        End If
    End Sub
    ''' <summary>
    ''' Copies every data column, leaving out column 0, into a buffer, then writes row k back into
    ''' row last-k, so the label column stays in place. With 4 rows, row 0 goes to row 3 and row 1
    ''' to row 2. Empty strings go back in as DBNull.
    ''' </summary>
    Public Sub InvertGridValues()

        Dim intLastRow As Integer = dgvInput.Rows.Count - 1
        Dim intLastColumn As Integer = dgvInput.ColumnCount - 2

        Dim tempValues(,) As String

        ReDim tempValues(intLastColumn, intLastRow)

        Dim i As Integer
        Dim j As Integer

        For i = 0 To intLastRow
            For j = 0 To intLastColumn
                tempValues(j, i) = dgvInput.Rows(i).Cells(j + 1).Value.ToString
            Next
        Next

        Dim k As Integer
        Dim l As Integer

        For k = 0 To intLastRow
            For l = 0 To intLastColumn
                If tempValues(l, k) = "" Then
                    dgvInput.Rows(intLastRow - k).Cells(l + 1).Value = DBNull.Value
                Else
                    dgvInput.Rows(intLastRow - k).Cells(l + 1).Value = tempValues(l, k)
                End If
            Next
        Next
   
    End Sub
    Private Sub myComSetup_ComError(ByVal sError As String) Handles myComSetup.ComError
        MessageBox.Show(sError, "COM Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub
#End Region

#Region "Grid"
    ' After the edit ends, so the typed value is in the cell (Mono commits it after CellValidated).
    Private Sub dgvInput_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInput.CellEndEdit
        raiseSelectionChangeEvent()
    End Sub

    ''' <summary>
    ''' Raises nothing while loading, when no cell is selected, when the selection is in the label
    ''' column, or while code is writing cells. The enable flag it passes is the result of
    ''' CheckInput.
    ''' </summary>
    Private Sub raiseSelectionChangeEvent()
        If isLoading Then Exit Sub
        If dgvInput.SelectedCells.Count = 0 Then Exit Sub
        If dgvInput.SelectedCells(0).ColumnIndex < 1 Then Exit Sub
        If isInverting Then
            Exit Sub

        End If
        Dim bInput As Boolean = CheckInput()
        RaiseEvent selectionChanged(dgvInput.SelectedCells(0).RowIndex, dgvInput.SelectedCells(0).ColumnIndex, bInput)


    End Sub
    ''' <summary>
    ''' NPR and the decimal flag are stored before COMSetup runs because COMSetup passes them to the
    ''' port form.
    ''' </summary>
    Public Overloads Sub Initialize(ByVal datasource As DataTable, ByVal enableresult As DataTable, ByVal NPR As String, ByVal sHeader As String, ByVal maxHeight As Integer, ByVal Dec3 As Boolean)

        sNPR = NPR
        b3Dec = Dec3
        Me.Initialize(datasource, enableresult, sHeader, maxHeight)
        COMSetup()

    End Sub
    ''' <summary>
    ''' Sends the port form back to the first row so the next values it receives start at the top.
    ''' </summary>
    Public Overrides Sub ClearGrid()
        If Not IsNothing(myComSetup) Then
            myComSetup.CurrentRow = 0
        End If
        MyBase.ClearGrid()
    End Sub
    Protected Overrides Sub dgvInput_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        MyBase.dgvInput_CellValidating(sender, e)
        If e.ColumnIndex = 0 Then Exit Sub
        ' A decimal point, or any non-empty text that is not numeric, makes the port form clear
        ' its state.
        If e.FormattedValue.ToString.Contains(".") Then
            myComSetup.Clear()
            Exit Sub
        Else

            If e.FormattedValue.ToString <> "" AndAlso Not IsNumeric(e.FormattedValue) Then
                myComSetup.Clear()
                Exit Sub

            End If
        End If

    End Sub
    Private Sub InputGridCOM_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Not IsNothing(myComSetup) Then
            myComSetup.PortClose()
            myComSetup.Dispose()
        End If

    End Sub


    ''' <summary>
    ''' Creates the port form when the grid becomes enabled and none exists. It closes the port when
    ''' only the grid is disabled and its parent form is still enabled.
    ''' </summary>
    Private Sub switchCOM()
        If isLoading Then Exit Sub
        ' Under Mono a modal box disables and then enables the whole form: the port is left as it is.
        If dgvInput.Enabled Then
            If IsNothing(myComSetup) Then COMSetup()
        ElseIf FindForm().Enabled Then
            PortClose()

        End If
    End Sub

    Private Sub InputGridCOM_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        switchCOM()
    End Sub

    ''' <summary>
    ''' Keeps the port form's target cell in step with the cell the user selects, so the next value
    ''' it receives lands there.
    ''' </summary>
    Private Sub InputGridCOM_selectionUserChanged(ByVal row As Integer, ByVal col As Integer) Handles Me.selectionUserChanged
        If IsNothing(myComSetup) Then
            Exit Sub
        End If
        myComSetup.CurrentRow = row
        myComSetup.CurrentColumn = col
    End Sub
#End Region


#Region "Events"


    Public Sub New(ByVal settings As QCSettings.QCsettings.xmlSetting)

        pubSettings = settings

        dgvInput.TabStop = True


    End Sub

#End Region


End Class
