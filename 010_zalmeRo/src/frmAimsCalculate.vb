' Recalculates aims on a background worker while the form shows a progress bar, a status label and
' one button that first cancels and then closes. Shown starts the worker; DoWork hands off to
' recalcAims, which walks the rows returned by calc.openDescAims, recalculates either every aim or
' one chosen aim, and reports progress per row. The button's caption is the shared state: "Cancel"
' means a click asks the worker to stop, while any other caption closes the form. The form closes
' itself when the worker finishes.
Imports QCAims.QCAims

Public Class frmAimsCalculate

    Dim arrDiffs As ArrayList
    Dim arrErrors As ArrayList

    ''' <summary>
    ''' Zero recalculates every row; any other value recalculates only the row whose AimsSourceID
    ''' matches it.
    ''' </summary>
    Public Property aimID() As Integer
    Public Property fixErrors() As Boolean

    Private Sub BackgroundWorkerAimsCalculate_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerAimsCalculate.DoWork
        Dim res As Integer
        Dim msg As String = ""
        res = recalcAims(msg, Me.aimID)
        ' recalcAims returns -1 when cancelled before any change, -2 on any exception, otherwise the
        ' summed change count. A cancelled run skips the 100% report.
        If res <> -1 Then
            If res = -2 Then 'was an error
                MessageBox.Show(msg, "Aim recalculation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Not BackgroundWorkerAimsCalculate.CancellationPending Then
                BackgroundWorkerAimsCalculate.ReportProgress(100, "Complete")
            End If
        End If

        ' A cancelled run with no changes (-1) and a run with no changes (0) both reach the "No
        ' changes" message.
        If res > 0 Then
            MessageBox.Show(msg, "Aims were recalculated", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("No changes were made.", "Aim recalculation", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Function recalcAims(ByRef msg As String, ByVal aimID As Integer) As Integer

        Dim res As Integer = 0
        Dim count As Integer = 0
        Dim total As Integer = 0

        Try
            Dim calc As New calcAims(pubSettings.FileName)
            Dim dt As DataTable = calc.openDescAims
            total = dt.Rows.Count
            count = 0
            For Each dr As DataRow In dt.Rows
                count += 1
                ' The Double ratio is narrowed to an Integer percent, for example row 1 of 3 gives
                ' 33.33, reported as 33. With no rows the loop never runs, so nothing is divided
                ' by zero.
                BackgroundWorkerAimsCalculate.ReportProgress((count / total) * 100, dr("Aim").ToString)

                If aimID = 0 Then
                    res += calc.reCalculateAim(CInt(dr("AimsSourceID")), msg)
                Else
                    If CInt(dr("AimsSourceID")) = aimID Then
                        res += calc.reCalculateAim(CInt(dr("AimsSourceID")), msg)
                        ' Once the matching row is done the loop stops at once, and the
                        ' cancellation check is skipped.
                        Exit For
                    End If
                End If

                ' Cancellation is checked only after a row finishes, so the current row always
                ' completes. A positive partial count is returned so the changes already made are
                ' still reported.
                If BackgroundWorkerAimsCalculate.CancellationPending Then
                    Return If(res > 0, res, -1)
                End If
            Next

        Catch ex As Exception
            ' This replaces any text that reCalculateAim had already put into msg.
            msg = ex.Message
            Return -2
        End Try

        Return res

    End Function


    Private Sub frmAimsCalculate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackgroundWorkerAimsCalculate.WorkerReportsProgress = True
        Me.BackgroundWorkerAimsCalculate.WorkerSupportsCancellation = True
    End Sub

    Private Sub frmAimsCalculate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.btnClose.Text = "Cancel"
        Me.BackgroundWorkerAimsCalculate.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorkerAimsCalculate_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerAimsCalculate.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        If e.ProgressPercentage = 100 Then
            btnClose.Text = "Close"
            ' Disabling the button at 100% leaves RunWorkerCompleted as the only way the form
            ' closes.
            btnClose.Enabled = False
        End If
        lblStatus.Text = e.UserState
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The caption is set to "Cancel" in the Shown handler, and it stays that way while the
        ' worker runs.
        If Me.btnClose.Text.ToLower = "cancel" Then
            If BackgroundWorkerAimsCalculate.IsBusy Then
                If MessageBox.Show("Cancel?", "Cancel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
                BackgroundWorkerAimsCalculate.CancelAsync()
                Application.DoEvents()
                ' The worker only stops at its next row check, so from here a second click closes
                ' the form rather than cancelling again.
                Me.btnClose.Text = "Close"
            End If
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' This runs after every outcome, whether the work completed, was cancelled or failed.
    ''' </summary>
    Private Sub BackgroundWorkerAimsCalculate_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerAimsCalculate.RunWorkerCompleted
        Me.btnClose.Text = "Close"
        Me.Close()

    End Sub
End Class
