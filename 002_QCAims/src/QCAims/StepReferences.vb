' Reads and writes reference strip values stored in RefStripsSource and ReferenceStrips.
' GetRefsByID loads a source's control strip and code and gets the strip's input-column flags
' through Specs. It returns the stored values per step with only the enabled colour columns.
' RefsID finds a source ID from a strip and code, and newRefTable builds an empty table of the
' same shape. updateRefTable saves the source row first, takes a new row's autonumber in
' HandleRowUpdatedRefs, and then writes one ReferenceStrips row per step under that ID.
Imports System.Data.OleDb

Namespace QCAims
''' <summary>
''' Contains the code references for the QCAims
''' package which controls reading and writing of Aims process values
''' </summary>
Public Class StepReferences
    Private tAimsSource, tRefs As DataTable
    Private _RefID As Integer
    Private _CSID As Integer
    Private _Code As String
    Private myConnString As String
    Private aimsFileName As String
    ''' <summary>
    ''' Assigned in updateRefTable before the source update, so that HandleRowUpdatedRefs reads the
    ''' autonumber over the same connection as the insert.
    ''' </summary>
    Private cmdGetIdentityRefs As OleDbCommand

    Private myConnection As OleDbConnection
    'get the name of the aimsfile
    Sub New(ByVal fileName As String)
        aimsFileName = fileName
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        myConnection = New OleDbConnection(myConnString)
    End Sub

    ''' <summary>
    ''' Returns the reference strips for a particular aims
    ''' </summary>
    Public Function GetRefsByID(ByVal refID As Integer) As DataTable
        Dim csid As Integer
        Dim cmdGetCode As OleDbCommand
        Dim strSQL As String
        strSQL = "SELECT ControlStripID,Code FROM RefStripsSource WHERE ID=" & refID.ToString
        cmdGetCode = New OleDbCommand(strSQL, myConnection)
        Using drCD As OleDbDataReader = OpenClosingReader(cmdGetCode)
            Try
                ' The last matching row wins; a null Code leaves the Code property as it was.
                While drCD.Read()
                    csid = drCD("ControlStripID")
                    If Not IsDBNull(drCD("Code")) Then
                        Me.Code = drCD("Code")
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("Database Error code: A0101", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
        End Using
        ' csid stays 0 when no source row matched, so the method returns Nothing instead of a
        ' table.
        If csid = 0 Then
            Return Nothing
        End If
        Specs.getCSSPecs(aimsFileName, csid)
        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns
        strSQL = "SELECT ProcessInputs.StepName AS Parameter,ProcessInputs.DisplayOrder,ReferenceStrips.Density, ReferenceStrips.Red, ReferenceStrips.Green, ReferenceStrips.Blue"
        strSQL += " FROM (RefStripsSource INNER JOIN ReferenceStrips ON RefStripsSource.ID = ReferenceStrips.RefStripsSourceID) INNER JOIN ProcessInputs ON (ReferenceStrips.Step = ProcessInputs.Step) AND (RefStripsSource.ControlStripID = ProcessInputs.ControlStripID)"
        ' Rows appear only for steps where ReferenceStrips and the strip's ProcessInputs share a
        ' step number, in step order.
        strSQL += " WHERE (((ReferenceStrips.RefStripsSourceID)=" & refID.ToString & "))"
        strSQL += " ORDER BY ReferenceStrips.Step;"
        Using RefAdapter As New OleDbDataAdapter
            RefAdapter.SelectCommand = New OleDbCommand(strSQL, myConnection)
            ' The table is named after the source ID, so refID 12 gives a table named 12.
            tRefs = New DataTable(refID.ToString)
            RefAdapter.Fill(tRefs)
        End Using
        ' Flags 0 to 3 map to Density, Red, Green and Blue; a false flag drops that column.
        If inputColumns(0) = False Then
            tRefs.Columns.Remove("Density")
        End If
        If inputColumns(1) = False Then
            tRefs.Columns.Remove("Red")
        End If
        If inputColumns(2) = False Then
            tRefs.Columns.Remove("Green")
        End If
        If inputColumns(3) = False Then
            tRefs.Columns.Remove("Blue")
        End If

        Return tRefs
    End Function
    ''' <summary>
    ''' Returns the RefStripSourceID given the Code and ControlStripID
    ''' </summary>
    Public Function RefsID(ByVal refCode As String, ByVal CSID As Integer) As Integer
        Dim refID As Integer?
        Using taRefs As New dsOffsetsTableAdapters.RefStripsSourceTableAdapter
            taRefs.Connection.ConnectionString = myConnString
            ' RefID takes the strip ID before the code, the reverse of this method's parameters; a
            ' Nothing result becomes 0, which updateRefTable treats as a new source.
            refID = taRefs.RefID(CSID, refCode)
        End Using
        If refID.HasValue Then
            Return refID.Value
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' creates a new datatable for adding new reference values
    ''' </summary>
    Public Function newRefTable(ByVal iCSID As Integer) As DataTable
        Dim refTable As New DataTable
        Dim dr As DataRow
        Specs.getCSSPecs(aimsFileName, iCSID)

        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns
        refTable.Columns.Add("Parameter")
        ' DisplayOrder is typed Int16 here, and each enabled colour column is Int32; there is one
        ' row per input step in Specs order, with the colour cells left empty.
        refTable.Columns.Add("DisplayOrder", Type.GetType("System.Int16"))
        If inputColumns(0) Then
            refTable.Columns.Add("Density", Type.GetType("System.Int32"))
        End If
        If inputColumns(1) Then
            refTable.Columns.Add("Red", Type.GetType("System.Int32"))
        End If
        If inputColumns(2) Then
            refTable.Columns.Add("Green", Type.GetType("System.Int32"))
        End If
        If inputColumns(3) Then
            refTable.Columns.Add("Blue", Type.GetType("System.Int32"))
        End If
        For sNum As Integer = 0 To Specs.csSpecs.InputSteps - 1
            dr = refTable.NewRow
            dr.Item("Parameter") = Specs.csSpecs.CSInputStepName(sNum)
            dr.Item("DisplayOrder") = Specs.csSpecs.CSInputDisplayOrder(sNum)
            refTable.Rows.Add(dr)
        Next
        Return refTable
    End Function
    ''' <summary>
    ''' Update the table of reference data.  This method is not filled for new official data
    ''' because such data is unowned and initially there are no references for
    ''' new offical data.
    ''' </summary>
    Public Function updateRefTable(ByVal tblUpdate As DataTable, ByVal id As Integer, ByVal code As String, _
                                        ByVal csid As Integer) As Integer
        Dim drTotal, drStrips As DataRow
        Dim srcTable, stripTable As DataTable
        Dim strTotal As String
        _Code = code
        _CSID = csid
        ' _RefID starts as the given id and is replaced only when a new source row is inserted.
        _RefID = id
        strTotal = "SELECT * FROM RefStripsSource"
        ' With id = 0 the whole source table is loaded; only the row appended below is new, so
        ' Update inserts just that row.
        If id > 0 Then
            strTotal = strTotal & " WHERE id=" & id.ToString
        End If
        srcTable = New DataTable
        ' Each phase opens its own connection, which hides the field of the same name, so the
        ' identity command must use this local connection to see the insert.
        Using myConnection As New OleDbConnection(myConnString)
            Using daTotalRefs As New OleDbDataAdapter
                daTotalRefs.SelectCommand = New OleDbCommand(strTotal, myConnection)
                cmdGetIdentityRefs = New OleDbCommand
                cmdGetIdentityRefs.CommandText = "SELECT @@IDENTITY"
                cmdGetIdentityRefs.Connection = myConnection
                AddHandler daTotalRefs.RowUpdated, _
                    New OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdatedRefs)
                Dim cb As New OleDbCommandBuilder(daTotalRefs)
                cb.QuotePrefix = "["
                cb.QuoteSuffix = "]"
                daTotalRefs.UpdateCommand = cb.GetUpdateCommand
                daTotalRefs.Fill(srcTable)
                'for a new adjustment, the table will be empty
                If id = 0 Then
                    drTotal = srcTable.NewRow
                    drTotal.Item("DateTime") = Now
                Else
                    ' A positive id must match an existing row, or Rows(0) has nothing to return.
                    drTotal = srcTable.Rows(0)
                End If
                drTotal.Item("Code") = code
                drTotal.Item("ControlStripID") = csid
                If id = 0 Then
                    srcTable.Rows.Add(drTotal)
                End If
                ' The step rows below need _RefID, which for a new source is known only after this
                ' update fires the RowUpdated handler.
                daTotalRefs.Update(srcTable)
            End Using
        End Using
        'this get the row of reference IDs for assigning to the strips
        strTotal = "SELECT * FROM ReferenceStrips"
        If id > 0 Then
            ' Ordering by Step lines the stored rows up with tblUpdate's rows by position.
            strTotal = strTotal & " WHERE RefStripsSourceID=" & _RefID.ToString
            strTotal += " ORDER by Step"
        End If
        stripTable = New DataTable
        Using myConnection As New OleDbConnection(myConnString)
            Using myAdapter As New OleDbDataAdapter
                myAdapter.SelectCommand = New OleDbCommand(strTotal, myConnection)
                Dim cb As New OleDbCommandBuilder(myAdapter)
                cb.QuotePrefix = "["
                cb.QuoteSuffix = "]"
                myAdapter.UpdateCommand = cb.GetUpdateCommand

                myAdapter.Fill(stripTable)

                'step through the datatable.rows and enter the values from tblUpdate
                For rowCtr As Integer = 0 To tblUpdate.Rows.Count - 1
                    If id = 0 Then
                        drStrips = stripTable.NewRow
                        drStrips.Item("RefStripsSourceID") = _RefID
                        drStrips.Item("Step") = rowCtr + 1
                    Else
                        drStrips = stripTable.Rows(rowCtr)
                    End If
                    If tblUpdate.Columns.Contains("Density") Then
                        drStrips.Item("Density") = tblUpdate.Rows(rowCtr).Item("Density")
                    End If
                    If tblUpdate.Columns.Contains("Red") Then
                        drStrips.Item("Red") = tblUpdate.Rows(rowCtr).Item("Red")
                    End If
                    If tblUpdate.Columns.Contains("Green") Then
                        drStrips.Item("Green") = tblUpdate.Rows(rowCtr).Item("Green")
                    End If
                    If tblUpdate.Columns.Contains("Blue") Then
                        drStrips.Item("Blue") = tblUpdate.Rows(rowCtr).Item("Blue")
                    End If
                    If id = 0 Then
                        stripTable.Rows.Add(drStrips)
                    End If
                Next
                ' Zero written rows brings up a warning, but the source ID is still returned.
                If myAdapter.Update(stripTable) = 0 Then

                    MessageBox.Show("Reference strips", "No changes made", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
            End Using
        End Using
        Return _RefID
    End Function

    ''' <summary>
    ''' Anyone can read it, but it is set only within the assembly: GetRefsByID sets it through this
    ''' setter, and updateRefTable sets the backing field directly.
    ''' </summary>
    Public Property Code() As String
        Get
            Return _Code
        End Get
        Friend Set(ByVal value As String)
            _Code = value
        End Set
    End Property

    'get the autonumber value from the refstripsources table
    Private Sub HandleRowUpdatedRefs(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        ' Only a successful INSERT needs its autonumber read back.
        If e.Status = UpdateStatus.Continue AndAlso _
        e.StatementType = StatementType.Insert Then
            ' Get the Identity column value and store it in the
            ' ID column of the DataRow.
            e.Row.Item("ID") = _
                Int32.Parse(cmdGetIdentityRefs.ExecuteScalar.ToString)
            ' The identity read on the insert's own connection becomes the ID returned by
            ' updateRefTable and written into the new step rows.
            Me._RefID = e.Row.Item("ID")
            e.Row.AcceptChanges()
        End If
    End Sub
End Class
End Namespace
