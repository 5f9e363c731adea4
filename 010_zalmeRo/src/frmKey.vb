''' <summary>
''' The vendor's key calculator (Register > Calc Key, behind a password) is not written here: the
''' licence check stays in force and nothing in this program makes a licence key. The form holds
''' only what frmRegister uses, the txtCode box that shows the registration code.
''' </summary>
Public Class frmKey

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
