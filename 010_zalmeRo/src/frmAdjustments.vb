''' <summary>
''' Setup > Aims > Adjustment factors: lists the adjustment factors of one control strip type and
''' adds, changes or deletes them through QCAims.AdjustmentSource. The aims wizard offers its
''' adjustment step only for strip types that have adjustment factors.
''' </summary>
Public Class frmAdjustments

    Private myAdjust As New QCAims.QCAims.AdjustmentSource(pubSettings.FileName)
    Private iCSID As Integer
    Private myFactors As DataTable
    Private bLoading As Boolean

    Private Sub frmAdjustments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myTypes As New QCControlStrips.ControlStrips.CSTypes(pubSettings.FileName)
        cmbControlStrip.DisplayMember = "Name"
        cmbControlStrip.ValueMember = "Index"
        cmbControlStrip.DataSource = myTypes.ControlStripTypes
    End Sub

    Private Sub cmbControlStrip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbControlStrip.SelectedIndexChanged
        If IsNothing(cmbControlStrip.SelectedValue) OrElse TypeOf cmbControlStrip.SelectedValue Is DataRowView Then Exit Sub
        iCSID = CInt(cmbControlStrip.SelectedValue)
        ListAdjustments(Nothing)
    End Sub

    ''' <summary>
    ''' Lists the strip's adjustments and shows the one with this id, or the first, or a new one
    ''' when the strip has none.
    ''' </summary>
    Private Sub ListAdjustments(ByVal id As Integer?)
        bLoading = True
        lstAdjustments.DisplayMember = "AdjustName"
        lstAdjustments.ValueMember = "id"
        lstAdjustments.DataSource = myAdjust.AdjustList(iCSID)
        If id.HasValue Then lstAdjustments.SelectedValue = id.Value
        bLoading = False
        ShowAdjustment()
    End Sub

    Private Sub ShowAdjustment()
        If lstAdjustments.SelectedIndex < 0 Then
            NewAdjustment()
            Exit Sub
        End If
        Dim id As Integer = CInt(lstAdjustments.SelectedValue)
        Dim csid As Integer
        Dim sDescription As String = ""
        Try
            txtName.Text = myAdjust.Name(id, csid, sDescription)
            txtDescription.Text = sDescription
            ShowFactors(myAdjust.getAdjustmentTable(id, iCSID))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub NewAdjustment()
        bLoading = True
        lstAdjustments.ClearSelected()
        bLoading = False
        txtName.Text = ""
        txtDescription.Text = ""
        ShowFactors(myAdjust.newUpdateAdjustmentTable(iCSID))
    End Sub

    ''' <summary>
    ''' A new grid for each table: Mono's DataGridView fails when a bound grid is given new columns.
    ''' </summary>
    Private Sub ShowFactors(ByVal dt As DataTable)
        myFactors = dt
        Dim myGrid As New InputGrid.InputGrid
        myGrid.Location = InputGridFactors.Location
        GroupBoxFactors.Controls.Remove(InputGridFactors)
        InputGridFactors.Dispose()
        InputGridFactors = myGrid
        GroupBoxFactors.Controls.Add(InputGridFactors)
        InputGridFactors.Initialize(myFactors, myAdjust.inputsTable, "Parameter", GroupBoxFactors.Height - 30)
    End Sub

    Private Sub lstAdjustments_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAdjustments.SelectedIndexChanged
        If bLoading Then Exit Sub
        ShowAdjustment()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewAdjustment()
        txtName.Select()
    End Sub

    ''' <summary>
    ''' Saves under the name shown: an adjustment of that name is overwritten, otherwise a new one is
    ''' added.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Validate()
        Dim sName As String = txtName.Text.Trim
        If sName = "" Then
            MessageBox.Show("Enter a name for the adjustment factors", "Insufficient data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtName.Select()
            Exit Sub
        End If
        If InputGridFactors.CheckInput = False Then
            MessageBox.Show("Enter all the data required", "Insufficient data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If myAdjust.addAdjustment(sName, txtDescription.Text, iCSID, myFactors) Then
            ListAdjustments(myAdjust.getSourceID(sName, iCSID))
        Else
            MessageBox.Show("Error saving adjustment factors", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Adjustment factors that an aim uses cannot be deleted.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lstAdjustments.SelectedIndex < 0 Then Exit Sub
        Dim id As Integer = CInt(lstAdjustments.SelectedValue)
        Dim iAims As Integer = myAdjust.AimsAdjCount(id)
        If iAims > 0 Then
            MessageBox.Show("These adjustment factors are used by " & iAims.ToString & " aim(s) and cannot be deleted", "Adjustment factors", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Delete adjustment factors " & lstAdjustments.Text & "?", "Adjustment factors", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            myAdjust.deleteFactor(id)
            ListAdjustments(Nothing)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
