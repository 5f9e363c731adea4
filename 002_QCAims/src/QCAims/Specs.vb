Namespace QCAims
''' <summary>
''' Holds the specs of the control strip loaded last, which the QCAims classes read through
''' Specs.csSpecs after calling getCSSPecs for their file and strip.
''' </summary>
Public Class Specs

    Public Shared csSpecs As QCControlStrips.ControlStrips.CSSpecs

    Public Shared Sub getCSSPecs(ByVal fileName As String, ByVal csid As Integer)
        csSpecs = New QCControlStrips.ControlStrips.CSSpecs(fileName, csid)
    End Sub

    Public Shared ReadOnly Property Name() As String
        Get
            Return csSpecs.CSName
        End Get
    End Property

End Class
End Namespace
