Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo
Imports zalmeRo.QCRegister

''' <summary>The start-up licence check as MyApplication.CheckRegStartup runs it: clsRegister, then frmAbout.</summary>
Public Class LicenceTests

    ''' <summary>
    ''' Each test starts from an empty settings folder, so the clsRegister made here reads a machine
    ''' that has never been registered.
    ''' </summary>
    Private Function FreshSettings() As clsRegister
        FreshMachine()
        Return New clsRegister
    End Function

    <Fact>
    Public Sub FreshSettingsMakeTrialAndRunSoftwareSpendsARun()
        Dim sMessage As String = ""
        ' On fresh settings verifyRegistration returns False with no message, but it leaves the
        ' settings marked as trial with an eight-digit machine code.
        Assert.False(FreshSettings().verifyRegistration(sMessage))
        Assert.Equal("", sMessage)
        Assert.Equal(CByte(rg.REG_TRIAL), pubSettings.Registered)
        Assert.Matches("^[0-9]{8}$", pubSettings.machCode)
        Using frm As New frmAbout(False)
            frm.formMode = True
            frm.Show()
            ' Continue spends one of the 15 trial runs, so a new clsRegister reads 14 afterwards.
            Assert.Contains("Another 15 times to run", frm.txtMessage.Text)
            frm.btnContinue.PerformClick()
            Assert.True(frm.CloseMethod)
        End Using
        Dim reg As New clsRegister
        Assert.Equal(CByte(rg.REG_TRIAL), reg.IsRegistered())
        Assert.Equal(CByte(14), reg.RunTimes)
    End Sub

    <Fact>
    Public Sub SpentTrialIsExpiredAndOnlyExitIsOffered()
        Dim sMessage As String = ""
        FreshSettings().verifyRegistration(sMessage)
        ' After the first check, fifteen more IsRegistered and DecrementUse pairs use up the
        ' trial, and the next check fails with an expired message.
        For i As Integer = 1 To 15
            Dim reg As New clsRegister
            reg.IsRegistered()
            reg.DecrementUse()
        Next
        Assert.False(New clsRegister().verifyRegistration(sMessage))
        Assert.Contains("expired", sMessage)
        Assert.True(pubSettings.LabSet)
        Using frm As New frmAbout(False)
            frm.formMode = True
            frm.Show()
            Assert.Contains("Registration expired", frm.txtMessage.Text)
            Assert.False(frm.btnContinue.Visible)
            frm.btnClose.PerformClick()
            Assert.False(frm.CloseMethod)
        End Using
    End Sub

    <Fact>
    Public Sub RegisterCloseLeavesTheAboutBoxEnabled()
        Dim sMessage As String = ""
        FreshSettings().verifyRegistration(sMessage)
        Using frm As New frmAbout(False), tmrClose As New Timer With {.Interval = 50}
            ' frmRegister opens modally from Activate, so the timer closes it from inside that
            ' modal loop; once PerformClick returns, the About box must be enabled again.
            AddHandler tmrClose.Tick, Sub() Application.OpenForms.OfType(Of frmRegister)().FirstOrDefault()?.btnClose.PerformClick()
            frm.formMode = True
            frm.Show()
            tmrClose.Start()
            frm.btnActivate.PerformClick()
            Assert.True(frm.Enabled)
        End Using
    End Sub
End Class
