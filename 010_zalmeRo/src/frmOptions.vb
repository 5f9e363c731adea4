' Options dialog that loads shared settings from modMain.pubSettings, My.Settings and
' My.Application into its controls, and writes checkbox changes back as they toggle. When LabType
' is above 1, the multi-lab group is shown and the auto-send group is disabled. The send time is
' stored only when the dialog is closed with its button.
Option Strict On
Option Explicit On
Public Class frmOptions

    Private _AutoSend As Boolean


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Save auto send flag
        If DateTimePickerDataSend.Enabled Then
            ' Only the time of day is kept, and the picker's date part is dropped.
            My.Settings.timeSend = DateTimePickerDataSend.Value.TimeOfDay
        End If
        If chkAutoSave.ForeColor = Color.Red Then
            modMain.pubSettings.ChartSave = chkAutoSave.Checked
        End If
        Close()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If modMain.pubSettings.LabType > 1 Then
            Me.grpMultiLab.Visible = True
            chkAutoSave.Checked = modMain.pubSettings.ChartSave
            GroupBoxAutoSend.Enabled = False
            ' This raises chkWebService_CheckedChanged, which also writes AutoSend = False to the
            ' shared settings.
            Me.chkWebService.Checked = False
        Else
            grpMultiLab.Visible = False
            chkWebService.Checked = modMain.pubSettings.AutoSend
            chkWebService.Checked = modMain.pubSettings.AutoSend
        End If

        DateTimePickerDataSend.Format = DateTimePickerFormat.Custom
        DateTimePickerDataSend.CustomFormat = "hh:mm tt"
        DateTimePickerDataSend.ShowUpDown = True
        ' The stored time is added to today's midnight, so 14:30 displays as 02:30 PM in the hh:mm
        ' tt format.
        DateTimePickerDataSend.Value = Today.Add(My.Settings.timeSend)
        ' The picker is editable only while web-service sending is checked, which is the same
        ' condition btnClose_Click checks before saving the time.
        DateTimePickerDataSend.Enabled = chkWebService.Checked

        chkInternet.Checked = My.Application.AllowInternet

        Me.LabelImageFolder.Text = modMain.pubSettings.ImageFolder

    End Sub

    Private Sub chkWebService_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWebService.CheckedChanged
        DateTimePickerDataSend.Enabled = chkWebService.Checked
        modMain.pubSettings.AutoSend = chkWebService.Checked
    End Sub

    Private Sub chkInternet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInternet.CheckedChanged
        My.Application.AllowInternet = chkInternet.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkAutoSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSave.CheckedChanged
        modMain.pubSettings.ChartSave = chkAutoSave.Checked
    End Sub
End Class
