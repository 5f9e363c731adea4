' Keeps QCPlugin instances in a list and finds them by the exact text of their menu item or by
' form name regardless of case. Add and Remove pass straight to the inner list, so duplicates are
' kept and Find returns the earliest added match.
Option Explicit On 

''' <summary>
''' list of all plugins in this assembly.
''' </summary>
Public Class IPluginCollection
    Inherits CollectionBase

    ''' <summary>
    ''' Finds the first instance of the Plugin where menuItem.Text = menuText
    ''' </summary>
    Public Function Find(menuText As String) As QCPlugin
        For Each thisPlugin As QCPlugin In Me
            If thisPlugin.menuItem.Text = menuText Then
                Return thisPlugin
            End If
        Next
        ' Nothing means no menu text matched, so callers must check before use.
        Return Nothing
    End Function

    Public Function FindForm(formName As String) As List(Of QCPlugin)
        Dim pluginFound As New List(Of QCPlugin)

        Dim thisForm As QCPlugin
        For Each thisPlugin As QCPlugin In Me
            thisForm = thisPlugin
            ' Ignores case, so "MainForm" matches "mainform"; all matches are collected, giving an
            ' empty list when none match.
            If String.Compare(thisForm.formName, formName, True) = 0 Then
                pluginFound.Add(thisForm)
            End If
        Next
        Return pluginFound
    End Function


    Public Sub Remove(thisPlugin As QCPlugin)
        InnerList.Remove(thisPlugin)
    End Sub

    Public Function Add(thisPlugin As QCPlugin) As Integer
        ' Returns the zero-based index where the plugin was stored.
        Return InnerList.Add(thisPlugin)
    End Function

End Class
