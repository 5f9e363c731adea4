Public Class hashException
    Inherits Exception


    Private _customMessage As String = "Invalid record"
    Public Property CustomMessage() As String
        Get
            Return _customMessage
        End Get
        Set(ByVal value As String)
            _customMessage = value
        End Set
    End Property

    ''' <summary>
    ''' The text goes only to CustomMessage; the base Message keeps the framework default.
    ''' </summary>
    Public Sub New(ByVal message As String)
        Me.CustomMessage = message

    End Sub
End Class

Public Class convHashTable
    Inherits Hashtable

    Default Public Overrides Property Item(ByVal key As Object) As Object
        'If the key is a number it is a return value from a lookup table, otherwise it is a keyvalue pair to put into the hash table
        Get
            ' Only a boxed Integer passes, so a Long, Short or numeric string key is rejected even
            ' if it was stored.
            If Not key.GetType Is GetType(Integer) Then
                Throw New hashException("Invalid hash key returned: " & key.ToString)
            End If
            If Me.ContainsKey(key) Then
                Return CInt(MyBase.Item(key))
            Else
                ' An unmapped zero key reads as 0 instead of failing.
                If CInt(key) = 0 Then
                    Return 0
                End If
                'If this error is trapped, then the settings were not reflected correctly
                Throw New hashException("Invalid record: " & key.ToString)
            End If
        End Get
        Set(ByVal value)
            If IsNumeric(value) Then
                ' CInt rounds half to even, so 2.5 is stored as 2.
                MyBase.Item(key) = CInt(value)
            Else
                'If this error is hit, then do not map this field
                Throw New hashException("Invalid hash key generated")
            End If

        End Set
    End Property

End Class
