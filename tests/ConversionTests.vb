''' <summary>
''' Finding values in the settings text, and the conversions between it and the EEPROM bytes.
''' </summary>
Public Class ConversionTests

    ''' <summary>
    ''' Each line is a key, a space, values separated by single spaces and a bracketed name; "00: "
    ''' has nothing before its line end, so its value is empty, and "10: 1" ends the text without
    ''' one.
    ''' </summary>
    Private Const Text As String = "00: " & vbCrLf & "0a: 10 20 30 <pv angle #1>" & vbCrLf & "0e: 8 6 <nr pv points>" & vbCrLf & "10: 1"

    <Theory>
    <InlineData("0a:", 2, "30")>
    <InlineData("0e:", 1, "6")>
    <InlineData("10:", 0, "1")>
    <InlineData("00:", 0, "")>
    Public Sub ValueIsFoundByLineKeyAndNumber(ByVal key As String, ByVal n As Integer, ByVal expected As String)
        dataError = 0
        Dim pos = GetDataPosition(Text, key, n)

        Assert.Equal(expected, Text.Substring(pos, GetDataLength(Text, pos)))
        Assert.Equal(0, dataError)
    End Sub

    <Fact>
    Public Sub AMissingKeySetsDataErrorAndGivesAnEmptyValue()
        dataError = 0
        ' A missing key returns the text's length, so Substring(Length, 0) gives "" without
        ' throwing, whatever n is.
        Dim pos = GetDataPosition(Text, "0b:", 3)

        Assert.Equal("", Text.Substring(pos, GetDataLength(Text, pos)))
        Assert.Equal(1, dataError)
    End Sub

    <Fact>
    Public Sub ANumberPastTheValuesOfALineIsNoError()
        dataError = 0
        ' From n = 2 on, the positions fall on the words of "<nr pv points>", since spaces are
        ' counted past the values; only dataError is checked.
        For n = 0 To 4
            Dim pos = GetDataPosition(Text, "0e:", n)
            Text.Substring(pos, GetDataLength(Text, pos))
        Next

        Assert.Equal(0, dataError)
    End Sub

    <Fact>
    Public Sub HexIsConvertedToDecimalLowByteFirst()
        Assert.Equal("45", ConvertStrToDec("2D"))
        Assert.Equal("1000", Convert16StrToDec("E803"))
    End Sub

    <Fact>
    Public Sub EepromTextBecomesSettingsTextAndBytesAgain()
        Dim bytes As New List(Of Byte) From {2, &HE8, 3, &H20, &H3, 5, 3}
        bytes.AddRange({0, 100, 100, 100, 100, 100, 100, 100})
        bytes.AddRange({10, 20, 30, 40, 50, 60, 70, 80, 11, 21, 31, 41, 51, 61, 71, 81})
        bytes.AddRange({20, 30, 40, 50, 60, 70, 80, 90})
        bytes.AddRange({5, 15, 25, 35, 45, 55, 65, 75, 6, 16, 26, 36, 46, 56, 66, 76})
        bytes.AddRange({2, 8, 4, 1, 0})
        AvrDataVer = "0102"

        ' The expected 1000 is E8 03 read low byte first; 500 to 7500 are a hundred times the
        ' bytes 5 to 75.
        Dim settings = ConvertAvrEepDataToString(String.Concat(bytes.Select(Function(b) b.ToString("X2"))))
        Assert.Contains("06: 1000 <pv close>", settings)
        Assert.Contains("0c: 500 1500 2500 3500 4500 5500 6500 7500 <pv rev #1>", settings)

        ConvertAvrStringToEepData(settings)
        ' The 62 bytes are the 60 above plus two in front, 1 and 2, which match AvrDataVer "0102".
        Assert.Equal(62UI, dataArraySize)
        Assert.Equal(New Byte() {1, 2}.Concat(bytes), dataArray.Take(62))
    End Sub

End Class
