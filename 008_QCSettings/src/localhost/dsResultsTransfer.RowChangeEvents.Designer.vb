Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Public Partial Class dsResultsTransfer
        Inherits System.Data.DataSet
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        Partial Public Class ResultsSourceIDsRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' DebuggerNonUserCode makes the debugger step over these members by default.
            ''' Breakpoints placed inside them may be skipped unless Just My Code is turned off.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsidNull() As Boolean
                ' True only for a stored DBNull. A stored zero counts as a value, not as null.
                Return Me.IsNull(Me.tableResultsSourceIDs.idColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetidNull()
                ' Stores DBNull.Value, the DataSet's marker for an empty cell. If the column
                ' disallows nulls, DataRow rejects the write with NoNullAllowedException.
                Me(Me.tableResultsSourceIDs.idColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Partial Public Class AimsSourceIDsRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' Holds the row's table already typed, so the column accessors below avoid a cast on
            ''' every call.
            ''' </summary>
            Private tableAimsSourceIDs As AimsSourceIDsDataTable
            
            ''' <summary>
            ''' Friend keeps construction inside this assembly, so outside code gets rows through
            ''' the table rather than with New.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                ' A DataRowBuilder comes only from the DataTable's own row-creation path. Rows of
                ' this type therefore always belong to a table and cannot be built free-standing.
                MyBase.New(rb)
                ' The cast is done once, when the row is built, and every column lookup reuses it.
                ' If the builder hands over a row belonging to a different table type, CType
                ' throws here and no row is created.
                Me.tableAimsSourceIDs = CType(Me.Table,AimsSourceIDsDataTable)
            End Sub
            
            ''' <summary>
            ''' Reading an empty id throws instead of returning zero. Zero stays a real id and is
            ''' never mistaken for "no value".
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    Try 
                        ' A DBNull cell cannot be cast to Integer, so CType raises
                        ' InvalidCastException here. Call IsidNull first whenever the column may
                        ' be empty.
                        Return CType(Me(Me.tableAimsSourceIDs.idColumn),Integer)
                    Catch e As System.InvalidCastException
                        ' Every InvalidCastException from the read is reported as
                        ' StrongTypingException. The original exception is kept as the inner
                        ' exception, so the underlying cause still reaches the caller.
                        Throw New System.Data.StrongTypingException("The value for column 'id' in table 'AimsSourceIDs' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' An Integer can never represent null, so this setter cannot clear the cell.
                    ' Use SetidNull for that. The write goes through the DataRow indexer, which
                    ' applies the column's type and constraint checks.
                    Me(Me.tableAimsSourceIDs.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsidNull() As Boolean
                ' Guard for the id getter. When this returns True, reading id throws
                ' StrongTypingException.
                Return Me.IsNull(Me.tableAimsSourceIDs.idColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetidNull()
                ' The only way to empty the id cell, because the Integer setter cannot pass null.
                ' The write fails if the column is not nullable.
                Me(Me.tableAimsSourceIDs.idColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ResultsSourceRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The row and action are captured once, when the event is raised. Handlers see exactly
            ''' what the table reported, and the properties give no way to swap them.
            ''' </summary>
            Private eventRow As ResultsSourceRow
            
            ''' <summary>
            ''' Tells the handler what happened to the row, such as Add, Change, Delete or Commit,
            ''' so a single handler can branch on the kind of change.
            ''' </summary>
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' No argument is checked. A Nothing row is stored as given and comes back out of Row
            ''' unchanged.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ResultsSourceRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            ''' <summary>
            ''' This returns the live row, not a copy. Edits a handler makes through it land in the
            ''' DataSet.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ResultsSourceRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            ''' <summary>
            ''' Read-only, so every handler subscribed to the same event sees the same action value.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ResultsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As ResultsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a ResultsRow with its change action. Like every event class here, it only
            ''' stores the two values and validates nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ResultsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ResultsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class CalculationsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As CalculationsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a CalculationsRow with its change action. The stored row is the live row, so
            ''' handler edits reach the table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As CalculationsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As CalculationsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AimsNewRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As AimsNewRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an AimsNewRow with its change action. Row and Action cannot change after
            ''' construction.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As AimsNewRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As AimsNewRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AimsSourceRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As AimsSourceRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an AimsSourceRow with its change action and performs no checks on either
            ''' argument.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As AimsSourceRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As AimsSourceRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class RefStripsSourceRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As RefStripsSourceRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a RefStripsSourceRow with its change action. A Nothing row passes through
            ''' untouched.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As RefStripsSourceRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As RefStripsSourceRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ReferenceStripsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As ReferenceStripsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a ReferenceStripsRow with its change action. Handlers should branch on Action
            ''' before reading the row's columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ReferenceStripsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ReferenceStripsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class RefOffsetsSourceRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As RefOffsetsSourceRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a RefOffsetsSourceRow with its change action, stored once and exposed
            ''' read-only.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As RefOffsetsSourceRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As RefOffsetsSourceRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ReferenceOffsetsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As ReferenceOffsetsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a ReferenceOffsetsRow with its change action. The row is shared, not copied.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ReferenceOffsetsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ReferenceOffsetsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AdjustmentSourceRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As AdjustmentSourceRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an AdjustmentSourceRow with its change action and leaves validation to the
            ''' caller.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As AdjustmentSourceRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As AdjustmentSourceRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AdjustmentFactorsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As AdjustmentFactorsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an AdjustmentFactorsRow with its change action. Both values stay fixed for the
            ''' life of the event.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As AdjustmentFactorsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As AdjustmentFactorsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class equipmentRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As equipmentRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an equipmentRow with its change action. The lower-case type name must match
            ''' exactly wherever the handler delegate refers to it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As equipmentRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As equipmentRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ResultsSourceIDsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As ResultsSourceIDsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs a ResultsSourceIDsRow with its change action. Handlers reading id from that
            ''' row should guard with IsidNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ResultsSourceIDsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ResultsSourceIDsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AimsSourceIDsRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As AimsSourceIDsRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Pairs an AimsSourceIDsRow with its change action. Reading id from a row whose cell
            ''' is empty throws StrongTypingException, so check IsidNull first.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As AimsSourceIDsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As AimsSourceIDsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub AdjustmentFactorsRowChangeEventHandler(ByVal sender As Object, ByVal e As AdjustmentFactorsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub AdjustmentSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As AdjustmentSourceRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub AimsNewRowChangeEventHandler(ByVal sender As Object, ByVal e As AimsNewRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub AimsSourceIDsRowChangeEventHandler(ByVal sender As Object, ByVal e As AimsSourceIDsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub AimsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As AimsSourceRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub CalculationsRowChangeEventHandler(ByVal sender As Object, ByVal e As CalculationsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub equipmentRowChangeEventHandler(ByVal sender As Object, ByVal e As equipmentRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub RefOffsetsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As RefOffsetsSourceRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub RefStripsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As RefStripsSourceRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub ReferenceOffsetsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReferenceOffsetsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub ReferenceStripsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReferenceStripsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub ResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultsRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub ResultsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultsSourceRowChangeEvent)
        
        '''<summary>
        '''Row event handler
        '''</summary>
        Public Delegate Sub ResultsSourceIDsRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultsSourceIDsRowChangeEvent)
    End Class
End Namespace
