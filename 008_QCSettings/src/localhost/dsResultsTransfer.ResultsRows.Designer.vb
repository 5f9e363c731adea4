Option Strict Off
Option Explicit On


Namespace localhost
Partial Public Class dsResultsTransfer
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AimsSourceIDsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' The event's backing delegate is tested so that no event argument object is built
            ' when nothing is subscribed.
            If (Not (Me.AimsSourceIDsRowChangingEvent) Is Nothing) Then
                ' e.Row must be an AimsSourceIDsRow, or the cast throws InvalidCastException
                ' before any handler runs.
                RaiseEvent AimsSourceIDsRowChanging(Me, New AimsSourceIDsRowChangeEvent(CType(e.Row,AimsSourceIDsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AimsSourceIDsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AimsSourceIDsRowDeleted(Me, New AimsSourceIDsRowChangeEvent(CType(e.Row,AimsSourceIDsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AimsSourceIDsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AimsSourceIDsRowDeleting(Me, New AimsSourceIDsRowChangeEvent(CType(e.Row,AimsSourceIDsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAimsSourceIDsRow(ByVal row As AimsSourceIDsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table inside a web service contract: any
        ''' number of XML Schema elements, then one required diffgram element, plus two fixed
        ''' attributes naming the dataset namespace and the table type. As a side effect it adds the
        ''' dataset schema to xs unless a copy with the same bytes is already held there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' This new dataset is created only to read its namespace and its serializable schema.
            ' It is neither returned nor kept.
            Dim ds As dsResultsTransfer = New dsResultsTransfer()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the schema part be left out or
            ' repeated without limit.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates these elements only where a matching schema is known and
            ' lets the rest through.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram element must occur exactly once, since MaxOccurs keeps its default of
            ' one.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue pins the attribute, so a document that names a different dataset
            ' namespace does not match this type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AimsSourceIDsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas under the same target namespace can clash, so the byte comparison runs
            ' only when xs already holds that namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once and reused against every candidate. Only s2 is refilled
                    ' for each schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each write so that bytes from a longer earlier
                        ' schema do not trail after the new one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different length cannot be copies of each other, so the
                        ' byte-by-byte pass is skipped for them.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because the writes above left their
                            ' positions at the end.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Each test reads one byte from each stream, so both positions advance
                            ' together and stay aligned.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' Returning here leaves xs unchanged, so a schema already present
                                ' is not added a second time.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closing in Finally releases both streams even when writing a schema throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace is new to xs or no held schema matched, and it
            ' registers the dataset schema in xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResultsSourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableResultsSource As ResultsSourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResultsSource = CType(Me.Table,ResultsSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                ' This column has no null handling, so a DBNull here surfaces as a plain
                ' InvalidCastException from CType, not as a StrongTypingException. LabDetailsID,
                ' EquipmentID, AimsSourceID, DateTime, DTString and LabSourceID behave the same
                ' way.
                Return CType(Me(Me.tableResultsSource.idColumn),Integer)
            End Get
            Set
                Me(Me.tableResultsSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableResultsSource.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResultsSource.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EquipmentID() As Integer
            Get
                Return CType(Me(Me.tableResultsSource.EquipmentIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResultsSource.EquipmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimsSourceID() As Integer
            Get
                Return CType(Me(Me.tableResultsSource.AimsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResultsSource.AimsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Return CType(Me(Me.tableResultsSource.DateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableResultsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                ' A DBNull value fails the cast, and the InvalidCastException is rethrown as a
                ' StrongTypingException naming the column and table. Call IsCommentNull first when
                ' the value may be missing. Every getter below that has this Try block follows the
                ' same rule.
                Try 
                    Return CType(Me(Me.tableResultsSource.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning through the row indexer runs the table's column checks and change
                ' events. A missing value can only be stored through SetCommentNull, because this
                ' setter takes a String.
                Me(Me.tableResultsSource.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResultsSource.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSource.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResultsSource.ScoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSource.ScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateEntered() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResultsSource.DateEnteredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateEntered' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSource.DateEnteredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateSent() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResultsSource.DateSentColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateSent' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSource.DateSentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hidden() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResultsSource.HiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hidden' in table 'ResultsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSource.HiddenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DTString() As String
            Get
                Return CType(Me(Me.tableResultsSource.DTStringColumn),String)
            End Get
            Set
                Me(Me.tableResultsSource.DTStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableResultsSource.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResultsSource.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            ' DBNull is how a DataRow stores a missing value. After this call the Comment getter
            ' throws until a new value is assigned.
            Me(Me.tableResultsSource.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableResultsSource.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScoreNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.ScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScoreNull()
            Me(Me.tableResultsSource.ScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateEnteredNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.DateEnteredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateEnteredNull()
            Me(Me.tableResultsSource.DateEnteredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateSentNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.DateSentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateSentNull()
            Me(Me.tableResultsSource.DateSentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHiddenNull() As Boolean
            Return Me.IsNull(Me.tableResultsSource.HiddenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHiddenNull()
            Me(Me.tableResultsSource.HiddenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetResultsRows() As ResultsRow()
            ' When the dataset has no relation of this name, an empty array is returned instead of
            ' Nothing, so callers can loop over the result without a null check.
            If (Me.Table.ChildRelations("FK_Results_ResultsSource") Is Nothing) Then
                ' An upper bound of -1 gives an array of length 0.
                Return New ResultsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Results_ResultsSource")),ResultsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCalculationsRows() As CalculationsRow()
            ' This uses the same pattern as GetResultsRows: a missing
            ' FK_Calculations_ResultsSource relation yields an empty array, not Nothing.
            If (Me.Table.ChildRelations("FK_Calculations_ResultsSource") Is Nothing) Then
                Return New CalculationsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Calculations_ResultsSource")),CalculationsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableResults As ResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResults = CType(Me.Table,ResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableResults.idColumn),Integer)
            End Get
            Set
                Me(Me.tableResults.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultsSourceID() As Integer
            Get
                Return CType(Me(Me.tableResults.ResultsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResults.ResultsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RDensity() As Short
            Get
                Try 
                    ' RDensity is stored as Short, so only values from -32768 to 32767 fit. RRed,
                    ' RGreen, RBlue and ProcessStep have the same range, and so do the C and D
                    ' columns of Calculations.
                    Return CType(Me(Me.tableResults.RDensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RDensity' in table 'Results' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResults.RDensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RRed() As Short
            Get
                Try 
                    Return CType(Me(Me.tableResults.RRedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRed' in table 'Results' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResults.RRedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RGreen() As Short
            Get
                Try 
                    Return CType(Me(Me.tableResults.RGreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RGreen' in table 'Results' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResults.RGreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RBlue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableResults.RBlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RBlue' in table 'Results' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResults.RBlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableResults.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResults.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableResults.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableResults.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Short
            Get
                Return CType(Me(Me.tableResults.ProcessStepColumn),Short)
            End Get
            Set
                Me(Me.tableResults.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultsSourceRow() As ResultsSourceRow
            Get
                ' GetParentRow follows FK_Results_ResultsSource from this row's key values to the
                ' ResultsSource row that matches. It returns Nothing when no parent matches.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Results_ResultsSource")),ResultsSourceRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's foreign key columns,
                ' so assigning a parent changes those columns.
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Results_ResultsSource"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRDensityNull() As Boolean
            Return Me.IsNull(Me.tableResults.RDensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRDensityNull()
            ' After this call the RDensity getter throws StrongTypingException until a new value
            ' is assigned. The other Set...Null methods behave the same way for their columns.
            Me(Me.tableResults.RDensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRRedNull() As Boolean
            Return Me.IsNull(Me.tableResults.RRedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRRedNull()
            Me(Me.tableResults.RRedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRGreenNull() As Boolean
            Return Me.IsNull(Me.tableResults.RGreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRGreenNull()
            Me(Me.tableResults.RGreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRBlueNull() As Boolean
            Return Me.IsNull(Me.tableResults.RBlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRBlueNull()
            Me(Me.tableResults.RBlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CalculationsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is cached for the same reason as in ResultsSourceRow: each property
            ' below reads its column through it without a cast.
            Me.tableCalculations = CType(Me.Table,CalculationsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableCalculations.idColumn),Integer)
            End Get
            Set
                Me(Me.tableCalculations.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultsSourceID() As Integer
            Get
                Return CType(Me(Me.tableCalculations.ResultsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableCalculations.ResultsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CDensity() As Short
            Get
                Try 
                    ' A missing CDensity, like every C and D value in this row, surfaces as a
                    ' StrongTypingException. Check IsCDensityNull before reading.
                    Return CType(Me(Me.tableCalculations.CDensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CDensity' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.CDensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CRed() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.CRedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRed' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.CRedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGreen() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.CGreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGreen' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.CGreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CBlue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.CBlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBlue' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.CBlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DDensity() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.DDensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DDensity' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.DDensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DRed() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.DRedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DRed' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.DRedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DGreen() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.DGreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DGreen' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.DGreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBlue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalculations.DBlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBlue' in table 'Calculations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalculations.DBlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableCalculations.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableCalculations.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableCalculations.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableCalculations.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Short
            Get
                Return CType(Me(Me.tableCalculations.ProcessStepColumn),Short)
            End Get
            Set
                Me(Me.tableCalculations.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultsSourceRow() As ResultsSourceRow
            Get
                ' The parent is looked up through FK_Calculations_ResultsSource instead of the
                ' Results relation, so this gives Nothing when no ResultsSource row matches this
                ' row's keys.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Calculations_ResultsSource")),ResultsSourceRow)
            End Get
            Set
                ' Assigning a parent here rewrites this row's foreign key columns for
                ' FK_Calculations_ResultsSource.
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Calculations_ResultsSource"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCDensityNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.CDensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCDensityNull()
            Me(Me.tableCalculations.CDensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCRedNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.CRedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCRedNull()
            Me(Me.tableCalculations.CRedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGreenNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.CGreenColumn)
        End Function
        
    End Class
    
End Class
End Namespace
