Option Strict On
Imports System.Text


Namespace QCRegister
    ''' <summary>
    ''' Class contains functions for registration
    ''' </summary>
    Public Class clsRegister

        ''' <summary>
        ''' Win32 volume query. It fills the label and file-system-name buffers up to the capacities
        ''' passed, and writes the volume serial number into the ByRef argument.
        ''' </summary>
        Private Declare Function GetVolumeInformation Lib "kernel32.dll" _
        (ByVal PathName As String, _
            ByVal VolumeNameBuffer As StringBuilder, ByVal VolumeNameSize As _
            UInt32, ByRef VolumeSerialNumber As UInt64, _
            ByRef MaximumComponentLength As UInt32, ByRef FileSystemFlags As _
            UInt32, ByVal FileSystemNameBuffer As StringBuilder, ByVal _
            FileSystemNameSize As UInt32) As Boolean

        ''' <summary>
        ''' Offset added to the numeric disk serial before CombinedSerialNumber keeps its last eight
        ''' digits.
        ''' </summary>
        Private Const m_PRODUCT_SERIAL As Integer = 200

        ''' <summary>
        ''' The machine code comes from the volume serial. The constructor sets it, and
        ''' CheckRegistration recomputes it if it is empty. VerifyMachineCode compares registration
        ''' codes against it.
        ''' </summary>
        Private sMachineCode As String
        Private sKey As String
        Private sRCode As String = ""

        ''' <summary>
        ''' CheckRegistration sets this to the date built from the year, month and uses/day values,
        ''' and verifyRegistration publishes it as the expiry date.
        ''' </summary>
        Private dRegDate As Date

        ''' <summary>
        ''' For hex keys this holds the run count read by GetValues. For 34-character keys,
        ''' CheckRegistration stores the decoded day of the expiry date here instead.
        ''' </summary>
        Private _uses As Byte
        Private sRegCode As String
        Private dExpDate As Date
        Private byLabs As Short
        Private bMonth As Byte
        Private bYear As Byte


        ''' <summary>
        ''' The machine code is fixed at construction from the volume holding the executing
        ''' assembly.
        ''' </summary>
        Public Sub New()
            sMachineCode = CombinedSerialNumber()
        End Sub

        '===============================================================================
        'Current class interface
        '===============================================================================
        Public ReadOnly Property machCode() As String
            Get
                Return sMachineCode
            End Get
        End Property

        Public Property RegKey() As String
            Get
                Return sKey
            End Get
            Set(ByVal Value As String)
                sKey = Value
            End Set
        End Property

        Public Property RegDate() As Date
            Get
                Return dRegDate
            End Get
            Set(ByVal Value As Date)
                dRegDate = Value
            End Set
        End Property

        Public Property RunTimes() As Byte
            Get
                Return _uses
            End Get
            Set(ByVal Value As Byte)
                _uses = Value
            End Set
        End Property

        Public Property RegCode() As String
            Get
                Return sRegCode
            End Get
            Set(ByVal Value As String)
                sRegCode = Value
            End Set
        End Property

        Public Property ExpiryDate() As Date
            Get
                Return dExpDate
            End Get
            Set(ByVal Value As Date)
                dExpDate = Value
            End Set
        End Property

        Public Property Labs() As Short
            Get
                Return byLabs
            End Get
            Set(ByVal Value As Short)
                byLabs = Value
            End Set
        End Property

        Public Property Month() As Byte
            Get
                Return bMonth
            End Get
            Set(ByVal Value As Byte)
                bMonth = Value
            End Set
        End Property

        Public Property Year() As Byte
            Get
                Return bYear
            End Get
            Set(ByVal Value As Byte)
                bYear = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs the full check on the key held in pubSettings and returns the result as its byte
        ''' value.
        ''' </summary>
        Public Function IsRegistered() As Byte
            Return CByte(CheckRegistration(pubSettings.RegKey))
        End Function

        Public Sub ResetKey()
            ' Writes a key with code "00000000" and a uses slot of 15, since CalculateKey puts its
            ' day argument there. When CheckRegistration reads this key back, the code matches the
            ' trial code and uses is not zero, so it returns REG_TRIAL before any date check.
            pubSettings.RegKey = CalculateKey("00000000", 0, 15, 0, 0)
        End Sub

        ''' <summary>
        ''' GetValues sets RegCode, Labs, RunTimes, Month and Year as a side effect, and this method
        ''' copies them into the ByRef outputs. If decoding throws, the outputs keep the caller's
        ''' values, so CheckRegistration's empty sCode marks the failure.
        ''' </summary>
        Public Sub GetSettings(ByVal sKey As String, ByRef sCode As String, ByRef bLabs As Short, ByRef bUses As Byte, ByRef bMonth As Byte, ByRef bYear As Byte)
            'extracts codes from registration key
            Try
                GetValues(sKey)
            Catch ex As Exception
                Exit Sub
            Finally
            End Try

            sCode = RegCode
            bLabs = Labs
            bUses = RunTimes
            bMonth = Month
            bYear = Year
        End Sub

        ''' <summary>
        ''' Calculates the key based on registration values entered into the options
        ''' </summary>
        ''' <param name="sCode">8 digit registration code</param>
        ''' <param name="bLabs">Max number of labs</param>
        ''' <param name="bDay">Day part of expiry date (or 0 for no expiry)</param>
        ''' <param name="bMonth">Month part of expiry date (or 0 for no expiry)</param>
        ''' <param name="bYear">Year part of expiry (years since 1/1/2000 if date or 0 for no expiry)</param>
        ''' <remarks>The actual data structure used to generate the key is as follows:
        ''' Item, Length_ 
        ''' registration_year , (years since 1/1/2000), byte
        ''' registration_month, byte
        ''' registration_code, 8 bytes in string format
        ''' number_of_labs, byte
        ''' number_of_runs, byte
        ''' </remarks>
        Public Function CalculateKey(ByVal sCode As String, ByVal bLabs As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYear As Byte) As String
            Dim bReg() As Byte
            Dim bToSave() As Byte

            Dim encryption As New cEncrypt
            Dim sKey As String

            bReg = encryption.StrToByteArray(sCode)

            ' The day goes into the slot that GetValues reads back as RunTimes. CheckRegistration
            ' then treats any value under 32 there as a day of the month.
            bToSave = SaveValues(bReg, bYear, bMonth, bLabs, bDay)

            sKey = encryption.EncryptToHex(bToSave)
            Return sKey

        End Function

        ''' <summary>
        ''' Builds a 15-byte block and passes it to cEncrypt.EncryptToCode. Bytes 0-1 hold the days
        ''' since 1 Jan 2007, or FF FF for no expiry. Byte 2 is fileBU, bytes 3-6 the numeric code,
        ''' bytes 7-8 the labs, byte 9 the agent id, and the rest are zero. A checksum is then
        ''' appended as hex.
        ''' </summary>
        Public Function Calculate34Key(ByVal sCode As String, ByVal bNoExp As Boolean, ByVal bLabs As Short, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYear As Byte, ByVal fileBU As Byte, ByVal bAgentId As Byte) As String
            Dim bReg() As Byte
            Dim bLab() As Byte
            Dim bToSave(14) As Byte
            Dim regDate As Date
            Dim ts As TimeSpan
            Dim regCodeNum As UInteger
            Dim iHash As Integer
            Dim days As UShort
            Dim encryptor As cEncrypt
            Dim base34Key As String
            Dim sHash As Byte

            ' CUInt throws if the code is not a number that fits in an unsigned 32-bit value.
            regCodeNum = CUInt(sCode)

            ' New Date throws for an impossible day or month. The CType to UShort below overflows
            ' for dates before 2007 or more than 65535 days after it.
            regDate = New Date(2000 + bYear, bMonth, bDay)
            ts = regDate - New Date(2007, 1, 1)
            days = CType(ts.Days, UShort)

            bLab = BitConverter.GetBytes(bLabs)
            bReg = BitConverter.GetBytes(regCodeNum)
            Dim bDate() As Byte = BitConverter.GetBytes(days)

            If bNoExp Then
                ' FF FF is the no-expiry marker, which get34Hash tests before decoding a day
                ' count.
                bDate(0) = &HFF
                bDate(1) = &HFF
            End If

            bToSave(0) = bDate(0)
            bToSave(1) = bDate(1)

            bToSave(2) = fileBU

            bToSave(3) = bReg(0)
            bToSave(4) = bReg(1)
            bToSave(5) = bReg(2)
            bToSave(6) = bReg(3)

            bToSave(7) = bLab(0)
            bToSave(8) = bLab(1)

            bToSave(9) = bAgentId
            bToSave(10) = 0
            bToSave(11) = 0
            bToSave(12) = 0
            bToSave(13) = 0

            ' The checksum covers only bytes 0-6: the date, fileBU and the code. For example, 365
            ' days (6D 01), fileBU 0 and code 12345678 (4E 61 BC 00) sum to 473, and 473 mod 256 =
            ' 217, giving "D9".
            iHash = CInt(bToSave(0)) + bToSave(1) + bToSave(2) + bToSave(3) + bToSave(4) + bToSave(5) + bToSave(6)
            sHash = CType(iHash Mod 256, Byte)

            encryptor = New cEncrypt()
            base34Key = encryptor.EncryptToCode(bToSave)
            encryptor = Nothing

            ' Hex$ adds no leading zero, so the suffix is one or two characters. get34Hash
            ' compares it with everything after character 32.
            base34Key &= Hex$(sHash)

            Return base34Key

        End Function

        ''' <summary>
        ''' Reverses Calculate34Key. It decodes the first 32 characters, reads the labs, date, code
        ''' and fileBU, and recomputes the checksum over bytes 0-6. The ByRef outputs are set before
        ''' the checksum test, but sCode is filled only when it passes.
        ''' </summary>
        Private Function get34Hash(ByVal sHashCode As String, ByRef sCode As String, ByRef bNoExp As Boolean, ByRef bLabs As UInt16, ByRef bDay As Byte, ByRef bMonth As Byte, ByRef bYear As Byte, ByRef fileBU As Byte) As Boolean
            Dim base34Key As String = sHashCode.Substring(0, 32)
            Dim decryptor As New cEncrypt
            Dim regCodeInt As UInt32
            Dim days As Integer
            Dim theDate As Date
            Dim iHash As Integer
            Dim sHash As Byte

            sCode = ""

            Dim bKey() As Byte = Nothing

            Try
                bKey = decryptor.Decrypt(decryptor.ConvertCodeToByte(base34Key))
            Catch ex As Exception
                ' A failed conversion or decryption counts as an invalid key rather than an error.
                Return False
            End Try

            bLabs = BitConverter.ToUInt16(bKey, 7)

            If bKey(0) = &HFF AndAlso bKey(1) = &HFF Then
                ' No-expiry keys decode to year 99, month 12, day 31. CheckRegistration turns that
                ' into 31 Dec 2099.
                bYear = 99
                bMonth = 12
                bDay = 31
                bNoExp = True
            Else
                days = BitConverter.ToInt16(bKey, 0)
                ' For example, bytes 6D 01 give 365 days, and 1 Jan 2007 plus 365 days is 1 Jan
                ' 2008, so year 8, month 1, day 1.
                theDate = New Date(2007, 1, 1).AddDays(days)
                bYear = CType(theDate.Year - 2000, Byte)
                bMonth = CType(theDate.Month, Byte)
                bDay = CType(theDate.Day, Byte)
                bNoExp = False
            End If

            regCodeInt = BitConverter.ToUInt32(bKey, 3)

            fileBU = bKey(2)

            iHash = CInt(bKey(0)) + bKey(1) + bKey(2) + bKey(3) + bKey(4) + bKey(5) + bKey(6)

            sHash = CType(iHash Mod 256, Byte)

            If Hex$(sHash) <> sHashCode.Substring(32) Then
                Return False
            End If

            sCode = CStr(regCodeInt)

            Return True

        End Function

        ''' <summary>
        ''' Chooses the decoder by length and character set. Empty strings and lengths other than 32
        ''' or 34 return -1.
        ''' </summary>
        Private Function VerifyRegCode(ByVal reg_code As String) As Short
            'Retrun value meanings
            '0 - validates as 32H format "[0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F]"
            '1 - validates as 34Z format "[2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z]"
            '-1 - not a valid format

            If reg_code = "" Then Return -1
            If reg_code.Length = 32 Then
                If reg_code Like "[0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F][0-F]" Then
                    Return 0
                Else
                    Return -1
                End If
            End If
            If reg_code.Length = 34 Then
                If reg_code Like "[2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z][2-Z]" Then
                    Return 1
                Else
                    Return -1
                End If
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Decodes the key with the hex or the 34-character scheme, then checks it against the
        ''' machine and the date. The properties are set as it goes, so callers read the decoded
        ''' values from this instance afterwards.
        ''' </summary>
        Private Function CheckRegistration(ByVal sRegCode As String) As rg
            Dim sCode As String = ""
            Dim bLabs As Short
            Dim bUses, bMonth, bYear As Byte
            Dim rgResult As rg

            Dim bNoExp As Boolean

            Dim exp As Date
            Dim mon As Date
            Dim iday As Date
            Dim bLabs34 As UInt16
            Dim regVal As Short

            ' The key is stored before validation, so EnterKey can save RegKey once this returns
            ' an accepted status.
            RegKey = sRegCode

            If sMachineCode = "" Then sMachineCode = CombinedSerialNumber()
            If sRegCode = "" Then Return rg.REG_NULL
            regVal = VerifyRegCode(sRegCode)
            Select Case regVal
                Case -1
                    ' A key in neither format reports REG_INVALIDMACHINE, which verifyRegistration
                    ' handles by resetting to a trial key.
                    Return rg.REG_INVALIDMACHINE
                Case 0
                    GetSettings(sRegCode, sCode, bLabs, bUses, bMonth, bYear)
                    If sCode = "" Then Return rg.REG_INVALIDMACHINE

                    Select Case VerifyMachineCode(sCode)
                        Case rg.REG_INVALIDMACHINE
                            rgResult = rg.REG_INVALIDMACHINE
                            ' After a machine mismatch, the key in pubSettings is replaced. The
                            ' mismatched key's year, month and uses still go through the date
                            ' checks below, which can replace this result.
                            ResetKey()
                        Case rg.REG_TRIAL
                            ' A trial key whose run count has reached zero reports expired. Any
                            ' other trial key returns at once, without the date checks.
                            If bUses = 0 Then
                                rgResult = rg.REG_EXPIRED
                                Return rgResult
                            End If
                            rgResult = rg.REG_TRIAL
                            Return rgResult
                        Case rg.REG_OK
                            rgResult = rg.REG_OK
                    End Select

                Case 1
                    bNoExp = False
                    ' The day decoded from the key lands in bUses. The fileBU output is discarded.
                    If Not get34Hash(sRegCode, sCode, bNoExp, bLabs34, bUses, bMonth, bYear, 0) Then
                        Return rg.REG_INVALID
                    End If
                    rgResult = rg.REG_OK
                    RegCode = sCode
                    Labs = CType(bLabs34, Short)
                    RunTimes = bUses
                    Year = bYear
                    Month = bMonth
            End Select

            ' A zero month or year always reads as expired. The no-expiry 34-character key passes
            ' because it decodes to month 12 of year 99.
            If bMonth = 0 Or bYear = 0 Then
                Return rg.REG_EXPIRED
            End If

            ' The date is 2000 plus the year, then month minus one. For example, year 8, month 3
            ' and uses 15 give 15 Mar 2008. With uses of 32 or more, the date is the first of the
            ' month.
            exp = New Date(2000, 1, 1)
            mon = exp.AddYears(bYear)
            iday = mon.AddMonths(bMonth - 1)

            If bUses < 32 Then
                RegDate = iday.AddDays(bUses - 1)
            Else
                RegDate = iday
            End If

            ' Dates before 2008 are expired whatever today's date is.
            If RegDate.Year < 2008 Then
                Return rg.REG_EXPIRED
            End If

            If Now > RegDate Then
                Return rg.REG_EXPIRED
            End If

            ' A date less than 31 days ahead reports near expiry instead of the decoded status.
            If Now.AddDays(31) > RegDate Then
                Return rg.REG_NEAREXPIRE
            End If

            Return rgResult
        End Function

        ''' <summary>
        ''' Reads an upload expiry from a 16-character key decoding to three bytes: years since
        ''' 2000, month and day. For example, 10, 6, 30 gives 30 Jun 2010. A wrong length returns 1
        ''' Jan 1999, and a failed decrypt returns Date.MinValue. Either way the date is in the past
        ''' for verifyRegistration.
        ''' </summary>
        Public Function GetUpLoadExpDate(ByVal sKey As String) As Date
            If sKey.Length <> 16 Then Return CType("01/01/1999", Date)
            Dim bValues() As Byte

            Dim encrypt As New cEncrypt

            Try
                bValues = encrypt.Decrypt(encrypt.ConvertHexToByte(sKey))
            Catch ex As Exception
                Return Date.MinValue
            End Try

            If bValues.Length <> 3 Then Return CType("01/01/1999", Date)

            Dim exp As New Date()
            ' New Date() is 1 Jan 0001, so adding 1999 years gives 1 Jan 2000.
            exp = exp.AddYears(1999)
            exp = exp.AddYears(bValues(0))
            exp = exp.AddMonths(bValues(1) - 1)
            exp = exp.AddDays(bValues(2) - 1)
            Return exp
        End Function

        ''' <summary>
        ''' The code must equal this machine's code, or equal the all-zero trial code that ResetKey
        ''' writes.
        ''' </summary>
        Private Function VerifyMachineCode(ByVal _sRegCode As String) As rg
            If _sRegCode = sMachineCode Then Return rg.REG_OK
            If _sRegCode = "00000000" Then Return rg.REG_TRIAL
            Return rg.REG_INVALIDMACHINE
        End Function

        Private Function DiskSerialNumber() As String
            Dim ExeLoc, DriveLoc As String
            ExeLoc = System.Reflection.Assembly.GetExecutingAssembly.Location
            ' Takes the drive root from the assembly path, e.g. "C:\" from "C:\App\x.exe".
            DriveLoc = Left(ExeLoc, 3)
            DiskSerialNumber = GetVolumeSerial(DriveLoc)
        End Function

        Private Function GetVolumeSerial(ByVal strDrive As String) As String

            Dim serNum As UInt64
            Dim maxCompLen As UInt32
            Dim VolLabel As New StringBuilder(256) ' Label
            Dim VolFlags As UInt32
            Dim FSName As New StringBuilder(256) ' File System Name
            Dim Ret As Boolean

            ' Get the volume information
            Ret = GetVolumeInformation(strDrive, VolLabel,
                    System.Convert.ToUInt32(VolLabel.Capacity), serNum, maxCompLen, VolFlags, FSName,
                    System.Convert.ToUInt32(FSName.Capacity))

            ' Ret is not checked. If the call fails, serNum keeps its default 0 and "0" is
            ' returned.
            Return serNum.ToString


        End Function

        ''' <summary>
        ''' Parses the first 12 characters of the serial, adds 200 and keeps the last eight digits.
        ''' For example, 1234567890 becomes 1234568090, which gives "34568090". Results shorter than
        ''' eight digits are returned whole.
        ''' </summary>
        Private Function CombinedSerialNumber() As String
            Dim PCSerial, diskSerial As Long
            Dim diskSer As String

            diskSer = DiskSerialNumber()
            diskSerial = CLng(Left(diskSer, 12))
            PCSerial = diskSerial + m_PRODUCT_SERIAL
            Return Right(CStr(PCSerial), 8)

        End Function

        Public Function DecrementUse() As Integer
            ' Re-encodes the current values with one fewer run and stores the key in pubSettings.
            ' Labs is narrowed to a byte. The returned RunTimes is the in-memory count, which this
            ' method leaves unchanged.
            pubSettings.RegKey = SaveValues(CStr(RegCode), CType(Year, Byte), CType(Month, Byte), CType(Labs, Byte), CType(RunTimes - 1, Byte))
            Return RunTimes
        End Function

        Public Function verifyRegistration(ByRef sMessage As String) As Boolean

            ' Upload is enabled only while the date decoded from the upload key is in the future.
            If GetUpLoadExpDate(pubSettings.UploadKey) > Now Then
                pubSettings.UploadEnable = True
            Else
                pubSettings.UploadEnable = False
            End If

            Dim REG_FLAG As rg
            REG_FLAG = CheckRegistration(pubSettings.RegKey)

            ' With no usable key and no LabSet flag, the key falls back to a trial key and is
            ' rechecked. Once LabSet is set, these cases stay expired.
            If REG_FLAG = rg.REG_INVALIDMACHINE Or REG_FLAG = rg.REG_NULL Then
                If Not pubSettings.LabSet Then
                    ResetKey()
                    REG_FLAG = CType(IsRegistered(), rg)
                Else
                    REG_FLAG = rg.REG_EXPIRED
                End If
            End If

            ' LabSet makes the result expired whatever the key says. Expiry sets LabSet below, so
            ' it stays set until EnterKey accepts a key.
            If pubSettings.LabSet Then REG_FLAG = rg.REG_EXPIRED
            ' Publishes the decoded values from the last CheckRegistration call, including the
            ' computed RegDate as the expiry date.
            pubSettings.LabType = CType(Labs, Integer)
            pubSettings.RegCode = RegCode
            pubSettings.machCode = machCode
            pubSettings.ExpiryDate = RegDate
            pubSettings.Registered = CByte(REG_FLAG)
            My.Application.Labs = Labs
            If pubSettings.SiteName = "" Then
                pubSettings.SiteName = My.Computer.Name
            End If

            ' Only OK and near expiry allow use. Near expiry and expiry also fill sMessage.
            If REG_FLAG = rg.REG_OK Then
                Return True
            ElseIf REG_FLAG = rg.REG_TRIAL Then
                Return False
            ElseIf REG_FLAG = rg.REG_NEAREXPIRE Then
                sMessage = "Your license to use this software will expire soon!" & vbCrLf & "Go to About on the Help menu to get details on how to renew the license."
                Return True
            ElseIf REG_FLAG = rg.REG_EXPIRED Then
                sMessage = "Your license to use this software has expired: Contact software support to obtain a new license "
                pubSettings.LabSet = True
                Return False
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Accepts the key on OK, trial or near expiry. It then clears LabSet and saves the key and
        ''' lab count to pubSettings. A machine mismatch inside CheckRegistration can still
        ''' overwrite pubSettings.RegKey with a trial key, even though this returns False.
        ''' </summary>
        Public Function EnterKey(ByVal sKey As String, ByVal bShowDialog As Boolean) As Boolean
            Dim iStatus As Byte

            iStatus = CType(CheckRegistration(sKey), Byte)

            If iStatus = CType(rg.REG_OK, Byte) Or iStatus = CType(rg.REG_TRIAL, Byte) Then
                pubSettings.LabSet = False
                If bShowDialog Then MessageBox.Show("Activation successful", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                pubSettings.RegKey = RegKey
                pubSettings.LabType = CType(Labs, Integer)
                Return True
            ElseIf iStatus = CType(rg.REG_NEAREXPIRE, Byte) Then
                pubSettings.LabSet = False
                If bShowDialog Then MessageBox.Show("Activation successful, however the license to use this software will expire soon", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                pubSettings.RegKey = RegKey
                pubSettings.LabType = CType(Labs, Integer)
                Return True
            ElseIf iStatus = CType(rg.REG_EXPIRED, Byte) Then
                If bShowDialog Then MessageBox.Show("Activation code expired", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                If bShowDialog Then MessageBox.Show("Activation failed", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End Function

        ''' <summary>
        ''' Layout shared with GetValues: year, month, the code bytes, labs, uses. With an 8-byte
        ''' code the array is 12 bytes, and labs and uses land at 10 and 11, the offsets GetValues
        ''' reads.
        ''' </summary>
        Public Function SaveValues(ByVal bCode() As Byte, ByVal bYear As Byte, ByVal bMonth As Byte, ByVal bLabs As Byte, ByVal bUses As Byte) As Byte()
            Dim codeLength As Integer = bCode.GetUpperBound(0) + 1
            Dim bToSave(bCode.GetUpperBound(0) + 3 + 1) As Byte

            bToSave(0) = bYear
            bToSave(1) = bMonth
            Dim i As Integer
            For i = 0 To codeLength - 1
                bToSave(i + 2) = bCode(i)
            Next

            bToSave(codeLength + 2) = bLabs
            bToSave(codeLength + 3) = bUses

            Return bToSave
        End Function

        ''' <summary>
        ''' Same layout as the byte overload, built from the code string and returned as cEncrypt's
        ''' hex form.
        ''' </summary>
        Public Function SaveValues(ByVal sCode As String, ByVal bYear As Byte, ByVal bMonth As Byte, ByVal bLabs As Byte, ByVal bUses As Byte) As String
            Dim bReg() As Byte
            Dim codeLength As Integer

            Dim encryption As New cEncrypt
            Dim bToSave() As Byte

            bReg = encryption.StrToByteArray(sCode)
            codeLength = bReg.GetUpperBound(0) + 1

            ReDim bToSave(bReg.GetUpperBound(0) + 4)

            bToSave(0) = bYear
            bToSave(1) = bMonth
            Dim i As Integer
            For i = 0 To codeLength - 1
                bToSave(i + 2) = bReg(i)
            Next

            bToSave(codeLength + 2) = bLabs
            bToSave(codeLength + 3) = bUses

            Return encryption.EncryptToHex(bToSave)

        End Function

        ''' <summary>
        ''' Rethrows so that GetSettings can detect a bad key. The offsets assume an 8-byte code and
        ''' at least 12 decoded bytes. Fewer bytes throw an IndexOutOfRangeException from this
        ''' method.
        ''' </summary>
        Public Sub GetValues(ByVal sKey As String)
            Dim bValues() As Byte
            Dim bCode() As Byte

            Dim encryption As New cEncrypt

            Try
                bValues = encryption.Decrypt(encryption.ConvertHexToByte(sKey))
            Catch ex As Exception
                Throw
            End Try

            ReDim bCode(7)
            Dim i As Integer
            For i = 0 To 7
                bCode(i) = bValues(i + 2)
            Next

            RegCode = encryption.ByteArrayToString(bCode)
            Year = bValues(0)
            Month = bValues(1)
            Labs = bValues(10)
            RunTimes = bValues(11)

        End Sub

    End Class

End Namespace
