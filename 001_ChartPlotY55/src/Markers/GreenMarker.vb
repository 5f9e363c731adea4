' Turns a center point into the three corners of an upward-pointing triangle, apex first, with its
' size fixed at construction.
Imports System.Drawing

Namespace Markers

    Friend Class GreenMarker


        Private mySize As Single

        Sub New(ByVal iSize As Single)
            ' This is the apex distance above the point: iSize 2 gives 6, so the base lies 3.6
            ' below and is 7.2 wide.
            mySize = iSize * 3
        End Sub

        Public Function GetMarker(ByVal loc As PointF) As PointF()


            Dim arr(2) As PointF
            arr(0).X = loc.X
            arr(0).Y = loc.Y - mySize

            arr(1).X = loc.X + mySize * 0.6
            arr(1).Y = loc.Y + mySize * 0.6

            arr(2).X = loc.X - mySize * 0.6
            arr(2).Y = loc.Y + mySize * 0.6


            Return arr
        End Function

    End Class
End Namespace
