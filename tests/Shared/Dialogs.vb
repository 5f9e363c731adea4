Imports System.Windows.Forms

''' <summary>Answers the modal dialogs the code under test opens, so that no run hangs on one.</summary>
Public Module Dialogs
    ''' <summary>Runs the action while dialogs are answered: message boxes by caption (OK if not listed), other modal
    ''' forms whose caption is listed with OK, a form with a btnContinue (the trial About box's "Run software") by that
    ''' button. Each caption answered is added to asked, which is returned.</summary>
    Public Function Answering(ByVal answers As Dictionary(Of String, DialogResult), ByVal action As Action, Optional ByVal asked As List(Of String) = Nothing) As List(Of String)
        If asked Is Nothing Then asked = New List(Of String)
        Using tmrAnswer As New Timer
            tmrAnswer.Interval = 50
            AddHandler tmrAnswer.Tick, Sub()
                                           For Each myForm As Form In Application.OpenForms
                                               If Not myForm.Visible OrElse Not myForm.Modal OrElse myForm.DialogResult <> DialogResult.None Then Continue For
                                               Dim btnContinue() As Control = myForm.Controls.Find("btnContinue", True)
                                               If btnContinue.Length > 0 Then
                                                   asked.Add(myForm.Text)
                                                   CType(btnContinue(0), Button).PerformClick()
                                               ElseIf myForm.GetType().Name = "MessageBoxForm" Then
                                                   asked.Add(myForm.Text)
                                                   myForm.DialogResult = If(answers.ContainsKey(myForm.Text), answers(myForm.Text), DialogResult.OK)
                                               ElseIf answers.ContainsKey(myForm.Text) Then
                                                   asked.Add(myForm.Text)
                                                   myForm.DialogResult = DialogResult.OK
                                               Else
                                                   Continue For
                                               End If
                                               Exit For
                                           Next
                                       End Sub
            tmrAnswer.Start()
            action()
        End Using
        Return asked
    End Function
End Module
