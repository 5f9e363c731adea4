' Reads and writes adjustment records in an OLE DB database file. An adjustment source is a named
' record tied to a ControlStripID, and each source owns one factor row per step holding Density,
' Red, Green and Blue. Most methods reuse the single connection built in the constructor by
' handing it to generated table adapters, while AimsAdjCount opens its own connection from the
' stored string. Editing grids come from newUpdateAdjustmentTable, which takes its columns and
' rows from Specs.csSpecs, and getAdjustmentTable fills them with stored factors. Saving runs
' through addAdjustment in a fixed order: upsert the source by name, look up its id, then upsert
' one factor row per grid row.
Imports System.Data.OleDb

Namespace QCAims
Public Class AdjustmentSource
    ''' <summary>
    ''' Kept so AimsAdjCount can open its own connection with the same settings as the shared one.
    ''' </summary>
    Dim myConnString As String
    ''' <summary>
    ''' Shared by every table adapter in this class; each method assigns it to the adapter's
    ''' Connection before querying.
    ''' </summary>
    Dim myConnection As OleDbConnection

    ''' <summary>
    ''' Passed to Specs.getCSSPecs so spec lookups read the same database file as the data.
    ''' </summary>
    Private adjFileName As String
    Public Sub New(ByVal fileName As String)
        adjFileName = fileName

        ' The path is wrapped in double quotes so a Data Source containing spaces or semicolons is
        ' read as one value.
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & _
            fileName & """"

        myConnection = New OleDbConnection(myConnString)
    End Sub


    ''' <summary>
    ''' Returns each distinct ControlStripID once, in order of first appearance. An empty table
    ''' gives an empty list. The Contains check scans the list for each row.
    ''' </summary>
    Function listAdjustments() As List(Of Integer)

        listAdjustments = New List(Of Integer)
        Using dsAdj As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
            dsAdj.Connection = myConnection
            Dim dt As dsOffsets.AdjustmentSourceDataTable = dsAdj.GetData
            For Each row As dsOffsets.AdjustmentSourceRow In dt
                If Not listAdjustments.Contains(row.ControlStripID) Then
                    listAdjustments.Add(row.ControlStripID)
                End If
            Next
        End Using

    End Function
    ''' <summary>
    ''' Counts AimsSource rows whose AdjustmentID matches. The "?" placeholder is bound by position,
    ''' so the parameter name does not matter. The Object from ExecuteScalar is converted implicitly
    ''' to Integer.
    ''' </summary>
    Function AimsAdjCount(ByVal iAdjID As Integer) As Integer
        Dim sSQL As New System.Text.StringBuilder
        sSQL.Append("SELECT COUNT(*)")
        sSQL.Append("FROM AimsSource")
        sSQL.Append(" WHERE (((AimsSource.AdjustmentID)=?));")

        Using connection As New OleDbConnection(myConnString)
            Using command As New OleDbCommand(sSQL.ToString, connection)
                command.Parameters.AddWithValue("?", iAdjID)
                connection.Open()
                AimsAdjCount = command.ExecuteScalar
                connection.Close()
            End Using
        End Using
    End Function
    ''' <summary>
    ''' On any exception this shows an error box and returns Nothing, so callers must handle a
    ''' Nothing table.
    ''' </summary>
    Public ReadOnly Property inputsTable() As DataTable
        Get
            Try
                Return Specs.csSpecs.inputColumnsTable
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try

        End Get
    End Property
    ''' <summary>
    ''' A csid of 0 means no filter and returns every source. Any other value returns only the
    ''' sources for that control strip.
    ''' </summary>
    Public Function AdjustList(ByVal csid As Integer) As dsOffsets.AdjustmentSourceDataTable
        Using dsAdj As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
            dsAdj.Connection = myConnection
            If csid = 0 Then
                Try
                    Return dsAdj.GetData
                Catch ex As Exception
                    Throw
                End Try
            Else
                Return dsAdj.GetDataByCSID(csid)
            End If

        End Using
    End Function
    ''' <summary>
    ''' Returns the AdjustName for the id and passes ControlStripID and Description back through the
    ''' ByRef arguments. When no row matches, it returns "" and leaves csid and description as the
    ''' caller passed them.
    ''' </summary>
    Function Name(ByVal id As Integer, ByRef csid As Integer, ByRef description As String) As String
        Using dsAdj As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
            dsAdj.Connection = myConnection
            Using adjTable As dsOffsets.AdjustmentSourceDataTable = dsAdj.GetDataByID(id)
                If adjTable.Rows.Count > 0 Then
                    Dim row As dsOffsets.AdjustmentSourceRow = adjTable.Rows(0)
                    csid = row.ControlStripID
                    description = row.Description
                    Return row.AdjustName
                Else
                    Return ""
                End If
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns the stored factor rows for one source exactly as the adapter loads them, without
    ''' shaping them to a control strip.
    ''' </summary>
    Function getAdjustmentTable(ByVal sourceID As Integer) As dsOffsets.AdjustmentFactorsDataTable
        Using dsAF As New dsOffsetsTableAdapters.AdjustmentFactorsTableAdapter
            dsAF.Connection = myConnection
            Using dtAF As dsOffsets.AdjustmentFactorsDataTable = dsAF.GetDataBySourceID(sourceID)
                Return dtAF
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Builds an empty grid shaped for csid, then copies the stored factors into it. For example,
    ''' with 5 input steps and 3 stored rows, grid rows 0 to 2 are filled and rows 3 and 4 stay
    ''' DBNull. With 7 stored rows, only the first 5 are used.
    ''' </summary>
    Function getAdjustmentTable(ByVal sourceID As Integer, ByVal csid As Integer) As DataTable
        Dim dtTarget As DataTable = newUpdateAdjustmentTable(csid)

        Specs.getCSSPecs(adjFileName, csid)
        Dim columns() As Boolean = Specs.csSpecs.inputColumns

        Using dsAF As New dsOffsetsTableAdapters.AdjustmentFactorsTableAdapter
            dsAF.Connection = myConnection
            Using dt As dsOffsets.AdjustmentFactorsDataTable = dsAF.GetDataBySourceID(sourceID)
                ' Rows are matched by position: target row r takes stored row r, so the stored
                ' factors must come back in step order; steps with no stored row are left
                ' empty.
                For r As Integer = 0 To Math.Min(dtTarget.Rows.Count, dt.Rows.Count) - 1
                    ' A colour column exists in the grid only when its spec flag was set, so
                    ' factors for switched-off channels are not copied.
                    If dtTarget.Columns.Contains("Density") Then
                        dtTarget.Rows(r)("Density") = dt.Rows(r)("Density")
                    End If
                    If dtTarget.Columns.Contains("Red") Then
                        dtTarget.Rows(r)("Red") = dt.Rows(r)("Red")
                    End If
                    If dtTarget.Columns.Contains("Green") Then
                        dtTarget.Rows(r)("Green") = dt.Rows(r)("Green")
                    End If
                    If dtTarget.Columns.Contains("Blue") Then
                        dtTarget.Rows(r)("Blue") = dt.Rows(r)("Blue")
                    End If
                Next
                Try
                    Return dtTarget
                Catch ex As Exception
                    Return Nothing
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Creates an editable grid: the untyped Parameter and DisplayOrder columns, then one Int32
    ''' column for each flag set in inputColumns. Flags 0 to 3 map to Density, Red, Green and Blue.
    ''' For example, flags True, False, False, True give the columns Parameter, DisplayOrder,
    ''' Density and Blue. One row is added per input step, named and ordered from the spec.
    ''' </summary>
    Function newUpdateAdjustmentTable(ByVal iCSID As Integer) As DataTable
        newUpdateAdjustmentTable = New DataTable
        Dim row As DataRow
        Specs.getCSSPecs(adjFileName, iCSID)
        Dim columns() As Boolean = Specs.csSpecs.inputColumns
        newUpdateAdjustmentTable.Columns.Add("Parameter")
        newUpdateAdjustmentTable.Columns.Add("DisplayOrder")
        If columns(0) Then
            newUpdateAdjustmentTable.Columns.Add("Density", GetType(Int32))
        End If
        If columns(1) Then
            newUpdateAdjustmentTable.Columns.Add("Red", GetType(Int32))
        End If
        If columns(2) Then
            newUpdateAdjustmentTable.Columns.Add("Green", GetType(Int32))
        End If
        If columns(3) Then
            newUpdateAdjustmentTable.Columns.Add("Blue", GetType(Int32))
        End If

        For i As Integer = 0 To Specs.csSpecs.InputSteps - 1
            row = newUpdateAdjustmentTable.NewRow
            row("Parameter") = Specs.csSpecs.CSInputStepName(i)
            row("DisplayOrder") = Specs.csSpecs.CSInputDisplayOrder(i)
            newUpdateAdjustmentTable.Rows.Add(row)
        Next

    End Function

    ''' <summary>
    ''' The Nullable result lets a missing name and csid pair come back with no value, which
    ''' addAdjustment treats as failure.
    ''' </summary>
    Function getSourceID(ByVal AdjustName As String, ByVal csid As Integer) As Nullable(Of Integer)
        Using dsAF As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
            dsAF.Connection = myConnection
            Return dsAF.ScalarQueryID(AdjustName, csid)
        End Using
    End Function
    ''' <summary>
    ''' The order matters: the source must be saved before getSourceID can find its id, and that id
    ''' keys every factor row. Any failing stage returns False, and stages completed before it stay
    ''' saved.
    ''' </summary>
    Function addAdjustment(ByVal AdjustName As String, ByVal description As String, _
                           ByVal csid As Integer, ByVal dt As DataTable) As Boolean
        If addUpdateAdjustSource(AdjustName, description, csid) Then
            Dim sourceID As Nullable(Of Integer) = getSourceID(AdjustName, csid)
            If sourceID.HasValue Then
                If addAdjustTable(sourceID.Value, dt) Then
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Looks the source up by name only. An existing row with that name is overwritten, including
    ''' its ControlStripID. DateTime is reset to Now on every save. An update error shows an error
    ''' box and returns False.
    ''' </summary>
    Function addUpdateAdjustSource(ByVal AdjustName As String, ByVal description As String, _
                           ByVal csid As Integer) As Boolean

        Using dsAdj As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
            dsAdj.Connection = myConnection

            Using adjTable As dsOffsets.AdjustmentSourceDataTable = _
                    dsAdj.GetDataByAdjustName(AdjustName)
                Dim row As dsOffsets.AdjustmentSourceRow
                Dim newRow As Boolean

                ' With no existing row, a new one is created. It is attached to the table only
                ' after its fields are set.
                If adjTable.Rows.Count = 0 Then
                    row = adjTable.NewAdjustmentSourceRow
                    newRow = True
                Else
                    row = adjTable.Rows(0)

                    newRow = False
                End If

                row.AdjustName = AdjustName
                row.Description = description
                row.ControlStripID = csid
                row.DateTime = Now

                If newRow Then
                    adjTable.AddAdjustmentSourceRow(row)
                End If
                Try
                    dsAdj.Update(adjTable)
                Catch ex As Exception
                    MessageBox.Show("Error A772: Error updating data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try

            End Using
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Upserts one factor row per grid row, keyed by source id and step number. Each step is saved
    ''' separately, so an error partway through leaves the earlier steps saved and returns False.
    ''' </summary>
    Function addAdjustTable(ByVal sourceID As Integer, ByVal dt As DataTable) As Boolean
        Dim step1 As Int16

        Using dsAF As New dsOffsetsTableAdapters.AdjustmentFactorsTableAdapter
            dsAF.Connection = myConnection
            step1 = 0
            For Each row As DataRow In dt.Rows
                ' Steps are numbered from 1 in grid row order, so grid row 0 becomes step 1. This
                ' matches the positional matching in getAdjustmentTable.
                step1 += 1
                Using factorTable As dsOffsets.AdjustmentFactorsDataTable = _
                        dsAF.GetDataBySourceIDStep(step1, sourceID)
                    Dim newRow As dsOffsets.AdjustmentFactorsRow
                    If factorTable.Rows.Count > 0 Then
                        newRow = factorTable.Rows(0)
                    Else
                        newRow = factorTable.NewAdjustmentFactorsRow
                    End If

                    newRow.AdjustmentSourceID = sourceID
                    newRow._Step = step1
                    If dt.Columns.Contains("Density") Then
                        ' A DBNull cell is skipped, so an existing row keeps its stored value for
                        ' that channel, and a new row leaves the field unset.
                        If Not IsDBNull(row("Density")) Then
                            newRow.Density = row("Density")
                        End If

                    End If

                    If dt.Columns.Contains("Red") Then
                        If Not IsDBNull(row("Red")) Then
                            newRow.Red = row("Red")
                        End If

                    End If

                    If dt.Columns.Contains("Green") Then
                        If Not IsDBNull(row("Green")) Then
                            newRow.Green = row("Green")
                        End If
                    End If

                    If dt.Columns.Contains("Blue") Then
                        If Not IsDBNull(row("Blue")) Then
                            newRow.Blue = row("Blue")
                        End If
                    End If


                    ' Only a row that was freshly created is added to the table. A fetched row is
                    ' already in factorTable and is updated in place.
                    If factorTable.Rows.Count = 0 Then
                        factorTable.AddAdjustmentFactorsRow(newRow)
                    End If
                    Try
                        dsAF.Update(factorTable)
                    Catch ex As Exception
                        MessageBox.Show("Error A806: Error updating data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End Try

                End Using
            Next
        End Using
        Return True

    End Function
    ''' <summary>
    ''' Deletes the AdjustmentSource row with this id through DeleteQuerybyID. It returns True when
    ''' at least one row was affected.
    ''' </summary>
    Function deleteFactor(ByVal id As Integer) As Boolean
        Dim ta As New dsOffsetsTableAdapters.AdjustmentSourceTableAdapter
        ta.Connection = myConnection
        If ta.DeleteQuerybyID(id) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
End Namespace
