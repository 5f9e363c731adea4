''' <summary>
''' Dialog that shows a URL and a comment passed to its constructor, plus the running build number
''' set when it loads.
''' </summary>
Public Class frmNewVersion

    Public Sub New(ByVal sUrl As String, ByVal sComment As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lnkUrl.Text = sUrl
        lblComment.Text = sComment
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lnkUrl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUrl.LinkClicked
        ' Opens the URL that the constructor stored as the link's text.
        OpenUrl(lnkUrl.Text)
    End Sub

    Private Sub frmNewVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iVersion As Integer = My.Application.QCVersionBuild
        lblVers.Text = "Build: " & iVersion.ToString
    End Sub
End Class
