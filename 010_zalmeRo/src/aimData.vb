''' <summary>
''' Each ListView row carries an integer source id and a string next to its display text. aimData
''' keeps the item being worked on in Shared fields, so the whole application has one copy: its
''' identifiers, the tables loaded for it, and defaults for expiry, npr, the reference flag and the
''' adjustment. clear resets most of this state, setting expiry one year from the current local time
''' and reference to True. Setting variantID also fills variantName from the control strip types
''' read from the settings file.
''' </summary>
Public Class myListViewItem
    Inherits ListViewItem

    Private _id As Integer
    Property aimsSourceID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property

    Private _npr As String
    Property NPR() As String
        Get
            Return _npr
        End Get
        Set(ByVal Value As String)
            _npr = Value
        End Set
    End Property

End Class


Public Class aimData
    'dit beschrijft de ENE
    'de ene kan in een OFS zitten, maar ook in individuele metingen
    Public Shared aim As String
    Public Shared code As String
    Public Shared csName As String
    Private Shared _csid As Integer
    Public Shared refID As Integer
    Public Shared ofsID As Integer
    Public Shared ofsTable As DataTable
    Public Shared aimsSourceID As Integer
    Public Shared aimTable As DataTable
    Private Shared _refTable As DataTable
    Private Shared _variantID As Integer
    Private Shared _variantName As String

    ''' <summary>
    ''' Resets the fields for a new item, but refTable, the variant fields, adjTable and
    ''' aimCalcTable keep their previous values.
    ''' </summary>
    Public Shared Sub clear()
        aim = ""
        code = ""
        csName = ""
        csid = 0
        refID = 0
        ofsID = 0
        ofsTable = Nothing
        aimsSourceID = 0
        aimTable = Nothing

        expiryDate = Now.AddYears(1)
        npr = ""
        reference = True
        ' adjustmentID is nullable, so Nothing leaves it with no value rather than zero.
        adjustmentID = Nothing
    End Sub
    Public Shared Property csid() As Integer
        Get
            Return _csid
        End Get
        Set(ByVal Value As Integer)
            _csid = Value
        End Set
    End Property

    Public Shared Property refTable() As DataTable
        Get
            Return _refTable
        End Get
        Set(ByVal Value As DataTable)
            _refTable = Value
        End Set
    End Property

    Public Shared Property variantID() As Integer
        Get
            Return _variantID
        End Get
        'all of this is used when working on a CS types, not for aims.
        Set(ByVal Value As Integer)
            _variantID = Value
            ' Only a positive id triggers a lookup, and zero or a negative id blanks the name.
            If _variantID > 0 Then
                Dim cs As New QCControlStrips.ControlStrips.CSTypes(pubSettings.FileName)
                variantName = cs.VariantName(_variantID)
                cs = Nothing
            Else
                variantName = ""
            End If
        End Set
    End Property

    Public Shared Property variantName() As String
        Get
            ' A Nothing backing field also equals "" in this comparison, so the getter returns an
            ' empty string instead of Nothing.
            If _variantName = "" Then
                Return ""
            Else
                Return _variantName
            End If
        End Get
        Set(ByVal Value As String)
            _variantName = Value
        End Set
    End Property

    Public Shared expiryDate As DateTime
    Public Shared npr As String
    Public Shared reference As Boolean
    Public Shared adjustmentID As Integer?

    Public Shared adjTable As DataTable
    Public Shared aimCalcTable As DataTable
End Class
