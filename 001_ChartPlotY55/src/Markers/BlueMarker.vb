' Turns a center point into the four corners of a tall, narrow rectangle, ordered clockwise from
' top-left, with its size fixed at construction.
Imports System.Drawing

Namespace Markers

    Friend Class BlueMarker


        Private mySize As Single

        Sub New(ByVal iSize As Single)

            ' This is the half-height: iSize 2 gives 5, so the marker is 10 high and 10/3 wide.
            mySize = iSize * 2.5

        End Sub

        Public Function GetMarker(ByVal loc As PointF) As PointF()


            Dim arr(3) As PointF
            arr(0).X = loc.X - mySize / 3
            arr(0).Y = loc.Y - mySize

            arr(1).X = loc.X + mySize / 3
            arr(1).Y = loc.Y - mySize

            arr(2).X = loc.X + mySize / 3
            arr(2).Y = loc.Y + mySize

            arr(3).X = loc.X - mySize / 3
            arr(3).Y = loc.Y + mySize

            Return arr
        End Function

    End Class
End Namespace
