''' <summary>
''' Picks a date and an optional time of day; the result goes out through NewDate just before the
''' dialog closes with OK.
''' </summary>
Public Class frmDateTime
    Inherits System.Windows.Forms.Form

    Public Event NewDate(ByVal dteDate As Date)

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' The picker is set first, so its change clears Date only, and today's date then leaves it
        ' cleared.
        Me.DateTimePicker1.Value = Now()
        MonthCalendar1.SetDate(Now())
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        'Only enable time for current date
        If MonthCalendar1.SelectionRange.Start.Date < Today Then
            ' A past date forces Date only; today or later leaves the check box as it is.
            chkDateOnly.Checked = True
        End If
    End Sub

    Private Sub frmDateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dteDate As Date = MonthCalendar1.SelectionRange.Start

        'If date is in future then check it is acceptable
        If dteDate > Now Then
            ' The check uses the calendar date before any time is added.
            Select Case MessageBox.Show("Selected date is in the future, is this OK?", "Date", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        End If

        'Add time if required
        If Not chkDateOnly.Checked Then
            ' Only the picker's time of day is added; its date part is ignored.
            dteDate = dteDate + DateTimePicker1.Value.TimeOfDay
        End If

        RaiseEvent NewDate(dteDate)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub chkDateOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateOnly.CheckedChanged
        'enable datetimepicker if not date only
        DateTimePicker1.Enabled = Not chkDateOnly.Checked
    End Sub

    Sub New(ByVal defaultDate As Date)

        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MonthCalendar1.SetDate(defaultDate)
        ' Set after the calendar, so when ValueChanged fires it clears the Date only tick that a
        ' past defaultDate may just have set.
        Me.DateTimePicker1.Value = defaultDate

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        'Disable DateOnly checkbox if time changed
        chkDateOnly.Checked = False
    End Sub
End Class
