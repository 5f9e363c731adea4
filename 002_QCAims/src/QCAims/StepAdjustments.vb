' Loads the adjustment factors of one AdjustmentSource record into a DataTable with one row per
' process step. GetAdjustments first looks up the source's control strip, then calls
' Specs.getCSSPecs for that strip and reads Specs.csSpecs.inputColumns. It then fills the table
' from a join with ProcessInputs and drops the colour columns that the strip does not use. The
' constructor stores the file name and builds one connection, which every query of the instance
' reuses.
Imports System.Data.OleDb

Namespace QCAims
''' <summary>
''' Contains the code for transferring data to or from the Calculated
''' tables or from the Adj tables in a datatable. 
''' </summary>
Public Class StepAdjustments

    Private tAdjustments As DataTable 'this is the main adjustment table
    Private _adjID, _CSID As Integer

    Private myConnString As String
    Private aimsFileName As String
    Private cmdGetIdentityOfs As OleDbCommand

    Private myConnection As OleDbConnection
    'get the name of the aimsfile for subsequent processing
    Sub New(ByVal fileName As String)
        aimsFileName = fileName
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        myConnection = New OleDbConnection(myConnString)
    End Sub

    ''' <summary>
    ''' load the table of adjustment factors for the given AdjustmentSource ID
    ''' </summary>
    Public Function GetAdjustments(ByVal adjID As Integer) As DataTable
        Dim csid As Integer
        Dim cmdGetCode As OleDbCommand
        Dim strSQL As String
        strSQL = "SELECT ControlStripID FROM AdjustmentSource WHERE ID=" & adjID.ToString
        cmdGetCode = New OleDbCommand(strSQL, myConnection)
        Using drCD As OleDbDataReader = OpenClosingReader(cmdGetCode)
            Try
                ' If several rows match, the last one read wins; if none match, csid stays 0 and
                ' is still passed on to Specs.
                While drCD.Read()
                    csid = drCD("ControlStripID")
                End While
            Catch ex As Exception
                MessageBox.Show("Database Error code:A0002", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
        End Using

        Specs.getCSSPecs(aimsFileName, csid)
        ' Specs.csSpecs is read right after getCSSPecs so that the flags describe this strip;
        ' indexes 0 to 3 stand for Density, Red, Green and Blue.
        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns

        strSQL = "SELECT ProcessInputs.StepName AS Parameter,ProcessInputs.DisplayOrder, AdjustmentFactors.Density, AdjustmentFactors.Red, AdjustmentFactors.Green, AdjustmentFactors.Blue"
        strSQL += " FROM (AdjustmentSource INNER JOIN AdjustmentFactors ON AdjustmentSource.id = AdjustmentFactors.AdjustmentSourceID) INNER JOIN (ControlStrips INNER JOIN ProcessInputs ON ControlStrips.Index = ProcessInputs.ControlStripID) ON (AdjustmentFactors.Step = ProcessInputs.Step) AND (AdjustmentSource.ControlStripID = ControlStrips.Index)"

        strSQL += " WHERE (((AdjustmentSource.ID)=" & adjID.ToString & "))"
        ' Rows come back in step order, each named by its ProcessInputs step name and carrying its
        ' DisplayOrder.
        strSQL += " ORDER BY AdjustmentFactors.Step;"

        Using OfsAdapter As New OleDbDataAdapter
            OfsAdapter.SelectCommand = New OleDbCommand(strSQL, myConnection)
            tAdjustments = New DataTable
            OfsAdapter.Fill(tAdjustments)
        End Using
        myConnection.Close()
        ' A false flag removes that column, so the result carries only the channels the strip
        ' uses; flags True, False, False, False leave Parameter, DisplayOrder and Density.
        If inputColumns(0) = False Then
            tAdjustments.Columns.Remove("Density")
        End If
        If inputColumns(1) = False Then
            tAdjustments.Columns.Remove("Red")
        End If
        If inputColumns(2) = False Then
            tAdjustments.Columns.Remove("Green")
        End If
        If inputColumns(3) = False Then
            tAdjustments.Columns.Remove("Blue")
        End If
        Return tAdjustments
    End Function

End Class
End Namespace
