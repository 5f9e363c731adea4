''' <summary>
''' Recalculates and saves results for each given source ID through one dataInput1, starting when
''' the form is shown and closing itself afterwards. DoEvents in the loop lets a Cancel click set
''' the flag between IDs, and bComplete turns True only once every ID has been saved.
''' </summary>
Public Class frmResultsCalculate

    Private bCancel As Boolean = False
    Private iIds As Generic.List(Of Integer)
    Private myDInput As dataInput1
    Public bComplete As Boolean = False


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bCancel = True
    End Sub

    Private Sub recalculate()
        ProgressBar1.Maximum = iIds.Count
        Dim iCount As Integer = 1
        For Each i As Integer In iIds
            Application.DoEvents()
            If bCancel Then Exit For
            myDInput.resultsSourceID = i
            myDInput.CalculateResults()
            myDInput.DataSave((i))
            ProgressBar1.Value = iCount
            iCount += 1
            ' With 3 IDs, iCount reaches 4 after the third save; an empty list leaves bComplete
            ' False.
            If iCount > iIds.Count Then
                bComplete = True
            End If
        Next
        Me.Close()
    End Sub


    Public Sub New(ByVal FileName As String, ByVal EquipID As Integer, ByVal CSID As Integer, ByVal ids As Generic.List(Of Integer))

        InitializeComponent()
        myDInput = New dataInput1(FileName, EquipID, CSID)
        iIds = ids

    End Sub

    Private Sub frmResultsCalculate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Application.DoEvents()
        recalculate()
    End Sub
End Class
