Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsVariants
    Inherits Global.System.Data.DataSet

    Private tableControlStripVariants As ControlStripVariantsDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsVariants"
        Me.tableControlStripVariants = New ControlStripVariantsDataTable
        MyBase.Tables.Add(Me.tableControlStripVariants)
    End Sub

    Public ReadOnly Property ControlStripVariants() As ControlStripVariantsDataTable
        Get
            Return Me.tableControlStripVariants
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ControlStripVariantsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ControlStripVariants"
            Dim columnID As Global.System.Data.DataColumn = MyBase.Columns.Add("ID", GetType(Integer))
            MyBase.Columns.Add("ControlStripID", GetType(Integer))
            MyBase.Columns.Add("Index", GetType(Integer))
            MyBase.Columns.Add("Name", GetType(String)).MaxLength = 20
            MyBase.Columns.Add("Sort", GetType(Integer))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {columnID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ControlStripVariantsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ControlStripVariantsRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ControlStripVariantsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Index() As Integer
            Get
                Try 
                    Return CType(Me("Index"),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index' in table 'ControlStripVariants' is DBNull.", e)
                End Try
            End Get
            Set
                Me("Index") = value
            End Set
        End Property
    End Class
End Class
