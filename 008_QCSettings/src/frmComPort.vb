' Runs a serial-port settings form that receives densitometer readings and turns them into grid
' cell values for whoever handles its events. Text arriving through the DataReceived event, the
' polling timer or the hidden test button goes to GetDataIn. GetDataIn appends it to a running
' buffer, hands the whole buffer to a cParseData parser and passes the resulting delimiter/value
' pairs to ComDataIn. ComDataIn maps each delimiter to a column through the hashtable given to
' Initialize, normalises the value's decimal form and raises ComData at the current row and
' column, which then advance and wrap. Port, speed, auto-ID and enable flags live in the
' xmlSetting object passed to the constructor. Initialize must run before any reading is
' forwarded, and SetupPorts fills the port list and opens the port.
Option Explicit On
Option Strict On

Imports System.IO.Ports 'Include Serial port namespace

Public Class frmComPort

    ''' <summary>
    ''' Raised once per accepted numeric reading. Because GetDataIn can run from DataReceived,
    ''' handlers may be called off the UI thread.
    ''' </summary>
    Public Event ComData(ByVal col As Integer, ByVal row As Integer, ByVal cellData As String)
    Public Event ComError(ByVal sError As String)
    ''' <summary>
    ''' Asked before each batch is used. A handler must set the ByRef flag to True; with no handler
    ''' attached the flag stays False and the batch is dropped.
    ''' </summary>
    Public Event isEnabled(ByRef gridEnabled As Boolean)
    Dim pubSettings As QCsettings.xmlSetting

    ''' <summary>
    ''' sDataIn accumulates raw port text across reads and is parsed whole each time. It is emptied
    ''' only by Clear and cbOpen_CheckedChanged, and is replaced by btnTest_Click. scsNPR holds the
    ''' mode letter that CheckType compares against.
    ''' </summary>
    Dim sDataIn, scsNPR As String
    Dim iInputRows, iInputCols As Integer
    Dim _CurrentRow As Integer
    ''' <summary>
    ''' Maps the names "Density", "Red", "Green" and "Blue" to grid column numbers. While it is
    ''' Nothing, ComDataIn ignores all input.
    ''' </summary>
    Private hText As Hashtable
    Private bUse3Dec As Boolean = False
    Dim myParseData As New cParseData
    Delegate Sub SetTextCallback(ByVal [text] As String)
    Delegate Sub messageCallback(ByVal [text] As String)

    ''' <summary>
    ''' Must be called before readings are forwarded. iCols and iRows set the points where
    ''' CurrentColumn and CurrentRow wrap.
    ''' </summary>
    Public Sub Initialize(ByVal hTextIn As Hashtable, ByVal iCols As Integer, ByVal iRows As Integer, ByVal sNPR As String, ByVal Dec3 As Boolean)

        bUse3Dec = Dec3

        hText = hTextIn
        'Set the grid column numbers
        iInputCols = iCols
        iInputRows = iRows

        scsNPR = sNPR
    End Sub


    ''' <summary>
    ''' sData holds delimiter letters at index 0 and values at index 1 of the first dimension, with
    ''' one pair per index of the second dimension. Pairs are handled in order. Each accepted pair
    ''' is written at the current cell, and the column then moves one to the right.
    ''' </summary>
    Private Sub ComDataIn(ByVal sData(,) As String)
        If IsNothing(hText) Then Exit Sub
        If Not enableCom Then Exit Sub

        Dim bEnabled As Boolean = False
        RaiseEvent isEnabled(bEnabled)
        If Not bEnabled Then Exit Sub

        Dim iCol As Integer

        For i As Integer = 0 To sData.GetUpperBound(1)  'number of pairs
            Dim sDelim As String = sData(0, i)

            ' A missing delimiter is treated as empty, which skips CheckType and keeps the current
            ' column.
            If IsNothing(sDelim) Then
                sDelim = ""
            ElseIf Not CheckType(sDelim) Then
                ' A delimiter of the wrong case for the configured mode stops the batch here. Yes
                ' turns auto-ID off in the settings, so later batches pass CheckType. No discards
                ' waiting port bytes and the buffer, and drops the remaining pairs. Pairs before
                ' this one have already been raised.
                Dim confirm As DialogResult = MessageBox.Show("Is the densitometer using the correct filter?" & vbCrLf & _
                "Refer to densitometer settings to control this message" & vbCrLf & _
                "Click Yes to accept densities, No to discard densities", _
                "Data format", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If confirm = DialogResult.Yes Then
                    autoID = False
                Else
                    Clear()
                    Exit Sub
                End If

            End If

            Dim bFound As Boolean = False
            ' An unknown letter, or a colour whose key is missing from hText, leaves bFound False,
            ' so that pair is skipped without moving the column.
            Select Case sDelim.ToUpper
                Case ""
                    bFound = True
                Case "P", "V"
                    If hText.Contains("Density") Then
                        CurrentColumn = CInt(hText.Item("Density"))
                        bFound = True
                    End If
                Case "R", "C"
                    If hText.Contains("Red") Then
                        CurrentColumn = CInt(hText.Item("Red"))
                        bFound = True
                    End If
                Case "G", "M"
                    If hText.Contains("Green") Then
                        CurrentColumn = CInt(hText.Item("Green"))
                        bFound = True
                    End If
                Case "B", "Y"
                    If hText.Contains("Blue") Then
                        CurrentColumn = CInt(hText.Item("Blue"))
                        bFound = True
                    End If
            End Select

            'Check the decimal places - convert if necessary

            If bFound Then
                ' Example: "1.23" contains a point and becomes CInt(123.0) = "123". "1234" has no
                ' point and is longer than 3 characters, so without bUse3Dec it becomes
                ' Math.Round(123.4) = "123". Math.Round rounds halves to even, so "1225" gives
                ' "122".
                If IsNumeric(sData(1, i)) Then
                    Dim sd As Double = CDbl(sData(1, i))
                    If sData(1, i).Contains(".") Then
                        'x10 devices always give two decimal places
                        sData(1, i) = CStr(CInt(sd * 100))
                    ElseIf sData(1, i).Length > 3 Then
                        'For all other devices, if its out of the normal range then the user must be using 3 decimal places
                        If Not bUse3Dec Then
                            'If in this case a non x10 device has abnormal data, then the device is set up to show 3 decimalplaces
                            ' but user only wants 2dp, so get rid of the extra dp
                            sData(1, i) = CStr(Math.Round(sd / 10))
                        End If
                        ' Else - do nothing - this is what is wanted
                    End If
                End If
                ' The row is read before the increment because stepping past the last column wraps
                ' to column 1 and advances CurrentRow. Example with iInputCols = 4 and Red, Green
                ' and Blue mapped to 1, 2 and 3: after Blue, CurrentColumn is set to 4, so it
                ' wraps to 1 and the next triplet goes to the next row.
                iCol = CurrentColumn
                Dim row As Integer = CurrentRow
                CurrentColumn += 1

                If sData(1, i) <> "" Then
                    If IsNumeric(sData(1, i)) Then
                        RaiseEvent ComData(iCol, row, sData(1, i))
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Always True when auto-ID is off. The comparison is case-sensitive. Lowercase v/r/g/b pass
    ''' only in mode "R", uppercase P/C/M/Y only in "P" or "W", and lowercase p/c/m/y only in "N" or
    ''' "V". Any other letter, including uppercase V/R/G/B, passes.
    ''' </summary>
    Public Function CheckType(ByVal sDelim As String) As Boolean
        If Not Me.autoID Then
            Return True
        End If

        'Return true if thenumber just being input is the correct one to specify 

        ' Validate the data coming in with what is expected
        Select Case sDelim
            Case ""
                Return True

            Case "v", "r", "g", "b"

                If scsNPR = "R" Then Return True
                Return False
            Case "P", "C", "M", "Y"
                If scsNPR = "P" OrElse scsNPR = "W" Then Return True
                Return False
            Case "p", "c", "m", "y"
                If scsNPR = "N" OrElse scsNPR = "V" Then Return True
                Return False
        End Select
        Return True


    End Function

#Region "Properties"


#Region "Main properties stored in iso files"

    ''' <summary>
    ''' These properties read and write the shared xmlSetting object directly. Changes persist only
    ''' through SaveSettings in btnClose_Click.
    ''' </summary>
    Property port() As String
        Get
            Return pubSettings.Port
        End Get
        Set(ByVal Value As String)
            pubSettings.Port = Value
        End Set
    End Property


    Property portSpeed() As Short
        Get
            Return pubSettings.PortSpeed
        End Get
        Set(ByVal Value As Short)
            pubSettings.PortSpeed = Value
        End Set
    End Property


    Property autoID() As Boolean
        Get
            Return pubSettings.AutoID
        End Get
        Set(ByVal Value As Boolean)
            pubSettings.AutoID = Value
        End Set
    End Property

    Property x10() As Boolean
        Get
            Return pubSettings.x10
        End Get
        Set(ByVal Value As Boolean)
            pubSettings.x10 = Value
        End Set
    End Property

    Property enableCom() As Boolean
        Get
            Return pubSettings.EnableCom
        End Get
        Set(ByVal Value As Boolean)
            pubSettings.EnableCom = Value
        End Set
    End Property

#End Region

#Region "Properties used only by other forms"

    Public Property CurrentRow() As Integer
        Get
            CurrentRow = _CurrentRow
        End Get
        Set(ByVal Value As Integer)
            ' Reaching iInputRows restarts at row 0 and column 1, so input wraps around to the top
            ' of the grid.
            If Value = iInputRows Then
                _CurrentRow = 0
                CurrentColumn = 1
            Else
                _CurrentRow = Value
            End If
        End Set
    End Property
    Private _CurrentColumn As Integer

    Public Property CurrentColumn() As Integer
        Get
            ' A column of 0 is treated as unset and reported as 1, so column 0 is never handed
            ' out.
            If _CurrentColumn = 0 Then
                _CurrentColumn = 1
            End If
            CurrentColumn = _CurrentColumn
        End Get
        Set(ByVal Value As Integer)
            ' Any value above iInputCols - 1 wraps to column 1 and moves down one row through the
            ' CurrentRow setter, which may itself wrap to row 0.
            If Value > iInputCols - 1 Then
                _CurrentColumn = 1
                Me.CurrentRow += 1
            Else
                _CurrentColumn = Value
            End If
        End Set
    End Property

    Private _acceptInput As Boolean = True
    ''' <summary>
    ''' When False, GetDataIn still reads, shows and parses the text but does not pass the pairs to
    ''' ComDataIn.
    ''' </summary>
    Public Property acceptInput() As Boolean
        Get
            acceptInput = _acceptInput
        End Get
        Set(ByVal Value As Boolean)
            _acceptInput = Value

        End Set
    End Property

#End Region

#End Region

#Region "Public methods for readings"

    ''' <summary>
    ''' Setting the speed radio buttons here fires rbSpeed_CheckedChanged, which writes the same
    ''' speed back to the settings.
    ''' </summary>
    Public Sub SetupPorts(ByVal bOpen As Boolean)
        Dim bPortAvailable As Boolean
        Dim sPortname As String = ""
        Dim bAutoOpen As Boolean = False

        Me.cbOpen.Enabled = False
        Me.chkEnableCOM.Checked = enableCom

        If Me.port = "" Then
        Else
            sPortname = Me.port
            ' A bare number such as "3" is rewritten as "COM3" and saved. A value that is neither
            ' a number nor contains "COM" is kept unchanged and will not match any listed port.
            If Not sPortname.ToUpper.Contains("COM") Then
                If Val(sPortname) > 0 Then
                    sPortname = "COM" & sPortname
                    Me.port = sPortname
                Else
                    ' An absolutely bizarre value has been encountered
                End If
            End If
        End If

        ' An unlisted speed leaves no button checked, so CheckSpeed later falls back to 9600.
        Select Case Me.portSpeed
            Case 300
                rb300.Checked = True
            Case 1200
                rb1200.Checked = True
            Case 2400
                rb2400.Checked = True
            Case 4800
                rb4800.Checked = True
            Case 9600

                rb9600.Checked = True

        End Select
        GetSerialPortNames()

        ' The line is set to 8 data bits, no parity, one stop bit and no handshaking, with RTS and
        ' DTR raised.
        SerialPort1.RtsEnable = True
        SerialPort1.Handshake = Handshake.None
        SerialPort1.DtrEnable = True
        SerialPort1.DataBits = 8
        SerialPort1.StopBits = StopBits.One
        SerialPort1.Parity = Parity.None

        bPortAvailable = False
        ' The match ignores case. The port opens only when the caller asks for it and COM input is
        ' enabled. Otherwise PortOpen(False) resets the buttons to the closed state.
        For i As Integer = 0 To cmbPorts.Items.Count - 1
            If cmbPorts.Items(i).ToString.ToUpper = sPortname.ToUpper Then
                bPortAvailable = True
                cmbPorts.Text = cmbPorts.Items(i).ToString
                If bOpen AndAlso enableCom Then
                    PortOpen(True)
                Else
                    PortOpen(False)
                End If
                Exit For
            End If
        Next

        ' If the saved port is absent from this machine, COM input is switched off in the
        ' settings.
        If Not bPortAvailable Then
            btnOpen.Text = "Open port"
            btnOpen.Enabled = False
            enableCom = False
        End If


    End Sub
    Public Sub PortClose()

        PortOpen(False)
    End Sub
    Public Sub PortOpen()

        PortOpen(True)
    End Sub

    Public Sub Clear()

        ' Bytes already waiting in the driver are read and thrown away so they cannot be parsed
        ' later.
        If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then
            SerialPort1.ReadExisting()
        End If
        sDataIn = ""
    End Sub

    Public Sub GetSerialPortNames()
        ' The names are appended without clearing the list first.
        For Each sp As String In My.Computer.Ports.SerialPortNames
            cmbPorts.Items.Add(sp)
        Next

        ' Unticking the box here triggers chkEnableCOM_CheckedChanged, which shows the no-ports
        ' notice if the box was ticked.
        If cmbPorts.Items.Count = 0 Then
            Me.chkEnableCOM.Checked = False
        End If
    End Sub

#End Region
    Private Sub frmComPort_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If SerialPort1.IsOpen Then SerialPort1.Close()
        SerialPort1.Dispose()

    End Sub

    Private Sub frmComPort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        btnTest.Visible = False
        Me.Icon = My.Resources.Resources.densitometer
        Me.chkAID.Checked = Me.autoID
        Me.LabelUse3Decimal.Visible = bUse3Dec
        lblMessage.Text = ""
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        pubSettings.SaveSettings()
        Me.Hide()
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        GetDataIn()
    End Sub

    ' Mono never raises DataReceived, so waiting bytes are read here, on the UI thread.
    Private Sub tmrRead_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRead.Tick
        If Not SerialPort1.IsOpen OrElse SerialPort1.BytesToRead = 0 Then Exit Sub
        ' The timer is paused during the read so that a tick raised while a message box is open in
        ' ComDataIn cannot start a second read.
        tmrRead.Enabled = False
        GetDataIn()
        tmrRead.Enabled = True
    End Sub

    Private Sub errorMessage(ByVal [Text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.lblMessage.InvokeRequired Then
            ' This call is made synchronously, so the calling thread waits until the label is
            ' updated.
            Dim d As New messageCallback(AddressOf errorMessage)

            Me.Invoke(d, New Object() {[Text]})

        Else
            Me.lblMessage.Text = [Text]

        End If
    End Sub

    Private Sub GetDataIn()
        Dim sData As String
        Dim sDataOut(,) As String

        sData = ""
        Try
            ' A read error, or a closed port during btnTest, is swallowed and leaves sData empty,
            ' so only the existing buffer is parsed.
            sData = SerialPort1.ReadExisting()
        Catch ex As Exception
        End Try
        SetText(sData)
        sDataIn &= sData
        ' A result of Nothing means the buffer holds no complete readings yet.
        sDataOut = myParseData.ParseInput(sDataIn)
        If Not IsNothing(sDataOut) Then
            If acceptInput Then
                ComDataIn(sDataOut)
            End If
        End If


    End Sub


    Private Sub SetText(ByVal [text] As String)
        'InvokeRequired required compares the thread ID of the
        'calling thread to the thread ID of the creating thread.
        'If these threads are different, it returns true.
        If Me.txtTerminal.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            ' This call is asynchronous, so the serial thread does not wait on the UI to append
            ' terminal text.
            Me.BeginInvoke(d, New Object() {[text]})

        Else
            Me.txtTerminal.Text &= [text]

        End If
    End Sub

    Private Sub PortOpen(ByVal bState As Boolean)
        Dim sErrMsg As String

        Select Case bState
            Case True
                ' An open port is closed first because PortName cannot be changed while the port
                ' is open.
                If SerialPort1.IsOpen Then
                    SerialPort1.Close()

                End If
                If IsNothing(cmbPorts.SelectedItem) Then
                    'invalid port

                Else
                    SerialPort1.PortName = cmbPorts.SelectedItem.ToString
                    If Not (port = cmbPorts.SelectedItem.ToString) Then
                        Me.port = cmbPorts.SelectedItem.ToString
                    End If
                End If

                Try
                    ' The speed is taken from the radio buttons and saved before the baud rate is
                    ' set.
                    portSpeed = CheckSpeed()
                    SerialPort1.BaudRate = CInt(portSpeed)
                    SerialPort1.Open()
                    errorMessage("")
                    Me.btnOpen.Text = "Close port " & SerialPort1.PortName


                Catch ex As Exception
                    ' When the form is hidden, the message points the user to the setup form
                    ' instead.
                    If Not Me.Visible Then
                        sErrMsg = ex.Message & vbCrLf & SerialPort1.PortName & " Port not available" & vbCrLf & _
                        "Go to densitometer setup and specify a different port"

                    Else
                        sErrMsg = ex.Message & vbCrLf & SerialPort1.PortName & " Port not available" & vbCrLf & _
                        "Specify a different port"

                    End If

                    MessageBox.Show(sErrMsg, "COM port error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.cbOpen.Checked = False
                    Me.btnOpen.Text = "Open port"

                    ' Leaving here keeps the port and speed controls enabled so another port can
                    ' be chosen.
                    Exit Sub

                End Try
                ' The speed and port selectors are locked while the port is open.
                Me.cbOpen.Checked = True
                Me.gbSpeed.Enabled = False
                Me.cmbPorts.Enabled = False
            Case False
                SerialPort1.Close()
                Me.btnOpen.Text = "Open port"
                Me.cbOpen.Checked = False
                Me.gbSpeed.Enabled = True
                Me.cmbPorts.Enabled = True
        End Select

    End Sub


    Private Sub rbSpeed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4800.CheckedChanged, rb2400.CheckedChanged, rb1200.CheckedChanged, _
        rb300.CheckedChanged, rb9600.CheckedChanged
        Me.portSpeed = CheckSpeed()
        Me.cbOpen.Enabled = True

    End Sub

    ''' <summary>
    ''' Buttons are checked in a fixed order, and 9600 is the default when none of the others is
    ''' checked.
    ''' </summary>
    Private Function CheckSpeed() As Short

        If Me.rb300.Checked Then
            Return 300
        ElseIf Me.rb4800.Checked Then
            Return 4800
        ElseIf Me.rb2400.Checked Then
            Return 2400
        ElseIf Me.rb1200.Checked Then
            Return 1200
        Else
            Return 9600
        End If
    End Function

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim sb As New System.Text.StringBuilder

        ' Builds 25 lines of sample readings, replacing any buffered text, and sends them through
        ' the normal path. The button is hidden on load.
        For i As Integer = 0 To 24
            sb.Append("R2006 ")
            sb.Append("G0006 ")
            sb.Append("B0007 ")
            sb.Append(vbLf)
        Next
        sDataIn = sb.ToString
        Me.txtTerminal.Text &= sDataIn

        GetDataIn()


    End Sub

    Private Sub cmbPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPorts.SelectedIndexChanged
        ' Reacts only while the form is shown, so selections made in code while hidden do not
        ' change the settings.
        If Me.Visible Then
            Me.cbOpen.Enabled = True
            Me.btnOpen.Enabled = True
            port = cmbPorts.SelectedItem.ToString
            ' A port chosen here makes it available again, so the setting follows the shown option.
            enableCom = chkEnableCOM.Checked
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Opening and closing are done by cbOpen_CheckedChanged, which reacts to this toggle.
        cbOpen.Checked = Not cbOpen.Checked
    End Sub
    Private Sub cbOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOpen.CheckedChanged
        If Not Me.Visible Then Exit Sub
        sDataIn = ""
        ' With no port selected the box is forced back off and the selectors are disabled.
        If IsNothing(cmbPorts.SelectedItem) Then
            Me.cbOpen.Checked = False
            Me.gbSpeed.Enabled = False
            Me.cmbPorts.Enabled = False
        Else
            PortOpen(cbOpen.Checked)
        End If


    End Sub

    Private Sub chkAID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAID.CheckedChanged
        autoID = chkAID.Checked
    End Sub

    ''' <summary>
    ''' All settings properties read pubSettings, so the form must be built through this
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal settings As QCsettings.xmlSetting)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        pubSettings = settings
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SerialPort1_ErrorReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived
        ' Serial errors arrive off the UI thread, so the message goes through errorMessage to be
        ' marshalled.
        errorMessage("Error")
    End Sub

    Private Sub txtTerminal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTerminal.TextChanged
        ' Keeps the newest received text in view.
        Me.txtTerminal.SelectionStart = Me.txtTerminal.Text.Length
        Me.txtTerminal.ScrollToCaret()
    End Sub

    Private Sub chkEnableCOM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableCOM.CheckedChanged
        ' An empty port list can only reach here through unticking, which includes the untick from
        ' GetSerialPortNames. The flag is still saved, and the port is not closed because there is
        ' none to close.
        If Not Me.chkEnableCOM.Checked AndAlso cmbPorts.Items.Count = 0 Then
            MessageBox.Show("There are no COM ports available so you cannot enable input through the COM port", _
                            "No COM ports", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.enableCom = Me.chkEnableCOM.Checked
            Exit Sub
        End If


        Me.enableCom = Me.chkEnableCOM.Checked
        If Not Me.chkEnableCOM.Checked Then
            Me.PortClose()
        End If

    End Sub
End Class
