Module Func_mod

    ''' <summary>
    ''' Set to 1 when a key is not found in the data text. ShowDataString clears it first.
    ''' </summary>
    Public dataError As Byte

    ''' <summary>
    ''' Position of value number n (from 0) on the line that starts with key, such as "0a:".
    ''' The values follow "key " and are separated by single spaces.
    ''' </summary>
    Public Function GetDataPosition(ByVal dataString As String, ByVal key As String, ByVal n As UInt32) As UInt32
        Dim pos As Integer

        If dataString.StartsWith(key, StringComparison.Ordinal) Then
            pos = 0
        Else
            pos = dataString.IndexOf(vbLf + key, StringComparison.Ordinal)
            If pos < 0 Then
                ' A missing key points at the end of the text, where the value is empty.
                dataError = 1
                Return dataString.Length
            End If
            pos += 1
        End If

        pos += key.Length + 1
        Do While n > 0 And pos < dataString.Length
            pos = dataString.IndexOf(" ", pos, StringComparison.Ordinal) + 1
            If pos = 0 Then pos = dataString.Length
            n -= 1
        Loop

        Return Math.Min(pos, dataString.Length)
    End Function

    ''' <summary>
    ''' Length of the value that starts at pos, up to the next space, line end or end of text.
    ''' </summary>
    Public Function GetDataLength(ByVal dataString As String, ByVal pos As UInt32) As UInt32
        Dim endPos As Integer = dataString.IndexOfAny(New Char() {" "c, vbCr, vbLf}, pos)

        If endPos < 0 Then endPos = dataString.Length
        Return endPos - pos
    End Function

    ''' <summary>
    ''' Two hex digits as decimal text: "2D" gives "45".
    ''' </summary>
    Public Function ConvertStrToDec(ByVal hexString As String) As String
        Return Convert.ToByte(hexString, 16).ToString
    End Function

    ''' <summary>
    ''' Four hex digits holding a 16-bit value low byte first, as decimal text: "E803" gives "1000".
    ''' </summary>
    Public Function Convert16StrToDec(ByVal hexString As String) As String
        Return (Convert.ToByte(hexString.Substring(2, 2), 16) * 256 + Convert.ToByte(hexString.Substring(0, 2), 16)).ToString
    End Function

End Module
