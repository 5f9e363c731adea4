' Extends Label so nine display and identity properties can be pushed to, or pulled from, another
' label in one call; width, position and parent are not copied.
Namespace chartLabels

    Friend Class cLabel
        Inherits Label

        Public Sub copyAtributes(ByVal lb As Label)


            lb.Text = Me.Text
            lb.TextAlign = Me.TextAlign
            lb.Visible = Me.Visible
            lb.Name = Me.Name
            lb.Tag = Me.Tag
            lb.AutoSize = Me.AutoSize
            ' Height comes after AutoSize, so when AutoSize is true the target may size itself
            ' from its text and font instead of keeping this height.
            lb.Height = Me.Height
            lb.Font = Me.Font
            lb.ForeColor = Me.ForeColor

        End Sub

        Public Sub getAtributes(ByVal lb As Label)


            ' Mirrors copyAtributes in the same property order, with this label as the target.
            Me.Text = lb.Text
            Me.TextAlign = lb.TextAlign
            Me.Visible = lb.Visible
            Me.Name = lb.Name
            Me.Tag = lb.Tag
            Me.AutoSize = lb.AutoSize
            Me.Height = lb.Height
            Me.Font = lb.Font
            Me.ForeColor = lb.ForeColor

        End Sub

    End Class
End Namespace
