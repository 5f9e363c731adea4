''' <summary>
''' Lets the user view and edit the stored comment for one monitor ID, and clear its separate web
''' comment. The form builds a CommentInput, which loads the first matching results-comments row
''' through a table adapter and caches the row's comment, diagnostic text and entry date. Load
''' copies these cached values into the controls. Edits and deletions stay in the form until Save,
''' which writes the comment and then, if flagged, blanks the web comment, each through its own
''' adapter update.
''' </summary>
Public Class frmComment
    Inherits System.Windows.Forms.Form

    Dim myCommentData As CommentInput
    Dim sDetails As String
    ''' <summary>
    ''' Only Delete on the web-comment tab sets this, and Save reads it to blank the stored
    ''' diagnostic text.
    ''' </summary>
    Dim bDelWebComment As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub New(ByVal iMonID As Integer, ByVal Details As String)
        Call InitializeComponent()
        Me.myCommentData = New CommentInput(pubSettings.FileName, iMonID)
        Me.sDetails = Details
    End Sub

    Private Sub frmComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtEditComment.Text = myCommentData.Comment
        ' An empty web comment, which includes a null diagnostic column mapped to "" in OpenTable,
        ' removes its tab, so Delete can then only see index 0.
        If myCommentData.WebComment = "" Then
            TabControl1.TabPages.Remove(TabPageWebComment)
        Else
            txtWebComment.Text = myCommentData.WebComment
        End If
        ' Date.MinValue marks a null DateEntered, so the label is left unchanged in that case.
        If myCommentData.CommentDateTime > Date.MinValue Then
            Me.lblDateTime.Text = myCommentData.CommentDateTime.ToString
        End If
        Me.lblDetails.Text = Me.sDetails
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The setter writes to the database only when the text differs from the cached value.
            ' If it throws, the web-comment delete is skipped and the dialog stays open.
            myCommentData.Comment = txtEditComment.Text
            If Me.bDelWebComment Then
                myCommentData.WebCommentDelete()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error editing comment", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        myCommentData = Nothing
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete only changes the form. A cleared comment box takes effect when Save writes it.
        ' The web comment is removed through the flag, because Save never reads its textbox back.
        Select Case TabControl1.SelectedIndex
            Case 0 'comment
                txtEditComment.Text = ""
            Case 1 'web comment
                txtWebComment.Text = ""
                bDelWebComment = True
        End Select
    End Sub
End Class

Public Class CommentInput
    Private iMonID As Integer
    Private myAdapter As datasetResultsTableAdapters.ResultsSourceCommentsTableAdapter
    Private myConnString As String
    Private myTable As datasetResults.ResultsSourceCommentsDataTable
    Private dr As datasetResults.ResultsSourceCommentsRow
    Public Sub New(ByVal filename As String, ByVal iMonitorID As Integer)
        ' The file path is wrapped in quotes inside the connection string so that a path
        ' containing spaces still parses.
        Me.myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=""" & filename & """"
        Call OpenTable(iMonitorID)
    End Sub

    Private sComment As String
    Private sDiagnostic As String
    Private _CommentDateTime As Date
    'Public Read-write property for the comment text
    Public Property Comment() As String
        Get
            Return Me.sComment
        End Get
        Set(ByVal Value As String)
            ' Setting the same text does nothing. A change also nulls DateSent and saves the whole
            ' table, and the cache is updated only after that save succeeds.
            If Value <> (sComment) Then
                dr.Comment = Value
                dr.SetDateSentNull()
                Try
                    Me.myAdapter.Update(myTable)
                Catch ex As Exception
                    Throw ex
                End Try
                sComment = Value
            End If
        End Set
    End Property

    Private Sub OpenTable(ByVal iMonID As Integer)
        myAdapter = New datasetResultsTableAdapters.ResultsSourceCommentsTableAdapter
        myAdapter.Connection.ConnectionString = myConnString
        ' Rows are fetched for this monitor ID and only the first is used. With no rows, dr stays
        ' Nothing and the cached fields keep their defaults.
        myTable = myAdapter.GetData(iMonID)

        If myTable.Rows.Count = 0 Then
            dr = Nothing
            Exit Sub
        End If

        dr = DirectCast(myTable.Rows(0), datasetResults.ResultsSourceCommentsRow)
        'initialise variables
        If dr.IsCommentNull Then
            ' Null columns become "" or Date.MinValue so callers can test plain values instead of
            ' null flags.
            Me.sComment = ""
        Else
            Me.sComment = dr.Comment
        End If
        If dr.IsDiagnosticNull Then
            Me.sDiagnostic = ""
        Else
            Me.sDiagnostic = dr.Diagnostic
        End If
        If dr.IsDateEnteredNull Then
            Me._CommentDateTime = Date.MinValue
        Else
            Me._CommentDateTime = dr.DateEntered
        End If
    End Sub

    Public ReadOnly Property CommentDateTime() As Date
        Get
            Return Me._CommentDateTime
        End Get
    End Property
    Public ReadOnly Property WebComment() As String
        Get
            Return Me.sDiagnostic
        End Get
    End Property
    Public Sub WebCommentDelete()
        ' Blanks the diagnostic with an empty string rather than a null. The cached WebComment
        ' value is not refreshed afterwards.
        Me.dr.Diagnostic = ""
        Try
            Me.myAdapter.Update(myTable)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
