' Upgrades a password-protected Jet database from an older layout to a newer one. It reads each
' table from the source file and writes rows into a target file whose tables already exist.
' UpgradeV1 and UpgradeV2 each run a fixed sequence of table conversions, raise Status with a
' percentage before each stage, and stop with False when a checked conversion reports failure. The
' target assigns new autonumber IDs, so tables that other rows refer to are inserted first while
' HandleRowUpdatedID collects each new ID, and the old-to-new pairs are kept in convHashTable maps
' that later conversions use to rewrite foreign-key columns. Older wide tables with one column per
' step are split into one row per step, with the step count read from the target's control strip
' definitions.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Windows.Forms

Public Class cUpgrade

    ''' <summary>
    ''' The source is only read through Fill; the target receives every insert and update. Both
    ''' connections are created by UpgradeV1 or UpgradeV2, so every other method assumes one of
    ''' those has set them up first.
    ''' </summary>
    Private OleDBSourcecn, OleDBTargetcn As OleDbConnection
    Private cmdGetIdentityID As OleDb.OleDbCommand

    ''' <summary>
    ''' Holds the last autonumber read by HandleRowUpdatedID.
    ''' </summary>
    Private iID As Integer
    ''' <summary>
    ''' Holds new autonumbers in the order the adapter inserted them. Each tracked conversion pairs
    ''' entry i here with the i-th old ID it collected, so the two lists must line up one to one and
    ''' in the same order.
    ''' </summary>
    Private arID As ArrayList

    ''' <summary>
    ''' Old-to-new ID maps that one conversion fills and later ones read. References and offsets
    ''' feed the aims step, equipment and aims feed the index and history steps, and history headers
    ''' feed results and calculations.
    ''' </summary>
    Private _hashRefs As convHashTable
    Private _hashFactors As convHashTable
    Private _hashAimsSourceID As convHashTable
    Private _hashResultsSource As convHashTable
    ''' <summary>
    ''' Raised with a rising percentage and a stage message, so a caller can drive a progress
    ''' display.
    ''' </summary>
    Public Event Status As StatusEventHandler
    Private iStatus As Integer

    ''' <summary>
    ''' Written into the target's Version table by setVersion at the end of UpgradeV1.
    ''' </summary>
    Public version As Single = 2.3
    ''' <summary>
    ''' Entries take the form "table: message". Nothing in this class clears the list, so repeated
    ''' runs on one instance accumulate entries.
    ''' </summary>
    Private _messages As New List(Of String)
    Private _upgradeInfo As String

    Private _hashEquipmentID As convHashTable

    ''' <summary>
    ''' UpgradeV2 always creates this map before the aims step. It stays empty when the source has
    ''' no AdjustmentSource table.
    ''' </summary>
    Private _hashAdjustment As convHashTable

    ''' <summary>
    ''' A list of error and warning messages
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property messages() As List(Of String)
        Get
            Return _messages
        End Get

    End Property

    ''' <summary>
    ''' Only UpgradeV2 sets this, filling it with lines of text that describe the new version for
    ''' display after the upgrade.
    ''' </summary>
    Public Property upgradeInfo() As String
        Get
            Return _upgradeInfo
        End Get
        Friend Set(ByVal value As String)
            _upgradeInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Converts a source in the oldest layout. Reference strips, offsets and aims are split per
    ''' step by dedicated routines, and history is read from MonitorSource and MonitorResults. The
    ''' ver argument is not consulted here. There is no Try block, so exceptions rethrown by the
    ''' conversions reach the caller directly.
    ''' </summary>
    Public Function UpgradeV1(ByVal sSourceFile As String, ByVal sTargetFile As String, ByVal ver As Single) As Boolean '09/03/06
        RaiseEvent Status(10, "Starting...")

        OleDBTargetcn = New OleDbConnection
        OleDBSourcecn = New OleDbConnection
        ' The file path is placed straight into the connection string. The adapters open and close
        ' these connections themselves around each Fill and Update, so no explicit Open is needed
        ' here.
        OleDBSourcecn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sSourceFile & ";Jet OLEDB:Database Password=<database-password>"
        OleDBTargetcn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sTargetFile & ";Jet OLEDB:Database Password=<database-password>"
        RaiseEvent Status(10, "Converting lab info")

        ' The result is not checked, so a failing labdetails copy does not stop the run.
        TableUpdate("labdetails", Nothing, "")

        RaiseEvent Status(20, "Converting equipment...")
        ' This map must be filled before the index and history steps, because both translate
        ' EquipmentID through it.
        hashEquipmentID = New convHashTable
        If Not TableUpdate("equipment", hashEquipmentID, "") Then Return False

        RaiseEvent Status(30, "Converting references...")

        hashRefs = New convHashTable

        ' The return value is ignored. convRefStrips fills hashRefs with old reference IDs mapped
        ' to new RefStripsSource IDs, and convAims needs that map to set ReferenceStripID.
        convRefStrips(hashRefs)

        RaiseEvent Status(35, "From V1.0: Converting offsets....")
        hashFactors = New convHashTable

        ' This fills hashFactors, which convAims uses to translate ReferenceOffsetID. Offsets must
        ' therefore be converted before aims.
        If Not convOffsets(hashFactors) Then Return False

        RaiseEvent Status(40, "Converting aims.....")
        hashAimsSourceID = New convHashTable

        ' Writes the AimsSource headers keyed by old Aims.id, then the per-step aim rows. The
        ' index and history steps below look aims up through this map.
        If Not convAims(hashAimsSourceID, hashRefs, hashFactors) Then Return False

        RaiseEvent Status(50, "Adding index..")
        ' Needs both the aims and equipment maps filled above. A hashException raised while
        ' building a row propagates out of UpgradeV1.
        If Not addEquipmentIndexV1(hashAimsSourceID, hashEquipmentID) Then Return False

        RaiseEvent Status(55, "Converting history..")
        hashResultsSource = New convHashTable
        ' Fills hashResultsSource by clearing it and then mapping old MonitorResults IDs to new
        ' ResultsSource IDs, which the Results and Calculations rows then reference.
        If Not convResultsV1(hashResultsSource, hashAimsSourceID, hashEquipmentID) Then Return False

        RaiseEvent Status(80, "Converting text.....")

        ' The memo table has no foreign keys and nothing refers to it, so it is copied without a
        ' map. Its result is not checked.
        TableUpdate("LabMemo", Nothing, "")

        RaiseEvent Status(90, "Re-indexing...")
        ' These maps are no longer needed by the remaining steps. The equipment, offsets and aims
        ' maps stay referenced by their fields.
        hashRefs = Nothing
        hashResultsSource = Nothing

        RaiseEvent Status(95, "Finalising")
        ' Returns 0, which converts to False, when the target has no Global row in Version to
        ' update.
        If Not setVersion() Then Return 0

        OleDBSourcecn.Dispose()
        OleDBTargetcn.Dispose()
        RaiseEvent Status(100, "Complete")

        Return True

    End Function
    ''' <summary>
    ''' Converts a source already in the header-plus-step layout, so most tables are copied column
    ''' by column with TableUpdate. The ver argument decides how EquipmentIndex is produced. A
    ''' hashException or any other exception inside the Try shows a message box and returns False,
    ''' while messages keeps the per-table detail.
    ''' </summary>
    Public Function UpgradeV2(ByVal sSourceFile As String, ByVal sTargetFile As String, ByVal ver As Single) As Boolean
        RaiseEvent Status(10, "Starting...")
        upgradeInfo = "This version allows you to manage by equipment model and control strip type."
        upgradeInfo &= vbCrLf & "Each equipment can have multiple control strip types."
        upgradeInfo &= vbCrLf & "Assigning aims determines how equipment is listed."
        ' Clearing the read-only attribute lets the target be opened for writing. XOR with a flag
        ' already known to be set removes only that flag and keeps the other attributes.
        Dim fi As New FileInfo(sTargetFile)
        If (fi.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            fi.Attributes = fi.Attributes Xor FileAttributes.ReadOnly
        End If

        OleDBTargetcn = New OleDbConnection
        OleDBSourcecn = New OleDbConnection
        OleDBSourcecn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sSourceFile & ";Jet OLEDB:Database Password=<database-password>"
        OleDBTargetcn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sTargetFile & ";Jet OLEDB:Database Password=<database-password>"
        ' Opened briefly just to read the list of tables. The list is used below to detect whether
        ' the adjustment tables exist in this source.
        OleDBSourcecn.Open()
        Dim dt As DataTable
        dt = OleDBSourcecn.GetSchema("Tables")
        OleDBSourcecn.Close()
        Try

            RaiseEvent Status(10, "Converting lab info")

            ' From here on every TableUpdate result is checked, so the first table that cannot be
            ' read or written ends the upgrade.
            If Not TableUpdate("labdetails", Nothing, "") Then Return False

            RaiseEvent Status(20, "Converting equipment...")
            hashEquipmentID = New convHashTable
            ' Equipment IDs are tracked because EquipmentIndex and ResultsSource both refer to
            ' them.
            If Not TableUpdate("equipment", hashEquipmentID, "") Then Return False

            RaiseEvent Status(30, "Converting references...")

            hashRefs = New convHashTable
            ' Headers are copied first while their new IDs are tracked; then the detail rows are
            ' copied with RefStripsSourceID rewritten through the same map. For example, source
            ' header 4 inserted as 57 turns every detail row that points at 4 into one that points
            ' at 57.
            If TableUpdate("refstripsSource", hashRefs, "") Then
                If Not TableUpdate("referencestrips", hashRefs, "RefStripsSourceID") Then Return False
            Else
                Return False
            End If

            RaiseEvent Status(35, "Converting offsets....")

            hashFactors = New convHashTable
            ' Uses the same header-then-details pattern, with ReferenceOffsets rows pointing at
            ' RefOffsetsSource headers through RefOffsetsSourceID.
            If TableUpdate("refOffsetsSource", hashFactors, "") Then
                If Not TableUpdate("referenceOffsets", hashFactors, "RefOffsetsSourceID") Then Return False
            Else
                Return False
            End If

            RaiseEvent Status(40, "Converting adjustment factors..")
            hashAdjustment = New convHashTable
            ' Only a source that contains an AdjustmentSource table runs this step, and Exit For
            ' stops the scan at the first match. The map is created beforehand either way, so
            ' convAimsSourceV2 always receives a non-null table.
            For Each xr As DataRow In dt.Rows
                If CStr(xr("TABLE_NAME")) = "AdjustmentSource" Then
                    If TableUpdate("AdjustmentSource", hashAdjustment, "") Then
                        If Not TableUpdate("AdjustmentFactors", hashAdjustment, "AdjustmentSourceID") Then Return False
                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next


            RaiseEvent Status(45, "Converting aims.....")
            hashAimsSourceID = New convHashTable
            ' Copies AimsSource while translating reference, offset and adjustment IDs. An
            ' exception inside it is rethrown and lands in the Catch below.
            If Not convAimsSourceV2(hashAimsSourceID, hashRefs, hashFactors, hashAdjustment) Then Return False
            ' Copies the per-step aims rows, rewriting AimsSourceID to the new header IDs just
            ' tracked. The new IDs of these step rows themselves are not needed.
            If Not TableUpdate("aims", hashAimsSourceID, "AimsSourceID") Then Return False
            ' Runs on the target after the copy, so any AimsSource row whose Aim is null takes
            ' that row's Code.
            If Not convCode2Aims() Then Return False

            ' For example, ver 1.5 uses the V1 query, ver 2.1 uses the V2 query built from
            ' ResultsSource, and ver 2.2 or later copies the source EquipmentIndex table directly.
            If ver < 2.2 Then
                RaiseEvent Status(50, "Adding index..")
                If ver < 2.0 Then
                    If Not addEquipmentIndexV1(hashAimsSourceID, hashEquipmentID) Then Return False
                Else
                    If Not addEquipmentIndexV2(hashAimsSourceID, hashEquipmentID) Then Return False
                End If
            Else ' v 2.2+
                RaiseEvent Status(50, "Converting index..")
                ' EquipmentIndex carries two foreign keys. AimsSourceID goes through the main map
                ' argument and EquipmentID through this extra list entry.
                Dim hL As New List(Of hashList)
                Dim hs As hashList

                hs.field = "EquipmentID"
                hs.hashT = hashEquipmentID
                hL.Add(hs)

                ' Because an index column is named here, no identities are tracked for this table.
                ' Nothing refers to EquipmentIndex rows, so their new IDs are not needed.
                If Not TableUpdate("Equipmentindex", hashAimsSourceID, "AimsSourceID", hL) Then Return False
            End If

            RaiseEvent Status(60, "Converting history..")
            hashResultsSource = New convHashTable
            ' ResultsSource needs both EquipmentID and AimsSourceID translated. With an empty
            ' index name, its own new IDs are tracked into hashResultsSource.
            Dim hl2 As New List(Of hashList)
            Dim hs2 As hashList
            Dim hs3 As hashList

            hs2.field = "EquipmentID"
            hs2.hashT = hashEquipmentID
            hl2.Add(hs2)

            hs3.field = "AimsSourceID"
            hs3.hashT = hashAimsSourceID
            hl2.Add(hs3)

            If TableUpdate("resultsSource", hashResultsSource, "", hl2) Then
                ' Results and Calculations rows point at their ResultsSource header, so both are
                ' copied only after the headers exist and hashResultsSource is filled.
                If Not TableUpdate("results", hashResultsSource, "resultsSourceID") Then Return False
                If Not TableUpdate("calculations", hashResultsSource, "resultsSourceID") Then Return False
            Else
                Return False
            End If
            RaiseEvent Status(80, "Converting text.....")
            If Not TableUpdate("LabMemo", Nothing, "") Then Return False
        Catch hex As hashException
            MessageBox.Show(hex.CustomMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Catch ex As Exception
            MessageBox.Show("Error encountered during file conversion", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ' This path has no setVersion call, so the target's version row is left as the target file
        ' had it.
        RaiseEvent Status(95, "Finalising")
        OleDBSourcecn.Dispose()
        OleDBTargetcn.Dispose()
        RaiseEvent Status(100, "Complete")

        Return True

    End Function

    ''' <summary>
    ''' Stamps the target's Global version row with version and today's date. OleDb parameters are
    ''' positional, so the AddWithValue order must match the order of the ? marks in the SQL.
    ''' Returns False when no row matched, because ExecuteNonQuery then reports 0 rows.
    ''' </summary>
    Private Function setVersion() As Boolean

        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("UPDATE Version SET DBVersion=?,DateTimeVersion=? WHERE TableName='Global'", OleDBTargetcn)
        cmd.Parameters.AddWithValue("DBVersion", version)
        cmd.Parameters.AddWithValue("DateTimeVersion", Now.Date)
        ' ExecuteNonQuery does not open a connection the way an adapter does, so the connection is
        ' opened and then closed on both branches.
        OleDBTargetcn.Open()
        If cmd.ExecuteNonQuery <= 0 Then
            OleDBTargetcn.Close()
            Return False
        End If
        OleDBTargetcn.Close()

        Return True
    End Function
    ''' <summary>
    ''' Runs against the target after aims are copied. Every AimsSource row whose Aim is null is
    ''' given its Code, and the changed rows are written back through a generated update command,
    ''' which the command builder can only build when the table has a primary key.
    ''' </summary>
    Private Function convCode2Aims() As Boolean

        Dim daSource As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim sSQL As String
        Dim rw As DataRow

        sSQL = "Select * from AimsSource"

        daSource.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBTargetcn)
        daSource.Fill(tbl)
        Dim cb As New OleDbCommandBuilder(daSource)
        ' Square-bracket quoting lets the generated commands use column and table names that clash
        ' with SQL keywords.
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        ' SetAllValues makes the generated UPDATE set every column rather than only the changed
        ' ones.
        cb.SetAllValues = True
        daSource.UpdateCommand = cb.GetUpdateCommand

        Dim i As Integer
        Dim aimMod As Boolean = False
        For i = 0 To tbl.Rows.Count - 1
            rw = CType(tbl.Rows(i), DataRow)


            Try
                ' Rows that already have an Aim are left untouched, so Update writes only the rows
                ' changed here.
                If IsDBNull(rw("Aim")) Then rw("Aim") = rw("Code")
            Catch exp As Exception
                _messages.Add(tbl.TableName & ": " & exp.Message)
                Return False
            End Try


        Next
        Try
            daSource.Update(tbl)

        Catch exp As Exception
            _messages.Add( _
                            tbl.TableName & ": " & exp.Message)
            Return False
        Finally
            daSource.Dispose()

        End Try
        Return True

    End Function
    ''' <summary>
    ''' Builds EquipmentIndex for sources from 2.0 up to before 2.2 from the source's equipment and
    ''' history rather than copying it. The grouped query yields one row per equipment and control
    ''' strip, using Last to take one AimsSourceID from each group. The LEFT JOIN keeps equipment
    ''' that has no history, with a null aim. Each row gets the translated EquipmentID and
    ''' AimsSourceID plus the control strip ID and name looked up by getAims.
    ''' </summary>
    Private Function addEquipmentIndexV2(ByVal hAimsSource As convHashTable, ByVal hashEqID As convHashTable) As Boolean
        Dim indexID As String = "EquipmentIndex"
        Dim imA As Integer
        Dim cSID As Integer
        Dim sCSN As String
        Dim daSource As New OleDbDataAdapter

        Dim dasource1 As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim sTarget As String
        Dim rwT As DataRow
        Dim sSQL, sSQLTarget As String

        sSQL = "SELECT Equipment.ID,Equipment.NPR, Last(ResultsSource.AimsSourceID) AS AimsSourceID, Equipment.VariantID, Equipment.Status, Equipment.Score, Equipment.Monitors, Equipment.LastMonDate"
        sSQL &= " FROM ControlStrips RIGHT JOIN (AimsSource RIGHT JOIN (Equipment LEFT JOIN ResultsSource ON Equipment.ID = ResultsSource.EquipmentID) ON AimsSource.ID = ResultsSource.AimsSourceID) ON ControlStrips.Index = AimsSource.ControlStripID"
        sSQL &= " GROUP BY Equipment.ID, Equipment.NPR, Equipment.VariantID, Equipment.Status, Equipment.Score, Equipment.Monitors, Equipment.LastMonDate, ControlStrips.Index"

        sTarget = "Select * from " & indexID

        dasource1.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        ' Filling from the target first gives newtbl the target's schema, and the new rows are
        ' built against it.
        dasource1.Fill(newtbl)
        Dim cb1 As New OleDbCommandBuilder(dasource1)
        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True
        dasource1.UpdateCommand = cb1.GetUpdateCommand

        daSource.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBSourcecn)
        ' If the source query fails, for example because the source lacks one of the joined
        ' tables, the method returns False after releasing the adapters and tables.
        Try
            daSource.Fill(tbl)
        Catch ex As Exception
            daSource.Dispose()
            dasource1.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            Return False
        End Try
        Dim arRecIDS As New ArrayList

        Dim bFlg As Boolean = False
        Dim i As Integer
        Dim rwsrc, rwTarg As DataRow

        For i = 0 To tbl.Rows.Count - 1

            rwTarg = newtbl.NewRow
            Try
                ' The lookup goes through convHashTable with the old equipment ID. The catch below
                ' logs any failure and rethrows, which aborts the whole upgrade.
                rwTarg("EquipmentID") = hashEqID.Item(tbl.Rows(i).Item("id"))
                If Not IsDBNull(tbl.Rows(i).Item("AimssourceID")) Then
                    ' A null or zero aim leaves AimsSourceID and both control strip columns unset
                    ' for this row.
                    If CInt(tbl.Rows(i).Item("AimssourceID")) > 0 Then
                        imA = CInt(tbl.Rows(i).Item("AimssourceID"))
                        rwTarg("AimssourceID") = hAimsSource(imA)
                        sCSN = ""
                        ' getAims queries the source database with the old aim ID, not the
                        ' translated one, and returns its results through the ByRef arguments.
                        getAims(imA, cSID, sCSN)
                        rwTarg("ControlStripID") = cSID
                        rwTarg("ControlStripName") = sCSN

                    End If
                End If
                rwTarg("NPR") = tbl.Rows(i).Item("NPR")


                If Not IsDBNull(tbl.Rows(i).Item("VariantID")) Then rwTarg("VariantID") = tbl.Rows(i).Item("VariantID")
                If Not IsDBNull(tbl.Rows(i).Item("Status")) Then rwTarg("Status") = tbl.Rows(i).Item("Status")

                If Not IsDBNull(tbl.Rows(i).Item("Score")) Then rwTarg("Score") = tbl.Rows(i).Item("Score")
                If Not IsDBNull(tbl.Rows(i).Item("Monitors")) Then rwTarg("Monitors") = tbl.Rows(i).Item("Monitors")

                If Not IsDBNull(tbl.Rows(i).Item("LastMonDate")) Then rwTarg("LastMonDate") = tbl.Rows(i).Item("LastMonDate")

            Catch hex As hashException
                _messages.Add("EquipmentIndex: " & hex.CustomMessage)
                Throw
            Catch ex As Exception
                _messages.Add(newtbl.TableName & ": " & ex.Message)
                Throw
            End Try
            Try

                ' Adding can fail on target constraints. That failure is logged and returns False
                ' before Update runs, so no index rows reach the file.
                newtbl.Rows.Add(rwTarg)
            Catch exp As Exception
                _messages.Add(newtbl.TableName & ": " & exp.Message)
                Return False
            End Try

        Next
        Try
            ' All index rows are inserted with one Update. No identity handler is attached because
            ' nothing refers to EquipmentIndex rows.
            dasource1.Update(newtbl)

        Catch exp As Exception
            _messages.Add(newtbl.TableName & ": " & exp.Message)
            Return False
        Finally
            daSource.Dispose()
            dasource1.Dispose()

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Builds EquipmentIndex for the oldest sources from MonitorSource, giving one row per distinct
    ''' combination of equipment fields and aim. When the result has an AimID column, the control
    ''' strip comes from getAimsV1 in the AimSource layout; otherwise an AimssourceID column is read
    ''' and getAims is used. Unlike addEquipmentIndexV2, a null NPR is left unset here.
    ''' </summary>
    Private Function addEquipmentIndexV1(ByVal hAimsSource As convHashTable, ByVal hashEqID As convHashTable) As Boolean
        Dim sourceID As String = "Equipment"
        Dim indexID As String = "EquipmentIndex"
        Dim imA, pCSid, cSID As Integer
        Dim pCSN, sCSN As String
        Dim daSource As New OleDbDataAdapter

        Dim dasource1 As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim sTarget As String
        Dim rwT As DataRow

        Dim sSQL, sSQLTarget As String

        sTarget = "Select * from " & indexID

        dasource1.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        dasource1.Fill(newtbl)
        Dim cb1 As New OleDbCommandBuilder(dasource1)
        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True

        'old pre 19/04/2005
        sSQL = "SELECT Equipment.ID,Equipment.NPR, MonitorSource.AimID, Equipment.VariantID, Equipment.Status, Equipment.Score, Equipment.Monitors, Equipment.LastMonDate, Equipment.Name"
        ' The LEFT JOIN to AimSource and ControlStrips keeps monitor rows whose aim has no control
        ' strip, and the RIGHT JOIN keeps equipment that has no monitor rows, with a null AimID.
        sSQL &= " FROM (MonitorSource RIGHT JOIN Equipment ON MonitorSource.EquipmentID = Equipment.ID) LEFT JOIN (ControlStrips RIGHT JOIN AimSource ON ControlStrips.ID = AimSource.ControlStripID) ON MonitorSource.AimID = AimSource.ID"
        sSQL &= " GROUP BY Equipment.ID, Equipment.NPR, MonitorSource.AimID, Equipment.VariantID, Equipment.Status, Equipment.Score, Equipment.Monitors, Equipment.LastMonDate, Equipment.Name;"
        dasource1.UpdateCommand = cb1.GetUpdateCommand
        daSource.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBSourcecn)
        Try
            daSource.Fill(tbl)
        Catch ex As Exception
            daSource.Dispose()
            dasource1.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            Return False
        End Try
        Dim arRecIDS As New ArrayList

        Dim bFlg As Boolean = False
        Dim i As Integer
        Dim rwsrc, rwTarg As DataRow
        Dim iAim As Integer
        For i = 0 To tbl.Rows.Count - 1

            rwTarg = newtbl.NewRow
            Try
                rwTarg("EquipmentID") = hashEqID.Item(tbl.Rows(i).Item("id"))
                If tbl.Columns.Contains("AimID") Then
                    If Not IsDBNull(tbl.Rows(i).Item("AimID")) Then
                        If CInt(tbl.Rows(i).Item("AimID")) > 0 Then
                            imA = CInt(tbl.Rows(i).Item("AimID"))
                            ' The map here is keyed by the old Aims.id values that convAims
                            ' recorded, so the AimID value must be one of those keys.
                            rwTarg("AimssourceID") = hAimsSource(imA)
                            pCSN = ""
                            getAimsV1(imA, pCSid, pCSN)
                            rwTarg("ControlStripID") = pCSid
                            rwTarg("ControlStripName") = pCSN

                        End If
                    End If
                Else
                    If Not IsDBNull(tbl.Rows(i).Item("AimssourceID")) Then
                        If CInt(tbl.Rows(i).Item("AimssourceID")) > 0 Then


                            imA = CInt(tbl.Rows(i).Item("AimssourceID"))
                            rwTarg("AimssourceID") = hAimsSource(imA)
                            sCSN = ""
                            getAims(imA, cSID, sCSN)
                            rwTarg("ControlStripID") = cSID
                            rwTarg("ControlStripName") = sCSN

                        End If

                    End If
                End If

                ' Unlike the V2 builder, which copies NPR unconditionally, this one skips a null
                ' NPR.
                If Not IsDBNull(tbl.Rows(i).Item("NPR")) Then rwTarg("NPR") = tbl.Rows(i).Item("NPR")


                If Not IsDBNull(tbl.Rows(i).Item("VariantID")) Then rwTarg("VariantID") = tbl.Rows(i).Item("VariantID")
                If Not IsDBNull(tbl.Rows(i).Item("Status")) Then rwTarg("Status") = tbl.Rows(i).Item("Status")

                If Not IsDBNull(tbl.Rows(i).Item("Score")) Then rwTarg("Score") = tbl.Rows(i).Item("Score")
                If Not IsDBNull(tbl.Rows(i).Item("Monitors")) Then rwTarg("Monitors") = tbl.Rows(i).Item("Monitors")

                If Not IsDBNull(tbl.Rows(i).Item("LastMonDate")) Then rwTarg("LastMonDate") = tbl.Rows(i).Item("LastMonDate")

            Catch hex As hashException
                _messages.Add("EquipmentIndex: " & hex.CustomMessage)
                Throw
            Catch ex As Exception
                _messages.Add(newtbl.TableName & ": " & ex.Message)
                Throw
            End Try
            Try

                newtbl.Rows.Add(rwTarg)
            Catch exp As Exception
                _messages.Add(newtbl.TableName & ": " & exp.Message)
                Return False
            End Try

        Next
        Try
            ' Exceptions while building rows are rethrown, but a failing Update is only logged and
            ' returns False.
            dasource1.Update(newtbl)

        Catch exp As Exception
            _messages.Add(newtbl.TableName & ": " & exp.Message)
            Return False
        Finally
            daSource.Dispose()
            dasource1.Dispose()

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Looks up the control strip ID and name for one AimsSource ID in the source database, joining
    ''' ControlStrips on Index. The results come back only through csid and nam, which keep their
    ''' incoming values when no row matches. Callers ignore the Boolean result.
    ''' </summary>
    Private Function getAims(ByVal aimsid As Integer, _
    ByRef csid As Integer, _
    ByRef nam As String) As Boolean

        Dim daSource As OleDbDataAdapter
        Dim tbl As DataTable

        Dim sSQL As New Text.StringBuilder
        sSQL.Append("SELECT AimsSource.ControlStripID, ControlStrips.Name")
        sSQL.Append(" FROM ControlStrips INNER JOIN AimsSource ON ControlStrips.Index = AimsSource.ControlStripID")
        sSQL.Append(" WHERE (AimsSource.ID=" & aimsid.ToString & ")")

        daSource = New OleDb.OleDbDataAdapter(sSQL.ToString, OleDBSourcecn)
        tbl = New DataTable
        daSource.Fill(tbl)

        ' Only the first matching row is used. A null Name would make CStr throw.
        If tbl.Rows.Count > 0 Then
            csid = CInt(tbl.Rows(0)("ControlStripID"))
            nam = CStr(tbl.Rows(0)("Name"))
        End If


    End Function

    ''' <summary>
    ''' Does the same lookup for the oldest layout, where the table is AimSource and ControlStrips
    ''' is joined on ID instead of Index.
    ''' </summary>
    Private Function getAimsV1(ByVal aimsid As Integer, _
        ByRef csid As Integer, _
        ByRef nam As String) As Boolean

        Dim daSource As OleDbDataAdapter
        Dim tbl As DataTable

        Dim sSQL As New Text.StringBuilder

        sSQL.Append("SELECT AimSource.ControlStripID, ControlStrips.Name")
        sSQL.Append(" FROM ControlStrips INNER JOIN AimSource ON ControlStrips.ID = AimSource.ControlStripID")
        sSQL.Append(" WHERE (AimSource.ID=" & aimsid.ToString & ")")

        daSource = New OleDb.OleDbDataAdapter(sSQL.ToString, OleDBSourcecn)
        tbl = New DataTable
        daSource.Fill(tbl)

        If tbl.Rows.Count > 0 Then
            csid = CInt(tbl.Rows(0)("ControlStripID"))
            nam = CStr(tbl.Rows(0)("Name"))
        End If


    End Function
    ''' <summary>
    ''' Copies every row of one table from source to target, matching columns by name and leaving
    ''' the target id column to the autonumber. When hIDs is given and sSourceIndex is empty, the
    ''' new IDs are tracked and stored in hIDs as old-to-new pairs. When sSourceIndex names a
    ''' column, that column's values are rewritten through hIDs instead. A row whose lookup raises
    ''' hashException is logged and skipped; other exceptions are logged and rethrown.
    ''' </summary>
    Private Function TableUpdate(ByVal sTableName As String, _
    ByRef hIDs As convHashTable, _
    ByVal sSourceIndex As String) As Boolean

        Dim daSource As New OleDbDataAdapter
        Dim daTarget As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim sTarget As String
        Dim rwT As DataRow
        Dim dc As DataColumn
        Dim ic As Integer
        Dim arRecIDS As New ArrayList
        Dim cb1 As OleDbCommandBuilder
        ' The same table name is read from both files, so the table must exist in each.
        sTarget = "Select * from " & sTableName

        daTarget.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        daTarget.Fill(newtbl)
        cb1 = New OleDbCommandBuilder(daTarget)
        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True


        daTarget.UpdateCommand = cb1.GetUpdateCommand
        daSource.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBSourcecn)
        Try
            ' If the source has no such table, the method returns False after releasing the
            ' adapters and tables.
            daSource.Fill(tbl)
        Catch ex As Exception
            daSource.Dispose()
            daTarget.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            Return False
        End Try

        ' This is tracking mode. Identity capture is attached only here, so a call that names an
        ' index column never records the table's own new IDs.
        If sSourceIndex = "" AndAlso Not hIDs Is Nothing Then
            'need to track new identities
            arID = New ArrayList
            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            ' The handler appends each new autonumber to arID in insert order, which matches the
            ' order the old IDs go into arRecIDS below.
            AddHandler daTarget.RowUpdated, AddressOf HandleRowUpdatedID

        End If

        Dim bFlg As Boolean = False
        For i As Integer = 0 To tbl.Rows.Count - 1
            rwT = newtbl.NewRow
            Try
                ' For each source column, the target columns are searched for a matching name.
                ' Source columns with no counterpart in the target are dropped.
                For ic = 0 To tbl.Columns.Count - 1
                    For Each dc In newtbl.Columns
                        ' The target id column is never written, so the database assigns it.
                        If dc.ColumnName.ToLower <> "id" Then
                            If dc.ColumnName = tbl.Columns(ic).ColumnName Then
                                ' Values in the index column are handled three ways: null stays
                                ' null, 0 stays 0 without a lookup, and any other value must be in
                                ' hIDs. For example, with hIDs mapping 12 to 340, a source value
                                ' of 12 becomes 340.
                                If tbl.Columns(ic).ColumnName.ToLower = sSourceIndex.ToLower Then
                                    If IsDBNull(tbl.Rows(i).Item(ic)) Then
                                        rwT(dc.ColumnName) = System.DBNull.Value
                                    Else
                                        If CInt(tbl.Rows(i).Item(ic)) = 0 Then
                                            rwT(dc.ColumnName) = 0
                                        Else
                                            rwT.Item(dc.ColumnName) = hIDs.Item(tbl.Rows(i).Item(ic))
                                        End If

                                    End If
                                Else

                                    If IsDBNull(tbl.Rows(i).Item(ic)) Then
                                        ' A null column named DateTime (matched
                                        ' case-insensitively) is stamped with the current time.
                                        ' Other nulls are simply not assigned.
                                        If String.Compare(dc.ColumnName, "datetime", True) = 0 Then
                                            rwT(dc.ColumnName) = Now
                                        End If
                                    Else

                                        rwT.Item(dc.ColumnName) = tbl.Rows(i).Item(ic)

                                    End If



                                End If

                                ' A source column matches at most one target column, so the inner
                                ' search stops at the first match.
                                Exit For
                            End If
                        End If


                    Next


                Next

            Catch hex As hashException
                _messages.Add(sTableName & ": " & hex.CustomMessage)

                ' The row is skipped entirely, including the old-ID record below, which keeps
                ' arRecIDS aligned with the rows actually added.
                Continue For
            Catch ex As Exception
                _messages.Add(sTableName & ": " & ex.Message)
                Throw
            End Try
            Try

                ' A constraint failure here is logged and rethrown, unlike the four-argument
                ' overload, which returns False.
                newtbl.Rows.Add(rwT)
            Catch ex As Exception
                _messages.Add(sTableName & ": " & ex.Message)
                Throw
            End Try
            If sSourceIndex = "" AndAlso Not hIDs Is Nothing Then
                ' The source table must have an id column whenever tracking is on.
                arRecIDS.Add(tbl.Rows(i).Item("id"))
            End If
        Next
        Try
            ' All collected rows are inserted in one Update, and RowUpdated fires once per row as
            ' it goes.
            daTarget.Update(newtbl)

        Catch dbex As Data.OleDb.OleDbException
            _messages.Add(sTableName & ": " & dbex.Message)
            ' This specific provider error code gets an extra hint in messages and returns False.
            ' The hint and the False return apply only to this code.
            If dbex.ErrorCode = &H80004005 Then
                _messages.Add(vbCrLf & "Verify data before updating: It may fix this problem.")
                Return False
            End If

        Catch ex As Exception
            _messages.Add(sTableName & ": " & ex.Message)
            Return False
        Finally
            daSource.Dispose()
            daTarget.Dispose()
            ' Pairs the i-th collected old ID with the i-th new ID. For example, old ids 7, 9 and
            ' 12 inserted as 101, 102 and 103 give 7→101, 9→102 and 12→103. This runs in Finally,
            ' so it also runs after a failed Update, using whatever IDs were captured.
            If sSourceIndex = "" AndAlso Not hIDs Is Nothing Then
                For i As Integer = 0 To arID.Count - 1
                    hIDs.Item(arRecIDS.Item(i)) = arID.Item(i)
                Next
                arID.Clear()
                cmdGetIdentityID.Dispose()
            End If
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Does the same copy as the three-argument overload, but also rewrites any column named in
    ''' parHashStruct through that entry's own map, so a table with several foreign keys converts in
    ''' one pass. The index column is checked before the list. A row that fails on Rows.Add returns
    ''' False here instead of rethrowing.
    ''' </summary>
    Private Function TableUpdate(ByVal sTableName As String, _
                  ByRef hIDs1 As convHashTable, _
                  ByVal sSourceIndex1 As String, _
                  ByVal parHashStruct As List(Of hashList)) As Boolean

        Dim daSource As New OleDbDataAdapter
        Dim daTarget As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim sTarget As String
        Dim rwT As DataRow
        Dim dc As DataColumn
        Dim ic As Integer
        Dim arRecIDS As New ArrayList
        Dim cb1 As OleDbCommandBuilder
        sTarget = "Select * from " & sTableName

        daTarget.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        daTarget.Fill(newtbl)
        cb1 = New OleDbCommandBuilder(daTarget)
        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True


        daTarget.UpdateCommand = cb1.GetUpdateCommand
        daSource.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBSourcecn)
        Try
            daSource.Fill(tbl)
        Catch ex As Exception
            daSource.Dispose()
            daTarget.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            Return False
        End Try

        If sSourceIndex1 = "" AndAlso Not hIDs1 Is Nothing Then
            'need to track new identities
            arID = New ArrayList
            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            AddHandler daTarget.RowUpdated, AddressOf HandleRowUpdatedID

        End If

        Dim bFlg As Boolean = False
        For i As Integer = 0 To tbl.Rows.Count - 1

            rwT = newtbl.NewRow
            Try
                For ic = 0 To tbl.Columns.Count - 1
                    For Each dc In newtbl.Columns

                        If dc.ColumnName.ToLower <> "id" Then
                            If dc.ColumnName = tbl.Columns(ic).ColumnName Then

                                ' The extra check on sSourceIndex1 stops an empty index name from
                                ' matching any column. Then only the parHashStruct list translates
                                ' keys.
                                If sSourceIndex1 <> "" AndAlso tbl.Columns(ic).ColumnName.ToLower = sSourceIndex1.ToLower Then

                                    If IsDBNull(tbl.Rows(i).Item(ic)) Then
                                        rwT(dc.ColumnName) = System.DBNull.Value
                                    Else
                                        If CInt(tbl.Rows(i).Item(ic)) = 0 Then
                                            rwT(dc.ColumnName) = 0
                                        Else
                                            rwT.Item(dc.ColumnName) = hIDs1.Item(tbl.Rows(i).Item(ic))
                                        End If

                                    End If
                                Else
                                    bFlg = False
                                    ' Field names are compared case-insensitively, and the first
                                    ' matching entry wins. Null and 0 are kept without a lookup,
                                    ' as for the index column.
                                    For Each hs1 As hashList In parHashStruct
                                        If tbl.Columns(ic).ColumnName.ToLower = hs1.field.ToLower Then
                                            bFlg = True
                                            If IsDBNull(tbl.Rows(i).Item(ic)) Then
                                                rwT(dc.ColumnName) = System.DBNull.Value
                                            Else
                                                If CInt(tbl.Rows(i).Item(ic)) = 0 Then
                                                    rwT(dc.ColumnName) = 0
                                                Else
                                                    rwT.Item(dc.ColumnName) = hs1.hashT.Item(tbl.Rows(i).Item(ic))
                                                End If

                                            End If
                                            Exit For
                                        End If
                                    Next

                                    ' Columns with no map are copied as they are. Unlike the
                                    ' three-argument overload, a null DateTime is not replaced by
                                    ' the current time.
                                    If Not bFlg Then
                                        rwT.Item(dc.ColumnName) = tbl.Rows(i).Item(ic)

                                    End If

                                End If

                                Exit For
                            End If
                        End If


                    Next


                Next


            Catch hex As hashException
                _messages.Add(sTableName & ": " & hex.CustomMessage)
                Continue For
            Catch ex As Exception
                _messages.Add(sTableName & ": " & ex.Message)
                Throw
            End Try
            Try

                newtbl.Rows.Add(rwT)
            Catch ex As Exception
                _messages.Add(sTableName & ": " & ex.Message)
                Return False
            End Try
            If sSourceIndex1 = "" AndAlso Not hIDs1 Is Nothing Then
                arRecIDS.Add(tbl.Rows(i).Item("id"))
            End If
        Next
        'if equipment index check for blank npr's.  Caused by conversion errors
        If sTableName.ToLower = "equipmentindex" Then
            ' This check runs over every row collected so far, just before the single Update that
            ' writes them.
            For i As Integer = 0 To newtbl.Rows.Count - 1
                If IsDBNull(newtbl.Rows(i).Item("NPR")) Then
                    newtbl.Rows(i).Item("NPR") = " "
                End If

            Next
        End If

        Try
            daTarget.Update(newtbl)

        Catch dbex As Data.OleDb.OleDbException
            _messages.Add(sTableName & ": " & dbex.Message)
            ' As in the other overload, this specific error code gets a hint and returns False.
            If dbex.ErrorCode = &H80004005 Then
                _messages.Add(vbCrLf & "Verify data before updating: It may fix this problem.")
                Return False
            End If

        Catch ex As Exception
            _messages.Add(sTableName & ": " & ex.Message)
            Return False
        Finally
            daSource.Dispose()
            daTarget.Dispose()
            If sSourceIndex1 = "" AndAlso Not hIDs1 Is Nothing Then
                For i As Integer = 0 To arID.Count - 1
                    ' Uses the same positional pairing of old and new IDs as the three-argument
                    ' overload, and it also runs from Finally.
                    hIDs1.Item(arRecIDS.Item(i)) = arID.Item(i)
                Next
                arID.Clear()
                cmdGetIdentityID.Dispose()
            End If
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Copies all rows of Version from source to target by exact column name, then deletes target
    ''' rows whose TableName is null. Any error raised by the delete is ignored, and the connection
    ''' is still closed.
    ''' </summary>
    Private Function VersionUpdate() As Boolean

        Dim daSource As New OleDbDataAdapter
        Dim daTarget As OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim sTarget As String
        Dim rwT As DataRow
        Dim dc1, dc2 As DataColumn
        Dim cbTarget As OleDbCommandBuilder
        Dim cmd1 As OleDb.OleDbCommand

        sTarget = "Version"
        daTarget = New OleDbDataAdapter
        daTarget.SelectCommand = New OleDb.OleDbCommand("Select * from " & sTarget, OleDBTargetcn)
        daTarget.Fill(newtbl)
        cbTarget = New OleDbCommandBuilder(daTarget)
        cbTarget.QuotePrefix = "["
        cbTarget.QuoteSuffix = "]"
        cbTarget.SetAllValues = True

        daTarget.UpdateCommand = cbTarget.GetUpdateCommand
        daSource.SelectCommand = New OleDb.OleDbCommand("Select * from " & sTarget, OleDBSourcecn)
        Try
            daSource.Fill(tbl)
        Catch ex As Exception
            daSource.Dispose()
            daTarget.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            Return False
        End Try


        Dim bFlg As Boolean = False
        For i As Integer = 0 To tbl.Rows.Count - 1

            rwT = newtbl.NewRow
            Try
                For Each dc1 In tbl.Columns

                    For Each dc2 In newtbl.Columns


                        If dc2.ColumnName = dc1.ColumnName Then
                            ' Every matching column is copied, including nulls and any id column.
                            rwT.Item(dc2.ColumnName) = tbl.Rows(i).Item(dc1)
                        End If

                    Next


                Next

            Catch ex As Exception
                _messages.Add(newtbl.TableName & ": " & ex.Message)
                Return False
            End Try
            Try

                newtbl.Rows.Add(rwT)
            Catch ex As Exception
                _messages.Add(newtbl.TableName & ": " & ex.Message)
                Return False
            End Try

        Next
        Try
            daTarget.Update(newtbl)
        Catch ex As Exception
            _messages.Add(newtbl.TableName & ": " & ex.Message)
            Return False
        Finally
            daSource.Dispose()
            daTarget.Dispose()

        End Try

        ' Uses Jet's DELETE * syntax. The connection is opened explicitly because ExecuteNonQuery
        ' does not open it.
        cmd1 = New OleDb.OleDbCommand("DELETE * FROM Version WHERE TableName is null", OleDBTargetcn)
        OleDBTargetcn.Open()
        Try
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            OleDBTargetcn.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Converts the oldest offsets layout, where one ReferenceOffsets row holds OffsetR1 to
    ''' OffsetB5. Each such row becomes a RefOffsetsSource header plus one ReferenceOffsets row per
    ''' step. Headers are inserted first with their new IDs captured, and step rows then find their
    ''' header in arID by position. When hOffSetID is given, it receives the old-to-new header IDs.
    ''' </summary>
    Private Function convOffsets(ByRef hOffSetID As convHashTable) As Boolean

        Dim currCStrip As Integer
        Dim iSteps, iResultSteps As Integer
        Dim arNewIDs As ArrayList
        Dim arOldIDs As ArrayList
        Dim rowIndex As Integer
        Dim cb, cb1 As OleDbCommandBuilder
        Dim cstripRows As Boolean
        Dim sSQL As String
        Dim usdasource, usdatarget, usdareportA As New OleDbDataAdapter
        Dim sTarget As String
        Dim dtSource As New DataTable
        Dim dtTarget, dtTargetA As New DataTable

        ' The same table name supplies the wide rows in the source and receives the step rows in
        ' the target.
        sSQL = "SELECT * FROM ReferenceOffsets;"
        sTarget = "SELECT * FROM RefOffsetsSource;"

        usdatarget.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBTargetcn)
        usdatarget.Fill(dtTargetA)
        cb = New OleDbCommandBuilder(usdatarget)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.SetAllValues = True


        usdatarget.UpdateCommand = cb.GetUpdateCommand
        usdareportA.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        usdareportA.Fill(dtTarget)
        cb1 = New OleDbCommandBuilder(usdareportA)

        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True
        usdareportA.UpdateCommand = cb1.GetUpdateCommand

        usdasource.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBSourcecn)
        Try
            usdasource.Fill(dtSource)
        Catch ex As Exception
            usdasource.Dispose()
            usdatarget.Dispose()
            usdareportA.Dispose()
            dtSource.Dispose()
            dtTargetA.Dispose()
            dtTarget.Dispose()

            Return False
        End Try
        arOldIDs = New ArrayList
        If hOffSetID IsNot Nothing Then


            'need to track new identities
            arID = New ArrayList

            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            ' Only the header adapter captures identities. The step inserts through usdatarget do
            ' not add to arID.
            AddHandler usdareportA.RowUpdated, AddressOf HandleRowUpdatedID


        End If
        For Each rwtypeSource As DataRow In dtSource.Rows


            Dim dr As DataRow = dtTarget.NewRow

            Try
                ' A null date becomes DateTime.MinValue, and a null control strip or variant ID
                ' becomes 0, so every source row yields exactly one header.
                If Not IsDBNull(rwtypeSource.Item("DateTime")) Then _
                dr("DateTime") = rwtypeSource.Item("DateTime") Else _
                dr("DateTime") = DateTime.MinValue

                If Not IsDBNull(rwtypeSource.Item("ControlStripID")) Then _
                dr("ControlStripID") = rwtypeSource.Item("ControlStripID") Else _
                dr("ControlStripID") = 0

                If Not IsDBNull(rwtypeSource.Item("VariantID")) Then _
                dr("VariantID") = rwtypeSource.Item("VariantID") Else _
                dr("VariantID") = 0

                dr("Code") = rwtypeSource.Item("Code")
            Catch exp As Exception
                ' A missing column shows a message and stops the conversion before anything is
                ' written.
                MessageBox.Show("This file is invalid" & vbCrLf & exp.Message, _
                "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

            dtTarget.Rows.Add(dr)
            If hOffSetID IsNot Nothing Then
                arOldIDs.Add(rwtypeSource.Item("id"))
            End If
        Next
        Try
            ' Headers are written before the step rows so that arID already holds their new IDs.
            usdareportA.Update(dtTarget)
        Catch ex As Exception
            MessageBox.Show("Error converting file" & vbCrLf & ex.Message, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        rowIndex = 0

        For Each dr As DataRow In dtSource.Rows
            If Not IsDBNull(dr("ControlStripID")) Then
                ' Step counts are fetched only when the control strip changes from the previous
                ' row. currCStrip starts at 0, so leading rows with strip 0 keep a count of 0.
                If currCStrip <> CInt(dr("ControlStripID")) Then
                    currCStrip = CInt(dr("ControlStripID"))

                    GetCSSpecs(OleDBTargetcn.ConnectionString, _
                                currCStrip, iSteps, iResultSteps)
                End If
            Else 'invalid data
                MessageBox.Show("Invalid data", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Its header was written all the same, so its new ID is passed over.
                rowIndex += 1
                Continue For
            End If
            ' rowIndex pairs this source row with the header inserted for it. This relies on there
            ' being one header per source row, in the same order.
            Dim newID As Integer = CInt(arID.Item(rowIndex))
            Dim drA As DataRow = dtTargetA.NewRow
            ' Step 1 is always attempted, and each further step needs a higher input count. The
            ' count is used unreduced here, so 3 inputs attempt steps 1 to 4, and any count of 4
            ' or more stops at step 5. A step whose three offsets are all null is not added.
            If TransposeOffs(dr, drA, 1, newID) Then
                dtTargetA.Rows.Add(drA)
            End If

            If iSteps > 0 Then
                Dim drA2 As DataRow = dtTargetA.NewRow
                If TransposeOffs(dr, drA2, 2, newID) Then
                    dtTargetA.Rows.Add(drA2)
                End If

            End If
            If iSteps > 1 Then
                Dim drA3 As DataRow = dtTargetA.NewRow
                If TransposeOffs(dr, drA3, 3, newID) Then
                    dtTargetA.Rows.Add(drA3)
                End If

            End If
            If iSteps > 2 Then
                Dim drA4 As DataRow = dtTargetA.NewRow
                If TransposeOffs(dr, drA4, 4, newID) Then
                    dtTargetA.Rows.Add(drA4)
                End If

            End If
            If iSteps > 3 Then
                Dim drA5 As DataRow = dtTargetA.NewRow
                If TransposeOffs(dr, drA5, 5, newID) Then
                    dtTargetA.Rows.Add(drA5)
                End If

            End If

            rowIndex += 1
        Next
        Try
            ' A failure here shows the message. The headers are already in the file, and the map
            ' is not filled.
            usdatarget.Update(dtTargetA)
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
                       "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try


        usdasource.Dispose()
        usdatarget.Dispose()
        usdareportA.Dispose()
        dtSource.Dispose()
        dtTargetA.Dispose()
        dtTarget.Dispose()

        ' The map is filled only after both Updates have succeeded.
        If hOffSetID IsNot Nothing Then
            For i As Integer = 0 To arID.Count - 1
                hOffSetID.Item(arOldIDs.Item(i)) = arID.Item(i)
            Next
            arID.Clear()
            cmdGetIdentityID.Dispose()
        End If
        Return True

    End Function

    ''' <summary>
    ''' Fills one step row from the columns OffsetR, OffsetG and OffsetB with the step number
    ''' appended, and links it to the header given by index. Returns True only when at least one of
    ''' the three was non-null, so empty steps are not written.
    ''' </summary>
    Private Function TransposeOffs(ByVal dr As DataRow, _
    ByRef newrow As DataRow, _
    ByVal item As Integer, _
    ByVal index As Integer) As Boolean

        Dim flg As Boolean = False

        newrow("RefOffsetsSourceid") = index
        newrow("Step") = item

        If Not IsDBNull(dr("OffsetR" & item.ToString)) Then
            newrow("Red") = dr("OffsetR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("OffsetG" & item.ToString)) Then
            newrow("Green") = dr("OffsetG" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("OffsetB" & item.ToString)) Then
            newrow("Blue") = dr("OffsetB" & item.ToString)
            flg = True
        End If

        Return flg

    End Function

    ''' <summary>
    ''' Converts the oldest reference strip layout the same way. RefStripsSource headers are
    ''' inserted with their IDs captured, then per-step ReferenceStrips rows are built from RefR,
    ''' RefG and RefB with the step number appended. dtResultsSource here holds the target
    ''' ReferenceStrips step table. DateTime and ControlStripID are copied as they are.
    ''' </summary>
    Private Function convRefStrips(ByRef hRefID As convHashTable) As Boolean

        Dim iSteps, iResultSteps, rowIndex As Integer
        Dim x, y, currCStrip As Integer
        Dim arNewIDs As ArrayList
        Dim arOldIDs As ArrayList
        Dim cb, cb1 As OleDbCommandBuilder
        Dim cstripRows As Boolean
        Dim usdasource, usdatarget, usdareport As New OleDbDataAdapter
        Dim dtSource As New DataTable
        Dim dtTarget, dtResultsSource As New DataTable
        Dim sSQL, sTarget As String

        sSQL = "SELECT * FROM ReferenceStrips;"
        sTarget = "SELECT * FROM RefStripsSource;"
        usdatarget.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBTargetcn)
        usdatarget.Fill(dtResultsSource)
        cb = New OleDbCommandBuilder(usdatarget)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.SetAllValues = True


        usdatarget.UpdateCommand = cb.GetUpdateCommand
        usdareport.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBTargetcn)
        usdareport.Fill(dtTarget)
        cb1 = New OleDbCommandBuilder(usdareport)

        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True
        usdareport.UpdateCommand = cb1.GetUpdateCommand

        usdasource.SelectCommand = New OleDb.OleDbCommand(sSQL, OleDBSourcecn)
        Try
            usdasource.Fill(dtSource)
        Catch ex As Exception
            usdasource.Dispose()
            usdatarget.Dispose()
            usdareport.Dispose()
            dtSource.Dispose()
            dtResultsSource.Dispose()
            dtTarget.Dispose()
            Return False
        End Try
        arOldIDs = New ArrayList


        If hRefID IsNot Nothing Then


            'need to track new identities
            arID = New ArrayList

            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            AddHandler usdareport.RowUpdated, AddressOf HandleRowUpdatedID


        End If

        For Each rwtypeSource As DataRow In dtSource.Rows


            Dim dr As DataRow = dtTarget.NewRow
            Try
                ' Unlike convOffsets, nulls are not replaced here, so a null ControlStripID makes
                ' the CInt in the step loop below throw.
                dr("DateTime") = rwtypeSource.Item("DateTime")

                dr("ControlStripID") = rwtypeSource.Item("ControlStripID")

                dr("Code") = rwtypeSource.Item("Code")
            Catch exp As Exception
                MessageBox.Show("This file is invalid" & vbCrLf & exp.Message, _
                "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

            dtTarget.Rows.Add(dr)
            If hRefID IsNot Nothing Then
                arOldIDs.Add(CInt(rwtypeSource.Item("id")))
            End If
        Next
        ' This call has no Try around it, so a failing header insert throws to the caller.
        usdareport.Update(dtTarget)
        rowIndex = 0
        For Each dr As DataRow In dtSource.Rows
            If currCStrip <> CInt(dr("ControlStripID")) Then

                'get number of steps
                currCStrip = CInt(dr("ControlStripID"))

                ' The input count minus one gives the number of extra steps. For example, 3 inputs
                ' give 2, so steps 1 to 3 are written. At most 5 steps are written.
                GetCSSpecs(OleDBTargetcn.ConnectionString, currCStrip, iSteps)
                iSteps -= 1
            End If
            Dim rs As Integer
            Dim drA As DataRow = dtResultsSource.NewRow
            ' Reads the new header ID by position, so this needs one inserted header per source
            ' row, in order.
            rs = CInt(arID.Item(rowIndex))
            If TransposeRefs(dr, drA, 1, rs) Then
                dtResultsSource.Rows.Add(drA)
            End If
            If iSteps > 0 Then
                Dim drA2 As DataRow = dtResultsSource.NewRow
                If TransposeRefs(dr, drA2, 2, rs) Then
                    dtResultsSource.Rows.Add(drA2)
                End If

            End If
            If iSteps > 1 Then
                Dim drA3 As DataRow = dtResultsSource.NewRow
                If TransposeRefs(dr, drA3, 3, rs) Then
                    dtResultsSource.Rows.Add(drA3)
                End If

            End If
            If iSteps > 2 Then
                Dim drA4 As DataRow = dtResultsSource.NewRow
                If TransposeRefs(dr, drA4, 4, rs) Then
                    dtResultsSource.Rows.Add(drA4)
                End If

            End If
            If iSteps > 3 Then
                Dim drA5 As DataRow = dtResultsSource.NewRow
                If TransposeRefs(dr, drA5, 5, CInt(arID.Item(rowIndex))) Then
                    dtResultsSource.Rows.Add(drA5)
                End If

            End If

            rowIndex += 1
        Next
        usdatarget.Update(dtResultsSource)

        usdasource.Dispose()
        usdatarget.Dispose()
        usdareport.Dispose()
        dtSource.Dispose()
        dtResultsSource.Dispose()
        dtTarget.Dispose()

        If hRefID IsNot Nothing Then

            For i As Integer = 0 To arID.Count - 1
                ' Maps each old reference id to the new header ID; convAims reads this map for
                ' ReferenceStripID.
                hRefID.Item(arOldIDs.Item(i)) = arID.Item(i)
            Next

            arID.Clear()
            cmdGetIdentityID.Dispose()
        End If

        Return True

    End Function

    ''' <summary>
    ''' Fills one reference step from RefR, RefG and RefB with the step number appended, and links
    ''' it to the header given by index. Returns True when any of the three is non-null.
    ''' </summary>
    Private Function TransposeRefs(ByVal dr As DataRow, _
    ByRef newrow As DataRow, _
    ByVal item As Integer, _
    ByVal index As Integer) As Boolean

        Dim flg As Boolean = False

        newrow("RefStripsSourceid") = index
        newrow("Step") = item

        If Not IsDBNull(dr("RefR" & item.ToString)) Then
            newrow("Red") = dr("RefR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("RefG" & item.ToString)) Then
            flg = True
            newrow("Green") = dr("RefG" & item.ToString)
        End If

        If Not IsDBNull(dr("RefB" & item.ToString)) Then
            flg = True
            newrow("Blue") = dr("RefB" & item.ToString)
        End If

        Return flg

    End Function

    ''' <summary>
    ''' Counts the input and result steps defined for a control strip in the target database. It
    ''' uses a connection of its own built from the target connection string, which leaves the
    ''' shared target connection alone. The counts come back through ByRef arguments, and callers
    ''' ignore the Boolean result.
    ''' </summary>
    Private Function GetCSSpecs( _
     ByVal myConnString As String, _
     ByVal CStripID As Integer, _
     ByRef InputSteps As Integer, _
     ByRef ResultSteps As Integer) As Boolean

        Using dbCStrip As New OleDbConnection(myConnString)

            dbCStrip.Open()
            Dim sSQL As String
            Dim scRec As OleDbCommand
            sSQL = "SELECT count(*)  FROM ProcessInputs" & _
            " WHERE ProcessInputs.ControlStripID=" & CStripID
            scRec = New OleDbCommand(sSQL, dbCStrip)

            ' A strip with no ProcessInputs rows gives 0.
            InputSteps = CInt(scRec.ExecuteScalar)
            scRec.Dispose()
            ' 07/05/2004
            sSQL = "SELECT count(*)  FROM ProcessResults" & _
            " WHERE ProcessResults.ControlStripID=" & CStripID
            scRec = New OleDbCommand(sSQL, dbCStrip)

            ResultSteps = CInt(scRec.ExecuteScalar)
            scRec.Dispose()

            dbCStrip.Close()
        End Using
    End Function

    ''' <summary>
    ''' Input-only variant of GetCSSpecs, used where result steps are not needed.
    ''' </summary>
    Private Function GetCSSpecs( _
    ByVal myConnString As String, _
    ByVal CStripID As Integer, _
    ByRef InputSteps As Integer) As Boolean

        Using dbCStrip As New OleDbConnection(myConnString)

            dbCStrip.Open()
            Dim sSQL As String
            Dim scRec As OleDbCommand
            sSQL = "SELECT count(*)  FROM ProcessInputs" & _
            " WHERE ProcessInputs.ControlStripID=" & CStripID
            scRec = New OleDbCommand(sSQL, dbCStrip)

            InputSteps = CInt(scRec.ExecuteScalar)
            scRec.Dispose()
            dbCStrip.Close()
        End Using
    End Function

#Region "history"
    ''' <summary>
    ''' Converts history from the oldest layout. Each MonitorSource and MonitorResults row joined to
    ''' its aim becomes a ResultsSource header. Its readings then go to Results and its calculated
    ''' values to Calculations, one row per step. hRefTable is cleared and then filled with
    ''' MonitorResults IDs mapped to new header IDs, while equipment and aim IDs are translated
    ''' through hEquipSource and hAimsSource.
    ''' </summary>
    Private Function convResultsV1(ByRef hRefTable As convHashTable, _
       ByVal hAimsSource As convHashTable, _
       ByVal hEquipSource As convHashTable) As Boolean

        Dim dtSource As New DataTable

        Dim ccAim As Integer = 0
        Dim i, ic, rowIndex, currCStrip, iSteps, iResultSteps As Integer
        Dim dtResultsSource, dtResults, dtCalcs As New DataTable
        Dim arOldIDs As New ArrayList
        Dim bAim, bFlg As Boolean
        Dim cb, cb1, cb2 As OleDbCommandBuilder

        ' The map is cleared first so that leftover entries cannot be paired with the new IDs.
        hRefTable.Clear()

        Using daSource As New OleDbDataAdapter

            ' The joined tables share column names, so the provider qualifies the duplicates as
            ' table.column. That is why the ID is read below as Monitorresults.id.
            daSource.SelectCommand = New OleDb.OleDbCommand("SELECT MonitorSource.*, MonitorResults.*, AimSource.ControlStripID" & _
            " FROM (MonitorSource INNER JOIN (AimSource INNER JOIN Aims ON AimSource.ID = Aims.AimSourceID) ON MonitorSource.AimID = Aims.ID) INNER JOIN MonitorResults ON MonitorSource.MonitorID = MonitorResults.ID", OleDBSourcecn)
            daSource.Fill(dtSource)

        End Using

        Dim usdatarget As New OleDbDataAdapter
        Dim sTargetResultsSource As String = "SELECT * FROM ResultsSource;"

        usdatarget.SelectCommand = New OleDb.OleDbCommand(sTargetResultsSource, OleDBTargetcn)

        cb = New OleDbCommandBuilder(usdatarget)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.SetAllValues = True
        'need to track new identities
        arID = New ArrayList

        cmdGetIdentityID = New OleDbCommand
        cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
        cmdGetIdentityID.Connection = OleDBTargetcn

        ' The handler is attached before Fill. Fill does not raise RowUpdated, so only the inserts
        ' made by Update are captured.
        AddHandler usdatarget.RowUpdated, AddressOf HandleRowUpdatedID

        usdatarget.UpdateCommand = cb.GetUpdateCommand
        Try
            usdatarget.Fill(dtResultsSource)
        Catch ex As Exception
            dtSource.Dispose()
            dtResults.Dispose()
            dtResultsSource.Dispose()
            Return False
        End Try


        Dim usdareport As New OleDbDataAdapter
        Dim sTargetResults As String = "SELECT * FROM Results;"
        usdareport.SelectCommand = New OleDb.OleDbCommand(sTargetResults, OleDBTargetcn)


        cb2 = New OleDbCommandBuilder(usdareport)

        cb2.QuotePrefix = "["
        cb2.QuoteSuffix = "]"
        cb2.SetAllValues = True
        usdareport.UpdateCommand = cb2.GetUpdateCommand
        usdareport.Fill(dtResults)


        Dim usdCalcs As New OleDbDataAdapter
        Dim sCalcTable As String = "SELECT * FROM Calculations;"

        usdCalcs.SelectCommand = New OleDb.OleDbCommand(sCalcTable, OleDBTargetcn)

        cb1 = New OleDbCommandBuilder(usdCalcs)

        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True
        usdCalcs.UpdateCommand = cb1.GetUpdateCommand
        usdCalcs.Fill(dtCalcs)

        'catch for v 1.3
        If dtSource.Columns.Contains("AimID") Then
            ' AimID is the older column name and AimsSourceID the newer. With neither present, the
            ' history cannot be mapped, so nothing is written.
            bAim = True
        ElseIf dtSource.Columns.Contains("AimsSourceID") Then
            bAim = False
        Else
            MessageBox.Show("Cannot update", "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


        ' Half the row count, rounded by CInt to the nearest even number on .5. For example, 5
        ' rows give 2, 3 rows give 2 and 1 row gives 0. With one row the 65 percent status is
        ' never raised, because the counter starts at 1.
        Dim onePercent As Integer = CInt(dtSource.Rows.Count / 2)
        Dim rwbyData As Integer = 0

        For Each rwSource As DataRow In dtSource.Rows

            Dim drNew As DataRow = dtResultsSource.NewRow
            Try
                drNew.Item("DateTime") = rwSource.Item("DateTime")

                ' An unmapped equipment or aim ID makes the lookup throw. The message box then
                ' reports the file as invalid and the conversion stops before any header is
                ' written.
                drNew.Item("EquipmentID") = hEquipSource.Item(rwSource.Item("EquipmentID"))
                If bAim Then
                    drNew.Item("AimsSourceID") = hAimsSource.Item(rwSource.Item("AimID"))
                Else
                    drNew.Item("AimsSourceID") = hAimsSource.Item(rwSource.Item("AimsSourceID"))
                End If

                If Not IsDBNull(rwSource.Item("Comment")) Then
                    drNew.Item("Comment") = rwSource.Item("Comment")
                End If

                drNew.Item("Status") = rwSource.Item("Status")
                drNew.Item("Score") = rwSource.Item("Score")
                ' DateTimeEntered exists only in some source versions, and it maps to DateEntered
                ' in the target.
                If dtSource.Columns.Contains("DateTimeEntered") Then
                    If Not IsDBNull(rwSource.Item("DateTimeEntered")) Then _
                    drNew.Item("DateEntered") = rwSource.Item("DateTimeEntered")
                End If
                If Not IsDBNull(rwSource.Item("DateSent")) Then
                    drNew.Item("DateSent") = rwSource.Item("DateSent")
                End If
                ' Old IDs are recorded only for rows that were fully built, so their order matches
                ' the headers inserted below.
                arOldIDs.Add(CInt(rwSource.Item("Monitorresults.id")))
            Catch exp As Exception
                MessageBox.Show("This file is invalid" & vbCrLf & exp.Message, _
              "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try


            dtResultsSource.Rows.Add(drNew)

        Next
        ' Inserts all headers, capturing one new ID per row in arID. The loop below indexes arID
        ' by rowIndex.
        usdatarget.Update(dtResultsSource)

        For i = 0 To arID.Count - 1

            hRefTable(arOldIDs.Item(i)) = arID.Item(i)
        Next

        rowIndex = 0
        RaiseEvent Status(60, "Converting history...")

        For Each rwSource As DataRow In dtSource.Rows
            rwbyData += 1
            If rwbyData = onePercent Then
                RaiseEvent Status(65, "Converting history...")
            End If

            If currCStrip <> CInt(rwSource("ControlStripID")) Then

                currCStrip = CInt(rwSource("ControlStripID"))

                GetCSSpecs(OleDBTargetcn.ConnectionString, currCStrip, _
                iSteps, iResultSteps)

                ' Readings use the input steps and calculations use the result steps, each minus
                ' one. For example, 4 inputs and 2 results write readings for steps 1 to 4 and
                ' calculations for steps 1 and 2, with a limit of 6 steps for each.
                iSteps -= 1
                iResultSteps -= 1
            End If

            Dim drRes As DataRow = dtResults.NewRow
            ' Step 1 of both readings and calculations is always attempted. It is added only when
            ' at least one of its values is non-null.
            If TransposeResultsReadings(rwSource, drRes, _
            1, CInt(arID.Item(rowIndex))) Then
                dtResults.Rows.Add(drRes)
            End If

            Dim drCalc As DataRow = dtCalcs.NewRow
            If TransposeResultsCalcs(rwSource, drCalc, _
            1, CInt(arID.Item(rowIndex))) Then
                dtCalcs.Rows.Add(drCalc)
            End If


            If iSteps > 0 Then
                Dim drRes2 As DataRow = dtResults.NewRow
                If TransposeResultsReadings(rwSource, drRes2, _
                2, CInt(arID.Item(rowIndex))) Then
                    dtResults.Rows.Add(drRes2)
                End If

            End If

            If iResultSteps > 0 Then
                Dim drCalc2 As DataRow = dtCalcs.NewRow
                If TransposeResultsCalcs(rwSource, drCalc2, _
                2, CInt(arID.Item(rowIndex))) Then
                    dtCalcs.Rows.Add(drCalc2)
                End If

            End If

            If iSteps > 1 Then
                Dim drRes3 As DataRow = dtResults.NewRow
                If TransposeResultsReadings(rwSource, drRes3, _
                3, CInt(arID.Item(rowIndex))) Then
                    dtResults.Rows.Add(drRes3)
                End If

            End If

            If iResultSteps > 1 Then
                Dim drCalc3 As DataRow = dtCalcs.NewRow
                If TransposeResultsCalcs(rwSource, drCalc3, _
                3, CInt(arID.Item(rowIndex))) Then
                    dtCalcs.Rows.Add(drCalc3)
                End If

            End If


            If iSteps > 2 Then
                Dim drRes4 As DataRow = dtResults.NewRow
                If TransposeResultsReadings(rwSource, drRes4, _
                4, CInt(arID.Item(rowIndex))) Then
                    dtResults.Rows.Add(drRes4)
                End If

            End If

            If iResultSteps > 2 Then
                Dim drCalc4 As DataRow = dtCalcs.NewRow
                If TransposeResultsCalcs(rwSource, drCalc4, _
                4, CInt(arID.Item(rowIndex))) Then
                    dtCalcs.Rows.Add(drCalc4)
                End If

            End If

            If iSteps > 3 Then
                Dim drRes5 As DataRow = dtResults.NewRow
                If TransposeResultsReadings(rwSource, drRes5, _
                5, CInt(arID.Item(rowIndex))) Then
                    dtResults.Rows.Add(drRes5)
                End If

            End If

            If iResultSteps > 3 Then
                Dim drCalc5 As DataRow = dtCalcs.NewRow
                If TransposeResultsCalcs(rwSource, drCalc5, _
                5, CInt(arID.Item(rowIndex))) Then
                    dtCalcs.Rows.Add(drCalc5)
                End If

            End If

            If iSteps > 4 Then
                Dim drRes6 As DataRow = dtResults.NewRow
                If TransposeResultsReadings(rwSource, drRes6, _
                6, CInt(arID.Item(rowIndex))) Then
                    dtResults.Rows.Add(drRes6)
                End If

            End If

            If iResultSteps > 4 Then
                Dim drCalc6 As DataRow = dtCalcs.NewRow
                If TransposeResultsCalcs(rwSource, drCalc6, _
                6, CInt(arID.Item(rowIndex))) Then
                    dtCalcs.Rows.Add(drCalc6)
                End If

            End If


            rowIndex = rowIndex + 1
        Next

        RaiseEvent Status(70, "Converting history....")

        ' Step rows are written only after every source row has been transposed, and readings are
        ' written before calculations.
        usdareport.Update(dtResults)

        usdCalcs.Update(dtCalcs)

        usdareport.Dispose()
        usdCalcs.Dispose()
        dtSource.Dispose()
        dtResults.Dispose()
        dtResultsSource.Dispose()

        Return True
    End Function
    ''' <summary>
    ''' Copies the C and D result triples for one step into CRed to DBlue, linked to the header
    ''' given by index. Returns True when any of the six values was non-null.
    ''' </summary>
    Private Function TransposeResultsCalcs(ByVal dr As DataRow, _
    ByRef newrow As DataRow, _
    ByVal item As Integer, _
    ByVal index As Integer) As Boolean

        Dim flg As Boolean = False

        newrow("ResultsSourceid") = index
        newrow("Step") = item

        If Not IsDBNull(dr("CResultR" & item.ToString)) Then
            newrow("CRed") = dr("CResultR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("CResultG" & item.ToString)) Then
            newrow("CGreen") = dr("CResultG" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("CResultB" & item.ToString)) Then
            newrow("CBlue") = dr("CResultB" & item.ToString)
            flg = True
        End If

        If Not IsDBNull(dr("DResultR" & item.ToString)) Then
            newrow("DRed") = dr("DResultR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("DResultG" & item.ToString)) Then
            newrow("DGreen") = dr("DResultG" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("DResultB" & item.ToString)) Then
            newrow("DBlue") = dr("DResultB" & item.ToString)
            flg = True
        End If

        Return flg

    End Function
    ''' <summary>
    ''' Copies the RResult triple for one step into RRed, RGreen and RBlue. Returns True when any of
    ''' the three was non-null.
    ''' </summary>
    Private Function TransposeResultsReadings(ByVal dr As DataRow, _
     ByRef newrow As DataRow, _
     ByVal item As Integer, _
     ByVal index As Integer) As Boolean

        Dim flg As Boolean = False
        newrow("ResultsSourceid") = index
        newrow("Step") = item
        If Not IsDBNull(dr("RResultR" & item.ToString)) Then
            newrow("RRed") = dr("RResultR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("RResultG" & item.ToString)) Then
            newrow("RGreen") = dr("RResultG" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("RResultB" & item.ToString)) Then
            newrow("RBlue") = dr("RResultB" & item.ToString)
            flg = True
        End If
        Return flg
    End Function

#End Region
#Region "Equipment"
    ''' <summary>
    ''' Copies Equipment from source to target by matching column names. AimsSourceId is set from
    ''' whichever of AimID or AimsSourceID the source has, and new IDs are tracked into hIDs when it
    ''' is given. A source with neither column shows a message and returns False before any insert.
    ''' </summary>
    Private Function convEquipment(ByRef hIDs As convHashTable) As Boolean

        Dim daSource As New OleDbDataAdapter
        Dim daTarget As New OleDbDataAdapter
        Dim tbl As New DataTable
        Dim newtbl As New DataTable
        Dim tmpTbl As New DataTable
        Dim sTarget, sSource As String
        Dim rwT As DataRow
        Dim dc As DataColumn
        Dim cb1 As OleDbCommandBuilder
        Dim arRecIDS As New ArrayList
        Dim chAims As Boolean
        sSource = "SELECT * FROM Equipment;"
        sTarget = "SELECT * FROM Equipment;"
        daTarget.SelectCommand = New OleDb.OleDbCommand(sSource, OleDBTargetcn)
        daTarget.Fill(newtbl)
        cb1 = New OleDbCommandBuilder(daTarget)
        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True

        daTarget.UpdateCommand = cb1.GetUpdateCommand
        daSource.SelectCommand = New OleDb.OleDbCommand(sTarget, OleDBSourcecn)
        Try
            daSource.Fill(tbl)
            daTarget.Fill(newtbl)
        Catch ex As Exception
            daSource.Dispose()
            daTarget.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            tmpTbl.Dispose()
            Return False
        End Try


        If Not hIDs Is Nothing Then
            'need to track new identities
            arID = New ArrayList

            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            AddHandler daTarget.RowUpdated, AddressOf HandleRowUpdatedID

        End If
        If tbl.Columns.Contains("AimID") Then
            chAims = True
        ElseIf tbl.Columns.Contains("AimsSourceID") Then
            chAims = False
        Else
            MessageBox.Show("Cannot update", "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End If
        For Each rwT In tbl.Rows
            Dim rwN As DataRow = newtbl.NewRow

            For Each dc In newtbl.Columns
                ' The target id column is skipped so the autonumber is assigned, and target
                ' columns that are missing from the source are left unset.
                If dc.ColumnName.ToLower <> "id" AndAlso tbl.Columns.Contains(dc.ColumnName) Then
                    rwN(dc.ColumnName) = rwT(dc.ColumnName)

                End If
            Next

            If chAims Then
                rwN("AimsSourceId") = rwT("AimID")
            Else
                rwN("AimsSourceId") = rwT("AimsSourceID")

            End If

            newtbl.Rows.Add(rwN)

            If Not hIDs Is Nothing Then
                arRecIDS.Add(rwT("id"))
            End If
        Next

        Try
            ' A failing Update returns False without adding anything to messages.
            daTarget.Update(newtbl)


        Catch ex As Exception
            Return False
        Finally
            daSource.Dispose()
            daTarget.Dispose()
            tbl.Dispose()
            newtbl.Dispose()
            tmpTbl.Dispose()
        End Try
        ' The tables have been disposed by this point. The pairing uses only arID and arRecIDS.
        If Not hIDs Is Nothing Then
            For i As Integer = 0 To arID.Count - 1
                hIDs.Item(arRecIDS.Item(i)) = arID.Item(i)
            Next

            arID.Clear()
            cmdGetIdentityID.Dispose()
        End If

        Return True

    End Function

#End Region
#Region "Aims v 2.0"
    ''' <summary>
    ''' Copies AimsSource rows from a 2.x source and rewrites ReferenceStripID, ReferenceOffsetID
    ''' and AdjustmentID through the maps built earlier. It records old-to-new AimsSource IDs in
    ''' hIDs for the aims, index and history steps.
    ''' </summary>
    Private Function convAimsSourceV2(ByRef hIDs As convHashTable, _
  ByVal hRefIDs As convHashTable, ByVal hOffsIDs As convHashTable, ByVal hAdjFactors As convHashTable) As Boolean


        Dim dtSource As New DataTable
        Dim daSourceCopy As New OleDbDataAdapter
        Dim rwTarget As New DataTable
        Dim dtTargetA As New DataTable


        Dim sTargetAimsSource As String = "SELECT * FROM AimsSource;"
        Dim usdatarget As New OleDbDataAdapter

        usdatarget.SelectCommand = New OleDb.OleDbCommand(sTargetAimsSource, OleDBTargetcn)
        usdatarget.Fill(rwTarget)
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(usdatarget)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.SetAllValues = True

        usdatarget.UpdateCommand = cb.GetUpdateCommand
        ' The same adapter is pointed at the same query again to fill dtTargetA, which is the
        ' table actually inserted. rwTarget was filled only to build the update command.
        usdatarget.SelectCommand = New OleDb.OleDbCommand(sTargetAimsSource, OleDBTargetcn)
        usdatarget.Fill(dtTargetA)


        Dim cb1 As New OleDbCommandBuilder(usdatarget)

        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True

        daSourceCopy.SelectCommand = New OleDb.OleDbCommand(sTargetAimsSource, OleDBSourcecn)
        Try

            daSourceCopy.Fill(dtSource)

        Catch ex As Exception
            daSourceCopy.Dispose()
            usdatarget.Dispose()
            usdatarget.Dispose()
            dtSource.Dispose()
            rwTarget.Dispose()
            dtTargetA.Dispose()
            Return False

        End Try
        Dim oldIDs As New ArrayList
        If Not hIDs Is Nothing Then
            'need to track new identities
            arID = New ArrayList

            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            AddHandler usdatarget.RowUpdated, AddressOf HandleRowUpdatedID


        End If
        Dim rowIndex As Integer
        For Each rwtypeSource As DataRow In dtSource.Rows

            Dim dr As DataRow = dtTargetA.NewRow
            Try
                dr("DateTime") = rwtypeSource.Item("DateTime")

                dr("Code") = rwtypeSource.Item("Code")
                dr("Aim") = rwtypeSource.Item("Aim")
                If Not IsDBNull(rwtypeSource.Item("ExpiryDate")) Then _
                dr("ExpiryDate") = rwtypeSource.Item("ExpiryDate")

                dr("ControlStripID") = rwtypeSource.Item("ControlStripID")
                If Not IsDBNull(rwtypeSource.Item("ReferenceStripID")) Then
                    ' A null reference strip shows a warning and stores 0 instead of stopping the
                    ' conversion.
                    dr("ReferenceStripID") = hRefIDs.Item(rwtypeSource.Item("ReferenceStripID"))
                Else
                    MessageBox.Show("Invalid reference strip setting for code: " & CStr(rwtypeSource.Item("Code")), "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dr("ReferenceStripID") = 0


                End If

                If Not IsDBNull(rwtypeSource.Item("ControlVariantID")) Then _
                dr("ControlVariantID") = rwtypeSource.Item("ControlVariantID")
                If Not IsDBNull(rwtypeSource.Item("ReferenceOffsetID")) Then
                    ' 0 means no offset and is not looked up, so the column then stays unset.
                    If CInt(rwtypeSource.Item("ReferenceOffsetID")) <> 0 Then
                        dr("ReferenceOffsetID") = hOffsIDs.Item(rwtypeSource.Item("ReferenceOffsetID"))
                    End If
                End If
                ' AdjustmentID exists only in newer sources. The column check keeps older sources
                ' from failing here.
                If dtSource.Columns.Contains("AdjustmentID") AndAlso Not IsDBNull(rwtypeSource.Item("AdjustmentID")) Then
                    If CInt(rwtypeSource.Item("AdjustmentID")) <> 0 Then
                        dr("AdjustmentID") = hAdjFactors.Item(rwtypeSource.Item("AdjustmentID"))
                    End If

                End If

            Catch exp As Exception
                MessageBox.Show("This file is invalid" & vbCrLf & exp.Message, _
                "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The exception is rethrown so that UpgradeV2's handler reports it and returns
                ' False.
                Throw
            End Try
            dtTargetA.Rows.Add(dr)

            ' The id is read by position, which keeps oldIDs in insert order for the pairing
            ' below.
            oldIDs.Add(dtSource.Rows(rowIndex).Item("id"))
            rowIndex += 1
        Next
        usdatarget.Update(dtTargetA)


        If Not hIDs Is Nothing Then
            For i As Integer = 0 To arID.Count - 1
                hIDs.Item(oldIDs.Item(i)) = arID.Item(i)
            Next
            arID.Clear()
            cmdGetIdentityID.Dispose()
        End If

        Return True
    End Function
#End Region
#Region "Aims Pre v 2.0"
    ''' <summary>
    ''' Converts the oldest aims layout, where Aims rows with wide AimR, AimG and AimB columns join
    ''' to an AimSource row. Each joined row becomes an AimsSource header in the target, with Aim
    ''' taken from the code, and hIDs maps each Aims.id to the new header ID. Step rows then go to
    ''' the target Aims table. hIDs must not be Nothing, because the step loop reads it.
    ''' </summary>
    Private Function convAims(ByRef hIDs As convHashTable, _
    ByVal hRefIDs As convHashTable, ByVal hOffsIDs As convHashTable) As Boolean

        Dim i, ic, rowIndex, currCStrip, iSteps, iResultSteps As Integer
        Dim dtTypeSource As New DataTable
        Dim daSourceCopy As OleDbDataAdapter
        Dim rwTarget, dtTargetA As New DataTable


        Dim sTargetAims, sTargetAimsSource, sSource As String

        Dim usdatarget, usdareportA As OleDbDataAdapter

        sTargetAims = "SELECT * FROM Aims;"
        sTargetAimsSource = "SELECT * FROM AimsSource;"
        sSource = "SELECT  Aims.*, AimSource.* FROM AimSource INNER JOIN Aims ON AimSource.ID = Aims.AimSourceID;"
        usdatarget = New OleDbDataAdapter

        usdatarget.SelectCommand = New OleDb.OleDbCommand(sTargetAims, OleDBTargetcn)
        usdatarget.Fill(rwTarget)
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(usdatarget)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.SetAllValues = True

        usdatarget.UpdateCommand = cb.GetUpdateCommand

        usdareportA = New OleDbDataAdapter
        usdareportA.SelectCommand = New OleDb.OleDbCommand(sTargetAimsSource, OleDBTargetcn)
        usdareportA.Fill(dtTargetA)


        Dim cb1 As New OleDbCommandBuilder(usdareportA)

        cb1.QuotePrefix = "["
        cb1.QuoteSuffix = "]"
        cb1.SetAllValues = True
        usdareportA.UpdateCommand = cb1.GetUpdateCommand

        daSourceCopy = New OleDbDataAdapter
        daSourceCopy.SelectCommand = New OleDb.OleDbCommand(sSource, OleDBSourcecn)
        Try


            daSourceCopy.Fill(dtTypeSource)

        Catch ex As Exception
            daSourceCopy.Dispose()
            usdatarget.Dispose()
            usdareportA.Dispose()
            dtTypeSource.Dispose()
            rwTarget.Dispose()
            dtTargetA.Dispose()
            Return False

        End Try
        Dim oldIDs As New ArrayList
        Dim arNewIDs As ArrayList
        If Not hIDs Is Nothing Then
            'need to track new identities
            arID = New ArrayList

            cmdGetIdentityID = New OleDbCommand
            cmdGetIdentityID.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityID.Connection = OleDBTargetcn

            AddHandler usdareportA.RowUpdated, AddressOf HandleRowUpdatedID


        End If
        rowIndex = 0
        For Each rwtypeSource As DataRow In dtTypeSource.Rows


            Dim dr As DataRow = dtTargetA.NewRow
            Try
                dr("DateTime") = rwtypeSource.Item("Aims.DateTime")

                dr("Code") = rwtypeSource.Item("Aims.Code")
                ' This layout has no separate aim name, so both Code and Aim take the code.
                dr("Aim") = rwtypeSource.Item("Aims.Code")
                If Not IsDBNull(rwtypeSource.Item("ExpiryDate")) Then _
                dr("ExpiryDate") = rwtypeSource.Item("ExpiryDate")

                dr("ControlStripID") = rwtypeSource.Item("ControlStripID")
                If Not IsDBNull(rwtypeSource.Item("ReferenceStripID")) Then
                    dr("ReferenceStripID") = hRefIDs.Item(rwtypeSource.Item("ReferenceStripID"))
                Else
                    MessageBox.Show("Invalid reference strip setting for code: " & CStr(rwtypeSource.Item("Aims.Code")), "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dr("ReferenceStripID") = 0


                End If

                If Not IsDBNull(rwtypeSource.Item("ControlVariantID")) Then _
                dr("ControlVariantID") = rwtypeSource.Item("ControlVariantID")
                ' A missing or zero offset is stored as 0 here, whereas convAimsSourceV2 leaves it
                ' unset.
                If Not IsDBNull(rwtypeSource.Item("ReferenceOffsetID")) AndAlso CInt(rwtypeSource.Item("ReferenceOffsetID")) <> 0 Then
                    dr("ReferenceOffsetID") = hOffsIDs.Item(rwtypeSource.Item("ReferenceOffsetID"))
                Else
                    dr("ReferenceOffsetID") = 0
                End If
            Catch exp As Exception
                MessageBox.Show("This file is invalid" & vbCrLf & exp.Message, _
                "Conversion error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            dtTargetA.Rows.Add(dr)

            oldIDs.Add(dtTypeSource.Rows(rowIndex).Item("Aims.id"))
            rowIndex += 1
        Next
        ' Identity capture is attached only to the header adapter, so the step inserts below do
        ' not add to arID.
        usdareportA.Update(dtTargetA)


        If Not hIDs Is Nothing Then
            For i = 0 To arID.Count - 1
                hIDs.Item(oldIDs.Item(i)) = arID.Item(i)
            Next
            arID.Clear()
            cmdGetIdentityID.Dispose()
        End If


        rowIndex = 0
        For Each rwAim As DataRow In dtTypeSource.Rows
            ' The step count is cached per control strip, as in the other step splitters. A
            ' leading strip 0 keeps a count of 0, so only step 1 is attempted for it.
            If currCStrip <> CInt(rwAim("ControlStripID")) Then

                'get number of steps
                currCStrip = CInt(rwAim("ControlStripID"))

                GetCSSpecs(OleDBTargetcn.ConnectionString, _
                currCStrip, iSteps)
                iSteps -= 1


            End If
            ' The header ID comes from the map, looked up by the old Aims.id, rather than by
            ' position.
            Dim x As Integer = CInt(hIDs.Item(CInt(rwAim("Aims.id"))))
            Dim drA As DataRow = rwTarget.NewRow
            ' Step 1 is always attempted, and further steps need more inputs. For example, 3
            ' inputs give an iSteps of 2, so steps 1 to 3 are tried, with a limit of 6.
            If TransposeAims(rwAim, drA, 1, x) Then
                rwTarget.Rows.Add(drA)
            End If
            If iSteps > 0 Then
                Dim drA2 As DataRow = rwTarget.NewRow
                If TransposeAims(rwAim, drA2, 2, x) Then
                    rwTarget.Rows.Add(drA2)
                End If

            End If
            If iSteps > 1 Then
                Dim drA3 As DataRow = rwTarget.NewRow
                If TransposeAims(rwAim, drA3, 3, x) Then
                    rwTarget.Rows.Add(drA3)
                End If

            End If
            If iSteps > 2 Then
                Dim drA4 As DataRow = rwTarget.NewRow
                If TransposeAims(rwAim, drA4, 4, x) Then
                    rwTarget.Rows.Add(drA4)
                End If

            End If
            If iSteps > 3 Then
                Dim drA5 As DataRow = rwTarget.NewRow
                If TransposeAims(rwAim, drA5, 5, x) Then
                    rwTarget.Rows.Add(drA5)
                End If

            End If
            If iSteps > 4 Then
                Dim drA6 As DataRow = rwTarget.NewRow
                If TransposeAims(rwAim, drA6, 6, x) Then
                    rwTarget.Rows.Add(drA6)
                End If

            End If
            rowIndex += 1
            ' Update runs once per source row. Rows already inserted are no longer in the Added
            ' state, so each call inserts only the rows just added.
            usdatarget.Update(rwTarget)

        Next
        daSourceCopy.Dispose()
        usdatarget.Dispose()
        usdareportA.Dispose()
        dtTypeSource.Dispose()
        rwTarget.Dispose()
        dtTargetA.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Fills one aim step from AimR, AimG and AimB with the step number appended, and links it to
    ''' the header given by index. flg starts as Boolean's default False, so True means at least one
    ''' of the values was non-null.
    ''' </summary>
    Private Function TransposeAims(ByVal dr As DataRow, _
    ByRef newrow As DataRow, _
    ByVal item As Integer, _
        ByVal index As Integer) As Boolean
        Dim flg As Boolean

        newrow("AimsSourceid") = index
        newrow("Step") = item

        If Not IsDBNull(dr("AimR" & item.ToString)) Then
            newrow("Red") = dr("AimR" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("AimG" & item.ToString)) Then
            newrow("Green") = dr("AimG" & item.ToString)
            flg = True
        End If
        If Not IsDBNull(dr("AimB" & item.ToString)) Then
            newrow("Blue") = dr("AimB" & item.ToString)
            flg = True
        End If
        Return flg
    End Function
#End Region


    Private Property hashAimsSourceID() As convHashTable
        Get
            Return _hashAimsSourceID
        End Get
        Set(ByVal Value As convHashTable)
            _hashAimsSourceID = Value
        End Set
    End Property

    Private Property hashFactors() As convHashTable
        Get
            Return _hashFactors
        End Get
        Set(ByVal Value As convHashTable)
            _hashFactors = Value
        End Set
    End Property

    Private Property hashRefs() As convHashTable
        Get
            Return _hashRefs
        End Get
        Set(ByVal Value As convHashTable)
            _hashRefs = Value
        End Set
    End Property

    Private Property hashResultsSource() As convHashTable
        Get
            Return _hashResultsSource
        End Get
        Set(ByVal Value As convHashTable)
            _hashResultsSource = Value
        End Set
    End Property

    Private Property hashEquipmentID() As convHashTable
        Get
            Return _hashEquipmentID
        End Get
        Set(ByVal Value As convHashTable)
            _hashEquipmentID = Value
        End Set
    End Property

    Public Property hashAdjustment() As convHashTable
        Get
            Return _hashAdjustment
        End Get
        Set(ByVal Value As convHashTable)
            _hashAdjustment = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after each row the adapter writes. For a successful insert, it reads the autonumber
    ''' just created on the target connection, stores it in the row's ID, appends it to arID and
    ''' accepts the row so that it is not written again.
    ''' </summary>
    Private Sub HandleRowUpdatedID(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso _
          e.StatementType = StatementType.Insert Then
            'Get the Autonumber and store it in the row's ID.
            e.Row("ID") = Integer.Parse(cmdGetIdentityID.ExecuteScalar().ToString)

            ' The value is parsed from the text of the scalar result, which must be a whole
            ' number.
            iID = CInt(e.Row("ID"))

            arID.Add(iID)

            ' Commit changes to this row within the DataTable.
            e.Row.AcceptChanges()
        End If

    End Sub 'HandleRowUpdatedID

    ''' <summary>
    ''' Receives a progress value between 10 and 100 and the text of the current stage.
    ''' </summary>
    Public Delegate Sub StatusEventHandler(ByVal iPercent As Integer, ByVal sMessage As String)
    'used for V2.0 conversions

    Public Structure hashList
        ''' <summary>
        ''' Pairs a column name with the map used to translate that column's values in the
        ''' four-argument TableUpdate.
        ''' </summary>
        Dim hashT As convHashTable
        Dim field As String

    End Structure
End Class
