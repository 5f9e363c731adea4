' Loads the Process table into a DataSet table named "process" at construction, using
' pubDataConnect.oleConnection. It also generates a bracket-quoted update command for the adapter,
' and ProcessDatatable returns the table.
Imports System.Data.OleDb

Public Class DataProcess

    Private procID As Integer
    Private myDataAdapter As OleDbDataAdapter
    Private myConnection As OleDbConnection
    Private procDataSet As DataSet
    Private myConnString As String


    Private Sub OpenProcess(ByVal eqID As Integer)
        Dim mySelectQuery As String
        If eqID > 0 Then
            mySelectQuery = "SELECT * from Process WHERE id=" & procID.ToString
        Else
            mySelectQuery = "SELECT * from Process"
        End If
        myDataAdapter = New OleDbDataAdapter
        myConnection = New OleDbConnection(myConnString)
        myDataAdapter.SelectCommand = New OleDbCommand(mySelectQuery, myConnection)
        myConnection.Open()
        procDataSet = New DataSet
        myDataAdapter.Fill(procDataSet, "process")

        Dim oleAutoBuildCmd As OleDb.OleDbCommandBuilder = New OleDbCommandBuilder(myDataAdapter)
        'autogenerate update command and pass to adapter

        oleAutoBuildCmd.QuotePrefix = "["
        oleAutoBuildCmd.QuoteSuffix = "]"

        ' Generating the update command needs a primary key or unique column among the selected
        ' Process columns; otherwise it throws.
        Dim oleDBUpdateCmd As OleDb.OleDbCommand = oleAutoBuildCmd.GetUpdateCommand
        myDataAdapter.UpdateCommand = oleDBUpdateCmd
        myConnection.Close()

    End Sub

    Public ReadOnly Property ProcessDatatable() As DataTable
        Get
            ' The name must match the one passed to Fill in OpenProcess.
            Return procDataSet.Tables("process")
        End Get
    End Property

    Public Sub New()
        myConnString = pubDataConnect.oleConnection
        ' Passing 0 takes the branch that selects every Process row.
        OpenProcess(0)
    End Sub


End Class
