' Loads plugin types from DLLs in a plugins folder beside the executable, keeps those the current
' lab type admits, places their menu items on forms and handles their clicks. getPlugins must run
' first, because it creates the collection that addPluginMenu and the click handler read. A click
' finds its plugin by the item's text, warns on a data version mismatch, passes the global
' settings and shows the plugin's form.
Option Strict On
Imports PluginInterface
Imports System.Reflection
Imports System.IO
Public Class PluginMenuManager
    Private plugins As PluginInterface.IPluginCollection
    Public Sub getPlugins()
        ' Each call rebuilds the collection, so earlier results are dropped; if the folder cannot
        ' be created, the collection stays empty.
        plugins = New PluginInterface.IPluginCollection
        plugins.Clear()
        Dim pluginFile As String = Application.StartupPath & "\plugins"

        If Not Directory.Exists(pluginFile) Then
            Try
                Directory.CreateDirectory(pluginFile)
            Catch ex As Exception
                Return
            End Try
        End If

        ' Only .dll files directly in the folder are scanned.
        Dim dlls() As String = Directory.GetFiles(pluginFile, "*.dll")

        Dim asm As [Assembly]
        For Each dll As String In dlls
            Try
                asm = [Assembly].LoadFile(dll)
            Catch ex As Exception
                Continue For
            End Try

            Dim types() As Type = Nothing

            Try
                ' If GetTypes throws, types stays Nothing and the whole DLL is skipped.
                types = asm.GetTypes
            Catch ex As Exception
            End Try

            If IsNothing(types) Then
                Continue For
            Else
                Dim AnInterface As Type
                For Each AType As Type In types
                    For Each AnInterface In AType.GetInterfaces
                        ' The interface is matched by its name and namespace strings, not by type
                        ' identity.
                        If AnInterface.Name = "QCPlugin" AndAlso AnInterface.Namespace = "PluginInterface" Then
                            Try
                                Dim obj As Object = asm.CreateInstance(AType.FullName)
                                Dim Plugin As QCPlugin = CType(obj, QCPlugin)
                                ' The comparison is strict: with LabType 3, a plugin of level 2 is
                                ' kept but one of level 3 is not.
                                If pubSettings.LabType > Plugin.pluginLevel Then
                                    plugins.Add(Plugin)
                                    AddHandler Plugin.menuItem.Click, AddressOf ManagePlugin_Click
                                End If
                            Catch ex As Exception

                            End Try
                         End If
                    Next
                Next
            End If


        Next

    End Sub
    Public Function addPluginMenu(ByRef fm As Form) As Boolean
        'should iterate through the menu items to see if plugin wants to add a text menu ref for customer forms
        Dim formPlugins = plugins.FindForm(fm.Name)
        Dim menu As MenuStrip
        If fm.IsMdiChild Then
            menu = fm.ParentForm.MainMenuStrip
        Else
            menu = fm.MainMenuStrip
        End If
        For Each plugin As QCPlugin In formPlugins
            ' When the target equals the strip's own name, the item goes at the top level.
            If plugin.addMenuItem = menu.Name Then
                menu.Items.Add(plugin.menuItem)
                plugin.parentForm = fm
                Continue For
            End If
            For Each mnu As ToolStripMenuItem In menu.Items
                ' Top-level names match ignoring case, while the search one level deeper is
                ' case-sensitive and goes no further.
                If String.Compare(mnu.Name, plugin.addMenuItem, True) = 0 Then
                    plugin.parentForm = fm
                    mnu.DropDownItems.Add(plugin.menuItem)
                    Exit For
                Else
                    For i As Integer = 0 To mnu.DropDownItems.Count - 1
                        If String.Compare(mnu.DropDownItems(i).Name, plugin.addMenuItem) = 0 Then
                            With DirectCast(mnu.DropDownItems(i), ToolStripMenuItem)
                                plugin.parentForm = fm
                                .DropDownItems.Add(plugin.menuItem)
                            End With
                            Exit For
                        End If
                    Next
                End If
            Next
        Next

        ' The result is False on every path.
        Return False
    End Function

    Private Sub ManagePlugin_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim m As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The plugin is found by the clicked item's text.
        Dim p As QCPlugin = plugins.Find(m.Text)
        If CInt(p.dataVersion) <> CInt(My.Application.QCDataVersion) Then
            ' No is the default button, so pressing Enter cancels.
            If MessageBox.Show("This plugin is not the same version as the application." & ChrW(13) & ChrW(10) & "Do you wish to continue?", "Plugin version", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If
        p.GlobalSettings = pubSettings
        Try
            p.ShowForm()

        Catch ex As Exception
            ' Any exception from ShowForm produces only this fixed code message.
            MessageBox.Show("Error code: M0275", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
