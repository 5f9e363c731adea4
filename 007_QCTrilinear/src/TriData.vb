Public Class TrilinData
End Class

''' <summary>
''' One sample. x and y are filled in by the chart from Red, Green and Blue when values is set.
''' </summary>
Public Class triValues
    Public Red As Int16 ' C Red RGB column in old C format Input file.
    Public Green As Int16 ' C Green RGB column in old C format Input file.
    Public Blue As Int16 ' C Blue RGB column in old C format Input file.
    Public name As String ' A string name for data point.
    Public legend As String
    Public x As Single
    Public y As Single
    Public d As Single
    Public group As Integer
End Class

''' <summary>
''' The label rectangle, text and colour for one drawn point.
''' </summary>
Public Class pointValues
    Public rect As Rectangle
    Public txt As String
    Public brColor As Color
End Class


Public Class triBoundaries
    ''' <summary>
    ''' The circle radius in data units.
    ''' </summary>
    Public density As Single
    Public name As String
    Public x As Single
    Public y As Single
    Public group As Integer
    Public bColor As Color
End Class
