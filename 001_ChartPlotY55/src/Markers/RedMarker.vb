' Turns a center point into the four corners of a square, ordered clockwise from top-left, with
' the same geometry as DenMarker.
Imports System.Drawing

Namespace Markers

    Friend Class RedMarker


        Private mySize As Single

        Sub New(ByVal iSize As Single)

            ' This is half the side: iSize 4 gives 6, so each corner sits 6 from the point on both
            ' axes.
            mySize = iSize * 1.5

        End Sub

        Public Function GetMarker(ByVal loc As PointF) As PointF()


            Dim arr(3) As PointF
            arr(0).X = loc.X - mySize
            arr(0).Y = loc.Y - mySize

            arr(1).X = loc.X + mySize
            arr(1).Y = loc.Y - mySize

            arr(2).X = loc.X + mySize
            arr(2).Y = loc.Y + mySize

            arr(3).X = loc.X - mySize
            arr(3).Y = loc.Y + mySize

            Return arr
        End Function

    End Class
End Namespace
