''' <summary>
''' Turns a buffer of instrument text into a two-row table of readings. Whitespace and null
''' characters become Chr(3) delimiters, runs of delimiters collapse, and a delimiter after a letter
''' is removed to join a letter prefix to its number. Only tokens before the last delimiter are
''' returned. The trailing fragment is written back through the ByRef argument to be joined with the
''' next chunk.
''' </summary>
Public Class cParseData

    ''' <summary>
    ''' "12 34 5" gives values "12" and "34" in row 1 and leaves "5" in locDensInput. Input with no
    ''' delimiter is kept whole and Nothing is returned.
    ''' </summary>
    Public Function ParseInput(ByRef locDensInput As String) As String(,)
        If locDensInput.Length = 0 Then
            Return Nothing
        End If
        Dim parts() As String
        Dim pos As Integer
        Dim s As String = replaceNull(locDensInput)
        s = replaceDelim(s)
        s = RemoveDelimSpace(s)
        pos = s.LastIndexOf(Chr(3))
        If pos <> -1 Then
            locDensInput = s.Substring(pos + 1)
            s = s.Substring(0, pos)
            parts = Split(s, Chr(3))
            Return SplitDelims(parts)
        End If
        locDensInput = s
        Return Nothing
    End Function

    Private Function RemoveDelimSpace(ByVal s As String) As String
        ' Because startPos is Static, the scan start carries over between recursive calls.
        Static startPos As Integer
        Dim afterText As Boolean
        Dim result As String = s
        afterText = False
        Dim ch As Char
        ' A delimiter after a non-numeric character is removed, so "D", Chr(3), "123" becomes
        ' "D123".
        For i As Integer = startPos To result.Length - 1
            ch = CChar(result.Substring(i))
            If afterText And ch = Chr(3) Then
                result = result.Remove(i, 1)
                startPos = i - 1
                Return RemoveDelimSpace(result)
            End If
            If ch <> Chr(3) AndAlso Not IsNumeric(ch) Then
                afterText = True
            Else
                afterText = False
            End If
        Next
        startPos = 0
        Return result
    End Function

    Private Function SplitDelims(ByVal sInput() As String) As String(,)
        ' Row 0 holds a one-letter prefix or Nothing, and row 1 the value, one column per token.
        Dim result(1, sInput.GetUpperBound(0)) As String
        For i As Integer = 0 To sInput.GetUpperBound(0)
            If Not IsNumeric(sInput(i).Substring(0, 1)) Then
                result(0, i) = sInput(i).Substring(0, 1)
                result(1, i) = sInput(i).Substring(1)
            Else
                result(1, i) = sInput(i)
            End If
        Next
        Return result
    End Function

    Private Function replaceDelim(ByVal s As String) As String
        s = s.TrimStart()
        Dim pos As Integer
        Dim result As String = s.Replace(vbLf, Chr(3))
        result = result.Replace(" ", Chr(3))
        result = result.Replace(vbCr, Chr(3))
        result = result.Replace(vbTab, Chr(3))
        ' An asterisk is read as the digit zero.
        result = result.Replace("*", "0")
        Do
            pos = result.IndexOf(Chr(3) & Chr(3))
            If pos > -1 Then
                result = result.Remove(pos, 1)
            End If
        Loop While pos > -1
        Return result
    End Function

    Private Function replaceNull(ByVal s As String) As String
        s = s.Replace(vbNullChar, " ")
        Return s
    End Function
End Class
