Option Strict Off
Option Explicit On

Namespace dsAllAimsTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DataTableAimsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Backing field for the connection shared by every query of this adapter. The Connection
        ''' getter creates a bare OleDbConnection on first use, and that connection has no
        ''' connection string set. A caller must assign Connection, or set its connection string,
        ''' before calling GetData or GetDataByID.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        ''' <summary>
        ''' The inner join drops any aim whose ControlStripID has no ControlStrips row. The two left
        ''' joins keep aims without a variant or an adjustment, and give them null VariantName and
        ''' AdjustName. The aliases rename columns so Fill can match them by name to the typed
        ''' table's columns. GetDataByID appends a WHERE clause to this text, so the text must stay
        ''' free of WHERE and ORDER BY.
        ''' </summary>
        Private Const SelectSQL As String = "SELECT AimsSource.ID AS AimSourceID, ControlStrips.NPR, AimsSource.Aim, AimsSource.Code, AimsSource.ReferenceStripID, AimsSource.ReferenceOffsetID, AimsSource.ControlStripID, ControlStrips.Name AS ControlStripName, ControlStripVariants.Name AS VariantName, AimsSource.ControlVariantID AS VariantID, AimsSource.ExpiryDate, AimsSource.Comment, ControlStrips.Reference, AimsSource.AdjustmentID, AimsSource.DateSent, AdjustmentSource.AdjustName" & _
            " FROM ((AimsSource INNER JOIN ControlStrips ON AimsSource.ControlStripID = ControlStrips.[Index]) LEFT JOIN ControlStripVariants ON AimsSource.ControlVariantID = ControlStripVariants.[Index]) LEFT JOIN AdjustmentSource ON AimsSource.AdjustmentID = AdjustmentSource.id"

        ''' <summary>
        ''' Returns a new table on every call. Fill opens the connection when it is closed and
        ''' closes it again afterwards, so the caller does not manage the connection here.
        ''' </summary>
        Private Function FillTable(ByVal command As Global.System.Data.OleDb.OleDbCommand) As dsAllAims.DataTableAimsDataTable
            Dim dataTable As dsAllAims.DataTableAimsDataTable = New dsAllAims.DataTableAimsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        Public Overridable Function GetData() As dsAllAims.DataTableAimsDataTable
            Return Me.FillTable(New Global.System.Data.OleDb.OleDbCommand(SelectSQL, Me.Connection))
        End Function

        Public Overridable Function GetDataByID(ByVal AimsSourceID As Integer) As dsAllAims.DataTableAimsDataTable
            ' OLE DB binds ? placeholders by position, not by name, so the single parameter added
            ' next fills the only placeholder. When no aim has that ID, the result is a table with
            ' zero rows.
            Dim command As New Global.System.Data.OleDb.OleDbCommand(SelectSQL & " WHERE (AimsSource.ID = ?)", Me.Connection)
            command.Parameters.Add("AimsSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AimSourceID").Value = AimsSourceID
            Return Me.FillTable(command)
        End Function
    End Class
End Namespace
