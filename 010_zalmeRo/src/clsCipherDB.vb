Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class cEncrypt
	'Triple DES SP encryption
	'using embedded key and IV
	Private key() As Byte = Encoding.ASCII.GetBytes("zalmeRo QC licence key 1")
	Private iv() As Byte = Encoding.ASCII.GetBytes("zalmeRoQ")
	Private QCKey() As Byte = New Byte(23) {}	'placeholder: 24-byte key
	''' <summary>
	''' '2' is digit zero in longNum's alphabet, so left-padding a one-character code keeps its
	''' value and makes every byte two characters long.
	''' </summary>
	Private Const padCode As Char = "2"c
	Public Function EncryptToHex(ByVal inputInBytes() As Byte) As String
		Dim encryptB() As Byte
		encryptB = Encrypt(inputInBytes)
		Return ConvertByteToHex(encryptB)
	End Function 'EncryptToHex
	Public Function EncryptToCode(ByVal inputInBytes() As Byte) As String
		Dim encryptB() As Byte
		encryptB = Encrypt(inputInBytes)
		Return ConvertByteToCode(encryptB)
	End Function 'EncryptToCode

	Public Function Encrypt(ByVal inputInBytes As Byte()) As Byte()
		'Triple DES SP encrpytion
		Dim tripDES As New TripleDESCryptoServiceProvider
		'initialize encryption
		Dim encryptor As ICryptoTransform = tripDES.CreateEncryptor(key, iv)
		Dim ms As New MemoryStream
		Dim encCSStream As New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
		encCSStream.Write(inputInBytes, 0, inputInBytes.Length)
		' FlushFinalBlock pads the last block (PKCS7 by default), so output length is the input
		' rounded up to the next multiple of 8; both 10 and 8 bytes give 16.
		encCSStream.FlushFinalBlock()
		ms.Position = 0
		Dim retBytes(CInt(ms.Length) - 1) As Byte
		ms.Read(retBytes, 0, CInt(ms.Length))
		encCSStream.Close()
		'Return bytes read from the memory stream
		Return retBytes
	End Function 'Encrypt
	Public Function Decrypt(ByVal inputInBytes() As Byte) As Byte()
		Dim tripDES As New TripleDESCryptoServiceProvider
		Dim decryptor As ICryptoTransform = tripDES.CreateDecryptor(key, iv)
		Dim ms As New MemoryStream
		Dim decryptCSStream As New CryptoStream(ms, decryptor, CryptoStreamMode.Write)
		Try
			decryptCSStream.Write(inputInBytes, 0, inputInBytes.Length)
			' Wrong key material or damaged input usually fails here on the padding check, and the
			' exception goes back to the caller.
			decryptCSStream.FlushFinalBlock()
		Catch exp As Exception
			Throw exp
		End Try
		ms.Position = 0
		Dim retBytes(CInt(ms.Length) - 1) As Byte
		ms.Read(retBytes, 0, CInt(ms.Length))
		decryptCSStream.Close()
		Return retBytes
	End Function 'Decrypt
	Public Function ConvertByteToHex(ByVal bByte() As Byte) As String
		Dim i As Integer
		Dim sOutput As String
		Dim xHex As String
		sOutput = ""
		For i = 0 To bByte.GetUpperBound(0)
			xHex = Hex(bByte(i))
			' Hex drops leading zeros, so byte 10 gives "A", padded to "0A".
			If Len(xHex) = 1 Then xHex = "0" & xHex
			sOutput = sOutput & xHex
		Next i
		Return sOutput
	End Function
	Public Function ConvertByteToCode(ByVal bByte() As Byte) As String
		Dim i As Integer
		Dim sOutput As String
		Dim xHex As String
		Dim convert As New longNum
		sOutput = ""
		For i = 0 To bByte.GetUpperBound(0)
			' A byte is at most 255 = 7*32+31, so getCode gives one or two digits; 5 gives "7",
			' padded to "27", and 255 gives "9Z".
			xHex = convert.getCode(bByte(i)).PadLeft(2, padCode)
			sOutput = sOutput & xHex
		Next i
		Return sOutput
	End Function
	Public Function ConvertHexToByte(ByVal sHex As String) As Byte()
		Dim i As Integer
		Dim sTemp As String
		Dim bOut As Byte
		Dim xTemp(CInt((sHex.Length / 2) - 1)) As Byte
		Dim indx As Integer = 0
		For i = 0 To sHex.Length - 2 Step 2
			sTemp = sHex.Substring(i, 2)
			bOut = Byte.Parse(sTemp, Globalization.NumberStyles.HexNumber)
			xTemp(indx) = bOut
			indx += 1
		Next i
		Return xTemp
	End Function
	Public Function ConvertCodeToByte(ByVal sHex As String) As Byte()
		Dim i As Integer
		Dim sTemp As String
		Dim Temp As New longNum
		Dim xTemp(CInt((sHex.Length / 2) - 1)) As Byte
		Dim indx As Integer = 0
		For i = 0 To sHex.Length - 2 Step 2
			sTemp = sHex.Substring(i, 2)
			' getNumber returns a Long, and a pair above 255, such as "ZZ" (1023), cannot narrow
			' to Byte and raises an overflow.
			xTemp(indx) = Temp.getNumber(sTemp)
			indx += 1
		Next i
		Return xTemp
	End Function
	Function StrToByteArray(ByVal str As String) As Byte()
		Dim encoding As New System.Text.ASCIIEncoding()
		Return encoding.GetBytes(str)
	End Function 'StrToByteArray
	''' <summary>
	''' Bytes above 127 decode as '?'; any exception, such as a null array, gives an empty string.
	''' </summary>
	Function ByteArrayToString(ByVal dBytes() As Byte) As String
		Dim ascii As New ASCIIEncoding
		Try
			Return ascii.GetString(dBytes)
		Catch e As Exception
			Return ""
		Finally

		End Try

	End Function 'ByteArrayToString
End Class
Public Class longNum
	Private enc As String = "23456789ABCDEFGHJKLMNPQRSTUVWXYZ" 'remove ambig chars
	''' <summary>
	''' Writes the number in base 32 with enc as the digits. Values 0 to 31 are one character;
	''' larger values recurse on the quotient and append the remainder digit, so 100 = 3*32+4 gives
	''' "56".
	''' </summary>
	Public Function getCode(ByVal inpNumber As UInt32) As String
		Dim result As Long
		Dim remain As Long
		Select Case inpNumber
			Case 0 To 31
				Return enc.Substring(CInt(inpNumber), 1)
			Case Else
				result = Math.DivRem(inpNumber, 32, remain)
				Return getCode(CType(result, UInt32)) & getCode(CType(remain, UInt32))
		End Select
	End Function
	Public Function getCode(ByVal inp As Byte) As String
		Return getCode(CType(inp, UInt32))
	End Function

	''' <summary>
	''' Inverse of getCode: each character is weighted by 32 to the power of its distance from the
	''' end, so "56" gives 3*32+4 = 100. A character missing from enc looks up as -1.
	''' </summary>
	Public Function getNumber(ByVal inp As String) As Long
		Dim cnt As Integer = 0
		Dim total As Long
		For i As Integer = (inp.Length - 1) To 0 Step -1
			Dim num As Long = lookupNumber(inp.Substring(cnt, 1))
			If i = 0 Then
				total += num
			Else
				total += num * (32 ^ i)
			End If
			cnt += 1
		Next
		Return total
	End Function

	Private Function lookupNumber(ByVal s As String) As Integer
		Return enc.IndexOf(s)
	End Function

End Class
