Imports System.Reflection
Imports QCSettings
Imports QCSettings.QCsettings
Imports Xunit

''' <summary>Densitometer text through frmComPort.GetDataIn (cParseData, then ComDataIn) to grid cells.</summary>
Public Class DensitometerTests
    ''' <summary>
    ''' Feeds densitometer text into a hidden frmComPort and records each ComData event in lCells as
    ''' "col,row=value", in the order raised, for the tests to compare. Feed appends to the private
    ''' sDataIn buffer, then calls the private GetDataIn. NewPort maps header i to column i+1,
    ''' leaving column 0 for Step, and answers isEnabled with True. autoID starts off, so tag case
    ''' is only checked where a test turns it on.
    ''' </summary>
    Private lCells As New List(Of String)

    ''' <summary>A hidden port form as InputGridCOM sets it up, for a grid of Step plus the given headers.</summary>
    Private Function NewPort(ByVal sNPR As String, ByVal iRows As Integer, ByVal ParamArray sHeaders() As String) As frmComPort
        CleanSettingsFolder()
        Dim mySettings As New xmlSetting(True)
        mySettings.EnableCom = True
        mySettings.AutoID = False
        Dim myPort As New frmComPort(mySettings)
        Dim hText As New Hashtable
        For i As Integer = 0 To sHeaders.Length - 1
            ' The header at index 0 gets column 1, because column 0 of the grid holds the step
            ' name.
            hText.Add(sHeaders(i), i + 1)
        Next
        myPort.Initialize(hText, sHeaders.Length + 1, iRows, sNPR, False)
        AddHandler myPort.isEnabled, AddressOf GridEnabled
        AddHandler myPort.ComData, Sub(col As Integer, row As Integer, sValue As String) lCells.Add(col & "," & row & "=" & sValue)
        Return myPort
    End Function

    Private Sub GridEnabled(ByRef bEnabled As Boolean)
        bEnabled = True
    End Sub

    ''' <summary>Text arriving from the port, handled as GetDataIn handles it.</summary>
    Private Sub Feed(ByVal myPort As frmComPort, ByVal sText As String)
        Dim fBuffer As FieldInfo = GetType(frmComPort).GetField("sDataIn", BindingFlags.NonPublic Or BindingFlags.Instance)
        fBuffer.SetValue(myPort, fBuffer.GetValue(myPort) & sText)
        GetType(frmComPort).GetMethod("GetDataIn", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(myPort, Nothing)
    End Sub

    <Fact>
    Public Sub TagsChooseTheColumnAndUnknownTagsAreDropped()
        Dim myPort As frmComPort = NewPort("N", 3, "Density", "Red", "Green", "Blue")
        Feed(myPort, "R120 G130 B140 V150 X99 160 C170 M180 Y190 P200 ")
        ' R G B fill row 0, columns 2 to 4. V (Density) then starts row 1, and X99 is dropped.
        ' Untagged 160 and then tagged C170 both go to column 2, so C M Y act like R G B. P200
        ' starts row 2 in column 1.
        Assert.Equal({"2,0=120", "3,0=130", "4,0=140", "1,1=150", "2,1=160", "2,1=170", "3,1=180", "4,1=190", "1,2=200"}, lCells)
    End Sub

    <Fact>
    Public Sub UntaggedValuesFillRowsAndWrapToTheFirstRow()
        Dim myPort As frmComPort = NewPort("P", 2, "Red", "Green")
        Feed(myPort, "1 2 3 4 5 ")
        ' Five untagged values on a two-row, two-column grid: the fifth wraps back to row 0,
        ' column 1.
        Assert.Equal({"1,0=1", "2,0=2", "1,1=3", "2,1=4", "1,0=5"}, lCells)
    End Sub

    <Fact>
    Public Sub ReadingsWaitForTheirSeparatorAndSpacedTagsJoin()
        Dim myPort As frmComPort = NewPort("P", 2, "Red", "Green", "Blue")
        Feed(myPort, "R12")
        Assert.Empty(lCells)
        ' "R12" alone is held until a separator arrives. CRLF, tab and NUL all end a value, "G0*5"
        ' is delivered as 005, and "B 067" joins into one tagged value.
        Feed(myPort, "3" & vbCrLf & "G0*5" & vbTab & "B 067" & Chr(0))
        Assert.Equal({"1,0=123", "2,0=005", "3,0=067"}, lCells)
    End Sub

    <Fact>
    Public Sub SpacedTagsJoinAlsoInLaterReadings()
        Dim myPort As frmComPort = NewPort("N", 3, "Density", "Red", "Green", "Blue")
        Feed(myPort, "R120 G 130 ")
        Feed(myPort, "B 140 ")
        Assert.Equal({"2,0=120", "3,0=130", "4,0=140"}, lCells)
    End Sub

    <Fact>
    Public Sub TagCaseMustSuitTheStripTypeWhenDensitometerIdentifiesColours()
        Dim myPort As frmComPort = NewPort("P", 2, "Red", "Green", "Blue")
        myPort.autoID = True
        ' With autoID on, a paper strip accepts upper-case tags and rejects lower-case ones. After
        ' re-initializing, N accepts lower-case m, and R accepts g but rejects Y.
        Assert.True(myPort.CheckType("C"))
        Assert.False(myPort.CheckType("c"))
        Assert.False(myPort.CheckType("r"))
        Assert.True(myPort.CheckType("R"))
        myPort.Initialize(New Hashtable, 4, 2, "N", False)
        Assert.True(myPort.CheckType("m"))
        myPort.Initialize(New Hashtable, 4, 2, "R", False)
        Assert.True(myPort.CheckType("g"))
        Assert.False(myPort.CheckType("Y"))
    End Sub
End Class
