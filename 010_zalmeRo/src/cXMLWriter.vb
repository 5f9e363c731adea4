''' <summary>
''' Keeps one XML file per lab, named by lab ID, holding a single labdata row and one chart row per
''' equipment and strip name. OutputXML builds an empty two-table dataset, or loads the existing
''' file through GetChartsXMLDS. It then overwrites the lab details, updates or adds the matching
''' chart row, and writes the whole dataset back.
''' </summary>
Public Class cXMLWriter
    Public Sub OutputXML(ByVal sFilePath As String, ByVal sLabID As String, ByVal sLabName As String _
                         , ByVal labFileName As String, ByVal sEmailAddress As String, ByVal sSubject As String _
                         , ByVal sEquipmentName As String, ByVal CSName As String, ByVal sChartFileName As String _
                         , ByVal sComment As String, ByVal lastdate As String)

        ' sFilePath is joined directly to the lab ID, so it must end with a separator. For
        ' example, a folder path ending in a backslash plus lab ID 12 gives 12.xml inside that
        ' folder.
        Dim sXMLFileName As String = sFilePath & sLabID & ".xml"
        Dim sDir As IO.DirectoryInfo = FileIO.FileSystem.GetDirectoryInfo(sFilePath)
        If Not sDir.Exists() Then
            sDir.Create()
        End If
        Dim sFInfo As IO.FileInfo = FileIO.FileSystem.GetFileInfo(sXMLFileName)
        Dim dsxml As System.Data.DataSet
        Dim dtStartChart As System.Data.DataTable
        Dim dtChart As System.Data.DataTable
        ' An existing file's schema is whatever ReadXml infers, so its labdata and chart tables
        ' must already be present.
        If Not sFInfo.Exists Then
            ' create new dataset
            dsxml = New System.Data.DataSet("email")
            dtStartChart = dsxml.Tables.Add("labdata")

            dtStartChart.Columns.Add("labname", System.Type.GetType("System.String"))
            dtStartChart.Columns.Add("labfilename", System.Type.GetType("System.String"))
            dtStartChart.Columns.Add("subject", System.Type.GetType("System.String"))
            dtStartChart.Columns.Add("emailaddress", System.Type.GetType("System.String"))

            dtChart = dsxml.Tables.Add("chart")
            dtChart.Columns.Add("equipment", System.Type.GetType("System.String"))
            dtChart.Columns.Add("csname", System.Type.GetType("System.String"))
            dtChart.Columns.Add("filename", System.Type.GetType("System.String"))
            dtChart.Columns.Add("comment", System.Type.GetType("System.String"))
            dtChart.Columns.Add("lastdate", System.Type.GetType("System.String"))

        Else
            dsxml = Me.GetChartsXMLDS(sXMLFileName)
            dtStartChart = dsxml.Tables("labdata")
            dtChart = dsxml.Tables("chart")
        End If

        Dim label As System.Data.DataRow
        Dim bFound As Boolean = False

        ' Only row 0 of labdata is ever read or written, so each call overwrites the single set of
        ' lab details.
        If dtStartChart.Rows.Count = 0 Then
            label = dtStartChart.NewRow()
            label("labname") = sLabName
            label("labfilename") = labFileName
            label("emailaddress") = sEmailAddress
            label("subject") = sSubject
            dtStartChart.Rows.Add(label)
        Else
            Try
                dtStartChart.Rows(0).Item("labname") = sLabName
                dtStartChart.Rows(0).Item("labfilename") = labFileName
                dtStartChart.Rows(0).Item("emailaddress") = sEmailAddress
                dtStartChart.Rows(0).Item("subject") = sSubject
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

        bFound = False
        ' An empty comment is stored as OK.
        If sComment = "" Then
            sComment = "OK"
        End If
        For i As Integer = 0 To dtChart.Rows.Count - 1
            ' Equipment and strip name together form the key. The first match is updated and the
            ' search stops, so at most one row changes.
            If dtChart.Rows(i).Item("equipment").ToString = sEquipmentName AndAlso dtChart.Rows(i).Item("csname").ToString = CSName Then
                dtChart.Rows(i).Item("filename") = sChartFileName
                dtChart.Rows(i).Item("comment") = sComment
                dtChart.Rows(i).Item("lastdate") = lastdate
                bFound = True
                Exit For
            End If
        Next

        Dim rw As System.Data.DataRow
        If bFound = False Then
            rw = dtChart.NewRow()
            rw.Item("equipment") = sEquipmentName
            rw.Item("csname") = CSName
            rw.Item("filename") = sChartFileName
            rw.Item("comment") = sComment
            rw.Item("lastdate") = lastdate
            dtChart.Rows.Add(rw)
        End If
        ' Writes the full dataset back to the file, keeping rows from earlier calls.
        dsxml.WriteXml(sFilePath & sLabID & ".xml")

    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty name; otherwise it loads the file and lets ReadXml infer the
    ''' tables and columns.
    ''' </summary>
    Public Function GetChartsXMLDS(ByVal fileName As String) As System.Data.DataSet
        If fileName = "" Then
            Return Nothing
        End If

        Dim ds As New System.Data.DataSet()
        ds.ReadXml(fileName)
        Return ds
    End Function


End Class
