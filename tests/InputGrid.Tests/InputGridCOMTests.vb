Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>Densitometer readings reaching an input grid, as frmDensInput sets it up.</summary>
Public Class InputGridCOMTests
    ''' <summary>
    ''' Builds a shown InputGridCOM for a three-step strip and pushes densitometer text straight
    ''' into the grid's port object, so no serial port is needed. ShownGrid turns EnableCom back on
    ''' after Initialize, because readings would not reach the cells otherwise. Feed appends the
    ''' text to the port's private sDataIn buffer and then calls its private GetDataIn. Row joins a
    ''' grid row's cell values with spaces so that a whole row can be compared as one string.
    ''' </summary>
    Private Function ShownGrid(ByVal myForm As Form) As Global.InputGrid.InputGridCOM
        CleanSettingsFolder()
        Dim mySettings As New Global.QCSettings.QCsettings.xmlSetting(True)
        Dim myTables() As DataTable = StepTables("D-min", "LD", "HD")
        Dim myGrid As New Global.InputGrid.InputGridCOM(mySettings)
        myForm.Controls.Add(myGrid)
        myForm.Show()
        myGrid.Initialize(myTables(0), myTables(1), "P", "Step", 200, False)
        ' No serial port matches here, so SetupPorts switched COM input off; the readings below stand for the port.
        mySettings.EnableCom = True
        Return myGrid
    End Function

    Private Sub Feed(ByVal myGrid As Global.InputGrid.InputGridCOM, ByVal sText As String)
        ' myComSetup is a non-public instance property. Its value's own type is then used to find
        ' the sDataIn field and the GetDataIn method, so renaming any of these private members
        ' breaks this test when it runs, not when it compiles.
        Dim myPort As Object = GetType(Global.InputGrid.InputGridCOM).GetProperty("myComSetup", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(myGrid, Nothing)
        Dim fBuffer As FieldInfo = myPort.GetType().GetField("sDataIn", BindingFlags.NonPublic Or BindingFlags.Instance)
        fBuffer.SetValue(myPort, fBuffer.GetValue(myPort) & sText)
        myPort.GetType().GetMethod("GetDataIn", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(myPort, Nothing)
    End Sub

    Private Function Row(ByVal myGrid As Global.InputGrid.InputGridCOM, ByVal iRow As Integer) As String
        Return String.Join(" ", From myCell As DataGridViewCell In myGrid.dgvInput.Rows(iRow).Cells Select sValue = myCell.Value.ToString())
    End Function

    <Fact>
    Public Sub StripReadBackwardsIsTurnedRound()
        Using myForm As New Form
            Dim myGrid = ShownGrid(myForm)
            ' Nine readings for three steps arrive highest density first. The grid turns them
            ' round, so the last triple (10 11 12) lands in the D-min row and the first (200 210
            ' 220) in HD.
            Feed(myGrid, "R200 G210 B220 R100 G110 B120 R10 G11 B12 ")
            Assert.Equal("D-min 10 11 12", Row(myGrid, 0))
            Assert.Equal("HD 200 210 220", Row(myGrid, 2))
        End Using
    End Sub
End Class
