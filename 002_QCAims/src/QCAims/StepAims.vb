' Creates, loads and saves aims, which are a header row in AimsSource plus one Aims row per step
' holding density and red, green and blue values. Each database method uses the one
' OleDbConnection built in the constructor; data adapters open and close it themselves. updateAim
' saves the header first and captures a new autonumber through HandleRowUpdatedAimsource, then
' writes the step rows keyed by that id. UpdateAimSteps rewrites the steps of an existing header.
' newAimTable, getAimsSourceByID and getAimsStepsByID call getCSSPecs for the strip before they
' use Specs.csSpecs, and the read-only properties pass values from that shared object straight
' through. AddTables sums per-step tables cell by cell.
Imports System.Data.OleDb
Imports System.Windows.Forms

Namespace QCAims
    Public Class StepAims

        ''' <summary>
        ''' Builds the connection string and a connection object but does not open it.
        ''' </summary>
        Sub New(ByVal fileName As String)
            '// This new function creates a connection string
            Me.aimsFileName = fileName
            myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_HERE;Data Source=""" & fileName & """"
            '// Prepare a connection
            myConnection = New OleDbConnection(myConnString)
        End Sub
        ''' <summary>
        ''' Also loads the header fields for the given id. If the id has no row, the properties keep
        ''' their default values.
        ''' </summary>
        Sub New(ByVal fileName As String, ByVal AimSourceid As Integer)
            '// This new function creates a connection string
            Me.aimsFileName = fileName
            myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_HERE;Data Source=""" & fileName & """"
            '// Prepare a connection
            myConnection = New OleDbConnection(myConnString)
            Me.getAimsSourceByID(AimSourceid)
        End Sub

        ''' <summary>
        ''' Builds an empty template with Parameter, DisplayOrder and only the result columns
        ''' enabled at indices 0 to 3, in the order Density, Red, Green, Blue. It adds one row per
        ''' result step. For example, flags of True, False, False, False with 3 steps give three
        ''' rows with only a Density value column.
        ''' </summary>
        Public Function newAimTable(ByVal iCSID As Integer) As DataTable

            Dim tAim As New DataTable
            ' Define columns for a transfer tbl:  
            Dim m As Specs
            m.getCSSPecs(Me.aimsFileName, iCSID)

            Dim resCols() As Boolean = Specs.csSpecs.resultColumns

            tAim.Columns.Add("Parameter")
            tAim.Columns.Add("DisplayOrder", Type.GetType("System.Int16"))

            If resCols(0) Then
                tAim.Columns.Add("Density", Type.GetType("System.Int32"))
            End If

            If resCols(1) Then
                tAim.Columns.Add("Red", Type.GetType("System.Int32"))
            End If
            If resCols(2) Then
                tAim.Columns.Add("Green", Type.GetType("System.Int32"))
            End If
            If resCols(3) Then
                tAim.Columns.Add("Blue", Type.GetType("System.Int32"))
            End If

            Dim i As Integer
            For i = 0 To Specs.csSpecs.ResultSteps - 1
                Dim r As DataRow = tAim.NewRow

                r.Item("Parameter") = Specs.csSpecs.CSResultStepName(i)
                r.Item("DisplayOrder") = Specs.csSpecs.CSResultDisplayOrder(i)
                tAim.Rows.Add(r)
            Next

            ' Sets a default expiry one year from now for a new aim.
            Me.ExpiryDate = Now.AddYears(1)

            Return tAim

        End Function

        ''' <summary>
        ''' An aimsourceID of 0 inserts a new header and new step rows; a nonzero value edits that
        ''' header and its existing steps. The method returns the header id, -1 when a database
        ''' update fails, and 0 when a density is out of range. In the out-of-range case the header
        ''' has already been saved.
        ''' </summary>
        Public Function updateAim(ByVal aimTable As DataTable, ByVal aimsourceID As Integer, ByVal Aim As String, ByVal Code As String, ByVal csid As Integer, ByVal cvid As Integer, ByVal refid As Integer, ByVal adjid As Integer?, ByVal ofsid As Integer, ByVal expdate As DateTime, ByVal comment As String) As Integer
            '  Executes an update form with new (or revised) Aim
            Dim sbSQL As String
            Dim sourceSQL = "SELECT * FROM AimsSource"
            If aimsourceID <> 0 Then
                sourceSQL += " WHERE id=" & aimsourceID.ToString
                ' For an edit, the returned id is the one passed in; for an insert, the RowUpdated
                ' handler sets it.
                iAimSourceID = aimsourceID
            End If

            Using adpAimsource As New OleDbDataAdapter()
                adpAimsource.SelectCommand = New OleDbCommand(sourceSQL, myConnection)
                ' To receive autonumbers we need command to get identity
                Me.cmdGetIdentityAimsource = New OleDbCommand("SELECT @@IDENTITY", myConnection)
                AddHandler adpAimsource.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdatedAimsource)
                ' The command builder generates INSERT and UPDATE statements from the SELECT, and
                ' the bracket prefix and suffix quote column names such as DateTime.
                Dim bldAims As New OleDbCommandBuilder(adpAimsource)
                bldAims.QuotePrefix = "["
                bldAims.QuoteSuffix = "]"
                Dim sourceRow As DataRow
                Dim sourceTbl As New DataTable
                adpAimsource.Fill(sourceTbl)

                If aimsourceID = 0 Then
                    sourceRow = sourceTbl.NewRow()
                Else
                    ' An edit expects the id to exist; an empty result makes Rows.Item(0) throw
                    ' here, outside any Try.
                    sourceRow = sourceTbl.Rows.Item(0)
                End If

                sourceRow.Item("ControlStripID") = csid
                ' A ControlVariantID or ReferenceOffsetID of 0 or less leaves the column as it
                ' was. ReferenceStripID, by contrast, is always written, with 0 when no reference
                ' is given.
                If cvid > 0 Then
                    sourceRow.Item("ControlVariantID") = cvid
                End If

                If refid > 0 Then
                    sourceRow.Item("ReferenceStripID") = refid
                Else
                    sourceRow.Item("ReferenceStripID") = 0
                End If
                If ofsid > 0 Then
                    sourceRow.Item("ReferenceOffsetID") = ofsid
                End If
                ' When no adjustment is given, the column is stored as DBNull rather than 0.
                If adjid.HasValue Then
                    sourceRow.Item("adjustmentID") = adjid.Value
                Else
                    sourceRow.Item("adjustmentID") = DBNull.Value
                End If


                sourceRow.Item("Aim") = Aim
                sourceRow.Item("Code") = Code
                sourceRow.Item("ExpiryDate") = expdate
                sourceRow.Item("Comment") = comment
                sourceRow.Item("DateTime") = System.DateTime.Now

                ' DateSent is cleared on every save, whether the row is new or edited.
                sourceRow.Item("DateSent") = DBNull.Value
                If aimsourceID = 0 Then
                    sourceTbl.Rows.Add(sourceRow)
                End If
                Try
                    adpAimsource.Update(sourceTbl)
                Catch ex As Exception
                    MessageBox.Show("Error code: A0003", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try
            End Using

            ' Aims tbl is update by adapter and commandbuilders
            sbSQL = "SELECT * FROM Aims"

            ' With id 0 the query has no filter. Existing rows are filled but not changed, and the
            ' new rows are only appended to this table.
            If aimsourceID <> 0 Then
                sbSQL += " WHERE aimssourceID=" & aimsourceID.ToString
                sbSQL += " ORDER BY Step"
            End If

            Using adpAims As New OleDbDataAdapter()
                adpAims.SelectCommand = New OleDbCommand(sbSQL, myConnection)
                Dim bld As New OleDbCommandBuilder(adpAims)
                bld.QuotePrefix = "["
                bld.QuoteSuffix = "]"
                adpAims.InsertCommand = bld.GetInsertCommand
                adpAims.UpdateCommand = bld.GetUpdateCommand

                Dim estrow As DataRow
                Dim desttbl As New DataTable

                adpAims.Fill(desttbl)
                Dim i As Integer
                ' Rows are matched by position. Template row i becomes Step i+1 for a new aim, or
                ' updates the i-th existing step in Step order. An edited aim therefore needs at
                ' least as many stored steps as template rows.
                For i = 0 To aimTable.Rows.Count - 1 Step 1
                    If aimsourceID = 0 Then
                        estrow = desttbl.NewRow()
                        estrow.Item("AimssourceID") = iAimSourceID
                        estrow.Item("Step") = i + 1
                    Else
                        estrow = desttbl.Rows.Item(i)
                    End If
                    If aimTable.Columns.Contains("Density") Then
                        ' Density must be DBNull or below 32000. For example, 31999 is stored,
                        ' while 32000 shows a message and returns 0 before any step row is saved.
                        If IsDBNull(aimTable.Rows(i).Item("Density")) OrElse CInt(aimTable.Rows(i).Item("Density")) < 32000 Then
                            estrow.Item("Density") = aimTable.Rows(i).Item("Density")
                        Else
                            MessageBox.Show("Value is out of range", "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return 0
                        End If

                    End If

                    If aimTable.Columns.Contains("Red") Then
                        estrow.Item("Red") = aimTable.Rows(i).Item("Red")
                    End If

                    If aimTable.Columns.Contains("Green") Then
                        estrow.Item("Green") = aimTable.Rows(i).Item("Green")
                    End If

                    If aimTable.Columns.Contains("Blue") Then
                        estrow.Item("Blue") = aimTable.Rows(i).Item("Blue")
                    End If

                    If aimsourceID = 0 Then
                        desttbl.Rows.Add(estrow)
                    End If
                Next
                Dim irets As Integer
                Try
                    irets = adpAims.Update(desttbl)
                    ' Zero affected rows only shows a notice; the header id is still returned.
                    If irets = 0 Then
                        MessageBox.Show("Aims", "No changes made", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error code: A0004", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try

            End Using
            Return iAimSourceID
        End Function
        ''' <summary>
        ''' Writes step values for an existing header and returns the number of rows the adapter
        ''' changed, 0 for a zero id, or -1 on failure. Unlike updateAim, there is no density range
        ''' check here.
        ''' </summary>
        Public Function UpdateAimSteps(ByVal aimTable As DataTable, ByVal aimSourceID As Integer) As Integer
            ' Executes an update OF STEP Aims FOR EXISTING AIMSOURCEID

            If aimSourceID = 0 Then
                MessageBox.Show("Invalid aims setting", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End If
            Dim iReturn As Integer = 0

            Dim sbSQL As String

            sbSQL = "SELECT * FROM Aims"


            sbSQL += " WHERE AimssourceID=" & aimSourceID.ToString
            sbSQL += " ORDER by Step"


            Using adpAims As New OleDbDataAdapter()
                adpAims.SelectCommand = New OleDbCommand(sbSQL, myConnection)

                Dim bld As New OleDbCommandBuilder(adpAims)
                bld.QuotePrefix = "["
                bld.QuoteSuffix = "]"

                Dim estrow As DataRow
                Dim desttbl As New DataTable
                Dim irows As Integer
                adpAims.Fill(desttbl)
                irows = desttbl.Rows.Count
                Dim i As Integer
                For i = 0 To aimTable.Rows.Count - 1 Step 1
                    ' If the header has no stored steps yet, rows are created and numbered from 1;
                    ' otherwise the existing rows are reused by position.
                    If irows = 0 Then
                        estrow = desttbl.NewRow()
                        estrow.Item("AimssourceID") = aimSourceID
                        estrow.Item("Step") = i + 1
                    Else
                        estrow = desttbl.Rows.Item(i)
                    End If
                    ' An existing row is overwritten only if its Step equals its position plus
                    ' one. For example, stored steps 1, 2 and 4 leave the third template row
                    ' unused, because 4 is not 3.
                    If CInt(estrow.Item("Step")) = i + 1 Then
                        If aimTable.Columns.Contains("Density") Then
                            estrow.Item("Density") = aimTable.Rows(i).Item("Density")
                        End If

                        If aimTable.Columns.Contains("Red") Then
                            estrow.Item("Red") = aimTable.Rows(i).Item("Red")
                        End If

                        If aimTable.Columns.Contains("Green") Then
                            estrow.Item("Green") = aimTable.Rows(i).Item("Green")
                        End If

                        If aimTable.Columns.Contains("Blue") Then
                            estrow.Item("Blue") = aimTable.Rows(i).Item("Blue")
                        End If

                    End If
                    If irows = 0 Then
                        desttbl.Rows.Add(estrow)
                    End If
                Next
                Try
                    iReturn = adpAims.Update(desttbl)
                Catch ex As Exception
                    MessageBox.Show("Error code: A0005", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try
            End Using
            Return iReturn
        End Function

        ''' <summary>
        ''' Finds a header id by aim text, variant and strip. The aim text is passed as a parameter,
        ''' and Nothing becomes an empty string. If no row matches, ExecuteScalar gives Nothing and
        ''' CInt turns it into 0. Any exception shows a message and returns -1.
        ''' </summary>
        Public Function getAimsSourceID(ByVal sAim As String, ByVal ControlStripID As Integer, ByVal variantID As Integer) As Integer

            Dim sbSQL As String
            Dim iSourceID As Integer
            Dim cmdRet As Object

            sbSQL = "SELECT id FROM AimsSource"
            sbSQL += " WHERE Aim=?" & " AND ControlVariantID=" & variantID.ToString & " AND ControlStripID=" & ControlStripID.ToString

            Using cmdGetID As New OleDbCommand(sbSQL, myConnection)
                cmdGetID.Parameters.AddWithValue("@Aim", If(sAim, String.Empty))
                ' The shared connection is opened explicitly here and closed in Finally, so it
                ' must be closed when this is called.
                myConnection.Open()
                Try
                    cmdRet = cmdGetID.ExecuteScalar()
                    iSourceID = CInt(cmdRet)

                Catch ex As Exception
                    MessageBox.Show("Error code: A0006", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                Finally
                    myConnection.Close()
                End Try
            End Using
            Return iSourceID
        End Function

        ''' <summary>
        ''' Returns a copy of RefTable in which every cell except column 0 is the reference value
        ''' plus the correction value, with DBNull counted as 0. For example, 120 and -5 give 115.
        ''' Both tables must have the same row and column layout. If CFactorsTable is Nothing,
        ''' cfItem is never assigned and stays 0.
        ''' </summary>
        Public Function AddTables(ByVal RefTable As DataTable, ByVal CFactorsTable As DataTable) As DataTable

            Dim addTbl As DataTable = RefTable.Copy()
            Dim rc As Integer
            For rc = 0 To RefTable.Rows.Count - 1 Step 1
                Dim ci As Integer
                Dim refItem As Integer
                Dim cfItem As Integer
                For ci = 1 To RefTable.Columns.Count - 1 Step 1
                    If IsDBNull(RefTable.Rows(rc).Item(ci)) Then
                        refItem = 0
                    Else
                        refItem = CInt(RefTable.Rows(rc).Item(ci))
                    End If
                    If Not IsNothing(CFactorsTable) Then
                        If IsDBNull(CFactorsTable.Rows(rc).Item(ci)) Then
                            cfItem = 0
                        Else
                            cfItem = CInt(CFactorsTable.Rows(rc).Item(ci))
                        End If
                    End If

                    addTbl.Rows(rc).Item(ci) = refItem + cfItem

                Next
            Next

            Return addTbl
        End Function

        ''' <summary>
        ''' Same as the two-table overload with a third adjustment term. For example, 120, -5 and 3
        ''' give 118. A Nothing table adds 0.
        ''' </summary>
        Public Function AddTables(ByVal RefTable As DataTable, ByVal CFactorsTable As DataTable, ByVal adjTable As DataTable) As DataTable

            Dim addTbl As DataTable = RefTable.Copy()
            Dim rc As Integer
            For rc = 0 To RefTable.Rows.Count - 1 Step 1
                Dim ci As Integer
                Dim refItem As Integer
                Dim cfItem As Integer
                Dim adjItem As Integer
                For ci = 1 To RefTable.Columns.Count - 1 Step 1
                    If IsDBNull(RefTable.Rows(rc).Item(ci)) Then
                        refItem = 0
                    Else
                        refItem = CInt(RefTable.Rows(rc).Item(ci))
                    End If
                    If Not IsNothing(CFactorsTable) Then
                        If IsDBNull(CFactorsTable.Rows(rc).Item(ci)) Then
                            cfItem = 0
                        Else
                            cfItem = CInt(CFactorsTable.Rows(rc).Item(ci))
                        End If
                    End If
                    If Not IsNothing(adjTable) Then
                        If IsDBNull(adjTable.Rows(rc).Item(ci)) Then
                            adjItem = 0
                        Else
                            adjItem = CInt(adjTable.Rows(rc).Item(ci))
                        End If
                    End If
                    addTbl.Rows(rc).Item(ci) = refItem + cfItem + adjItem

                Next
            Next

            Return addTbl
        End Function

        ''' <summary>
        ''' Loads one header through the typed table adapter on the shared connection and copies its
        ''' fields into the properties. Null offset, variant and adjustment become 0, an adjustment
        ''' of 0 also counts as none, and a null expiry becomes the default Date value. It then
        ''' calls getCSSPecs for the strip. Returns the table, or Nothing when no row matches.
        ''' </summary>
        Function getAimsSourceByID(ByVal id As Integer) As dsAllAims.DataTableAimsDataTable
            Using ta As New Global.QCAims.dsAllAimsTableAdapters.DataTableAimsTableAdapter
                ta.Connection = myConnection
                Using dt As dsAllAims.DataTableAimsDataTable = ta.GetDataByID(id)
                    If dt.Rows.Count > 0 Then
                        Dim dr As dsAllAims.DataTableAimsRow = dt.Rows(0)
                        Me.ControlStripID = CInt(dr.ControlStripID)
                        Me.ReferenceID = CInt(dr.ReferenceStripID)
                        If Not dr.IsReferenceOffsetIDNull Then
                            Me.FactorsID = CInt(dr.ReferenceOffsetID)
                        Else
                            Me.FactorsID = 0
                        End If
                        Me.AimsSourceID = CInt(dr.AimSourceID)
                        Me.Code = dr.Code
                        Me.Aim = dr.Aim
                        If Not dr.IsVariantIDNull Then
                            Me.VariantID = dr.VariantID
                        Else
                            Me.VariantID = 0
                        End If
                        If Not dr.IsAdjustmentIDNull AndAlso dr.AdjustmentID <> 0 Then
                            Me.AdjustmentID = dr.AdjustmentID
                        Else
                            Me.AdjustmentID = 0
                        End If
                        If dr.IsExpiryDateNull Then
                            Me.ExpiryDate = Nothing
                        Else
                            Me.ExpiryDate = dr.ExpiryDate
                        End If

                        Dim m As Specs
                        m.getCSSPecs(Me.aimsFileName, Me.ControlStripID)
                        Return dt
                    End If
                End Using
            End Using
            Return Nothing
        End Function

        ''' <summary>
        ''' First reads the strip and aim name of the header, then calls getCSSPecs for that strip.
        ''' It then fills one row per step with parameter name, display order and the four values,
        ''' ordered by step, and drops the columns whose input flag is off. The result is also kept
        ''' in tAimsSource. A read error returns Nothing.
        ''' </summary>
        Public Function getAimsStepsByID(ByVal aimsSourceid As Integer) As DataTable
            Dim sbSQL As String
            sbSQL = "SELECT ControlStripID,Aim FROM AimsSource WHERE ID=" & aimsSourceid.ToString
            Dim cmd As New OleDbCommand(sbSQL, myConnection)
            Using rStrip As OleDbDataReader = OpenClosingReader(cmd)
                Try
                    While rStrip.Read()
                        Me.ControlStripID = CInt(rStrip("ControlStripID"))
                        Me.Aim = CStr(rStrip("Aim"))
                    End While
                Catch ex As Exception
                    MessageBox.Show("Database Error" & " " & " code: A0007", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End Try

            End Using

            Dim m As Specs
            m.getCSSPecs(Me.aimsFileName, Me.ControlStripID)
            Dim inputCols() As Boolean = Specs.csSpecs.inputColumns
            Dim sbSelect As String

            sbSelect = "SELECT ProcessResults.Parameter,ProcessResults.DisplayOrder, Aims.Density, Aims.Red, Aims.Green, Aims.Blue"
            ' ProcessResults is joined on both the aim's strip and the step number, so each stored
            ' step pairs with its own strip's parameter.
            sbSelect += " FROM AimsSource INNER JOIN (ProcessResults INNER JOIN Aims ON ProcessResults.Step = Aims.Step) ON (AimsSource.ControlStripID = ProcessResults.ControlStripID) AND (AimsSource.ID = Aims.AimsSourceID)"
            sbSelect += " WHERE (((AimsSource.ID)=" & aimsSourceid.ToString & "))"
            sbSelect += " ORDER BY ProcessResults.Step;"


            Using ad As New OleDbDataAdapter()
                ad.SelectCommand = New OleDbCommand(sbSelect, myConnection)
                tAimsSource = New DataTable
                ad.Fill(tAimsSource)
            End Using
            ' Input flags 0 to 3 map to Density, Red, Green and Blue, the same order used in
            ' newAimTable.
            If Not inputCols(0) Then
                tAimsSource.Columns.Remove("Density")
            End If
            If Not inputCols(1) Then
                tAimsSource.Columns.Remove("Red")
            End If
            If Not inputCols(2) Then
                tAimsSource.Columns.Remove("Green")
            End If
            If Not inputCols(3) Then
                tAimsSource.Columns.Remove("Blue")
            End If
            Return tAimsSource

        End Function

        ''' <summary>
        ''' tAimsSource holds the last table returned by getAimsStepsByID.
        ''' </summary>
        Dim tAimsSource, tRefs, tOffsets, tAim As DataTable

        Dim _ControlStripID, _RefID, _OfsID As Integer
        Dim _VariantID As Integer
        Dim _aimsSourceID As Integer
        Dim _Code As String
        Dim _Aim As String

        Public Property Code() As String
            Get
                Return _Code
            End Get
            Friend Set(ByVal value As String)
                _Code = value
            End Set
        End Property

        Public Property Aim() As String
            Get
                Return _Aim
            End Get
            Friend Set(ByVal value As String)
                _Aim = value
            End Set
        End Property

        ''' <summary>
        ''' Id written by updateAim, taken from the argument for an edit or from the identity
        ''' handler for an insert.
        ''' </summary>
        Private iAimSourceID As Integer
        Dim _CSID As Integer

        Dim _ExpiryDate As Date

        ''' <summary>
        ''' Created by each updateAim call and run by HandleRowUpdatedAimsource during the header
        ''' update.
        ''' </summary>
        Dim cmdGetIdentityAimsource As OleDbCommand

        Private _codeExists As Boolean


        ''' <summary>
        ''' Specs.csSpecs is reached through the type, so it is shared by all instances. This
        ''' property and the ones below return its current contents, which may belong to another
        ''' instance's strip.
        ''' </summary>
        Public ReadOnly Property NPR() As String
            Get
                Return Specs.csSpecs.NPR

            End Get

        End Property


        ''' <summary>
        ''' Returns Nothing after a message box if reading the shared specs throws.
        ''' </summary>
        Public ReadOnly Property inputs() As DataTable
            Get
                Try
                    Return Specs.csSpecs.inputColumnsTable

                Catch ex As Exception
                    MessageBox.Show("Error code: A0009 ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End Try


            End Get

        End Property

        Public ReadOnly Property outputs() As DataTable
            Get
                Try
                    Return Specs.csSpecs.resultColumnsTable()

                Catch ex As Exception
                    MessageBox.Show("Error code: A0010 ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End Try


            End Get


        End Property

        Public ReadOnly Property limits() As Short(,)
            Get
                Try
                    Return Specs.csSpecs.Limits()

                Catch ex As Exception
                    MessageBox.Show("Error code: A0010 ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End Try


            End Get

        End Property

        Public ReadOnly Property Reference() As Boolean
            Get
                Return Specs.csSpecs.Reference

            End Get

        End Property

        Public Property ControlStripID() As Integer
            Get
                Return _ControlStripID
            End Get
            Friend Set(ByVal value As Integer)
                _ControlStripID = value
            End Set
        End Property
        ''' <summary>
        ''' Unlike the other ID properties, this one has a public setter.
        ''' </summary>
        Public Property AdjustmentID() As Integer
            Get
                Return _AdjustmentID
            End Get
            Set(ByVal value As Integer)
                _AdjustmentID = value
            End Set
        End Property
        Dim _AdjustmentID As Integer

        Public Property VariantID() As Integer
            Get
                Return _VariantID
            End Get
            Friend Set(ByVal value As Integer)
                _VariantID = value
            End Set
        End Property

        Public Property AimsSourceID() As Integer
            Get
                Return _aimsSourceID

            End Get
            Friend Set(ByVal value As Integer)
                _aimsSourceID = value
            End Set

        End Property

        Public Property ReferenceID() As Integer
            Get
                Return _RefID
            End Get
            Friend Set(ByVal value As Integer)
                _RefID = value
            End Set
        End Property

        Public Property FactorsID() As Integer
            Get
                Return _OfsID
            End Get
            Friend Set(ByVal value As Integer)
                _OfsID = value
            End Set
        End Property


        ''' <summary>
        ''' Set by getAimsSourceByID from the stored row, and by newAimTable to one year ahead.
        ''' </summary>
        Public Property ExpiryDate() As Date
            Get
                Return _ExpiryDate
            End Get
            Friend Set(ByVal value As Date)
                _ExpiryDate = value
            End Set
        End Property

        Public ReadOnly Property CSname() As String
            Get
                Return Specs.Name
            End Get
        End Property

        ''' <summary>
        ''' Runs after each row the header adapter sends. Only a successful insert is handled: the
        ''' new autonumber is read on the same connection, written into the row's ID and stored in
        ''' iAimSourceID for the step rows. Updates of an existing header pass through unchanged.
        ''' </summary>
        Private Sub HandleRowUpdatedAimsource(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
            If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
                ' Get the Identity column value
                e.Row.Item("ID") = Int32.Parse(Me.cmdGetIdentityAimsource.ExecuteScalar.ToString())
                iAimSourceID = CInt(e.Row.Item("ID"))

                ' Commit the row changes now because they join with other tables
                e.Row.AcceptChanges()

            End If
        End Sub

        Private myConnString As String
        Private aimsFileName As String
        ''' <summary>
        ''' Shared by every database method. Adapters open and close it themselves, while
        ''' getAimsSourceID opens it directly, so it must be closed between calls.
        ''' </summary>
        Private myConnection As OleDbConnection
    End Class
End Namespace
