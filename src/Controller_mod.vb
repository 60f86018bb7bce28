' Moves device settings between three forms: a packed string with two characters per byte, a keyed
' text form with one "NN: values <label>" line per field, and the byte array dataArray.
' ConvertAvrEepDataToString turns the packed string into the keyed text. ShowDataString copies the
' keyed text in avrDataString into Form1's controls, and CollectData rebuilds avrDataString from
' those controls. ConvertAvrStringToEepData packs the keyed text into dataArray and sets
' dataArraySize. TakeShownNumbers must run after number texts are set and before their Values are
' read.
Imports DalveLin.AVRcommand_mod
Imports DalveLin.Func_mod

Module Controller_mod

    Public avrEepDataString As String
    ''' <summary>
    ''' Keyed text form of the settings: ShowDataString reads it and CollectData replaces it. Each
    ''' field is found by its "NN:" key, and several values on one line are separated by spaces.
    ''' </summary>
    Public avrDataString As String
    ''' <summary>
    ''' The upper bound 2048 gives 2049 elements, indices 0 to 2048. ConvertAvrStringToEepData
    ''' writes only indices 0 to 61 and leaves the rest as they were.
    ''' </summary>
    Public dataArray(2048) As Byte
    ''' <summary>
    ''' Count of leading dataArray bytes that hold current data; ConvertAvrStringToEepData sets it
    ''' to 62.
    ''' </summary>
    Public dataArraySize As UInt32

    ''' <summary>
    ''' Convert avr device controller data from PPV-RZ to string
    ''' </summary>
    Public Function ConvertAvrEepDataToString(ByVal StringIn As String) As String

        Dim StrOut As String = ("00: " + vbCrLf)
        Dim s1, s2, s3, s4, s5, s6, s7, s8 As String

        StrOut += "01: " + AvrDeviceVerTxt + " <device ver>" + vbCrLf
        StrOut += "02: " + AvrBootVer + " <boot ver>" + vbCrLf
        StrOut += "03: " + AvrSoftwareVer + " <software ver>" + vbCrLf
        StrOut += "04: " + AvrDataVer + " <data ver>" + vbCrLf

        ' Each byte takes two characters, so character offset 2k holds the field that
        ' ConvertAvrStringToEepData stores at dataArray(k + 2). For example, offset 30 is byte 17,
        ' the first map 1 angle. The last read covers characters 118 and 119, so StringIn needs at
        ' least 120 characters or Substring throws ArgumentOutOfRangeException.
        s1 = ConvertStrToDec(StringIn.Substring(0, 2))
        StrOut += "05: " + s1 + " <pv setting nr>" + vbCrLf

        ' The four characters of this 16-bit field match the low and high bytes at dataArray(3)
        ' and dataArray(4).
        s1 = Convert16StrToDec(StringIn.Substring(2, 4))
        StrOut += "06: " + s1 + " <pv close>" + vbCrLf

        s1 = Convert16StrToDec(StringIn.Substring(6, 4))
        StrOut += "07: " + s1 + " <pv open>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(10, 2))
        StrOut += "08: " + s1 + " <pv deviation>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(12, 2))
        StrOut += "09: " + s1 + " <pulse per rev>" + vbCrLf


        ' Characters 14 to 29 are skipped. They are the eight bytes, dataArray(9) to
        ' dataArray(16), that ConvertAvrStringToEepData fills with fixed values instead of reading
        ' from text.
        s1 = ConvertStrToDec(StringIn.Substring(30, 2))
        s2 = ConvertStrToDec(StringIn.Substring(32, 2))
        s3 = ConvertStrToDec(StringIn.Substring(34, 2))
        s4 = ConvertStrToDec(StringIn.Substring(36, 2))
        s5 = ConvertStrToDec(StringIn.Substring(38, 2))
        s6 = ConvertStrToDec(StringIn.Substring(40, 2))
        s7 = ConvertStrToDec(StringIn.Substring(42, 2))
        s8 = ConvertStrToDec(StringIn.Substring(44, 2))
        StrOut += "0a: " + s1 + " " + s2 + " " + s3 + " " + _
                  s4 + " " + s5 + " " + s6 + " " + _
                  s7 + " " + s8 + " <pv angle #1>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(46, 2))
        s2 = ConvertStrToDec(StringIn.Substring(48, 2))
        s3 = ConvertStrToDec(StringIn.Substring(50, 2))
        s4 = ConvertStrToDec(StringIn.Substring(52, 2))
        s5 = ConvertStrToDec(StringIn.Substring(54, 2))
        s6 = ConvertStrToDec(StringIn.Substring(56, 2))
        s7 = ConvertStrToDec(StringIn.Substring(58, 2))
        s8 = ConvertStrToDec(StringIn.Substring(60, 2))
        StrOut += "0b: " + s1 + " " + s2 + " " + s3 + " " + _
                  s4 + " " + s5 + " " + s6 + " " + _
                  s7 + " " + s8 + " <pv angle #2>" + vbCrLf

        ' Characters 62 to 77 are skipped, matching dataArray(33) to dataArray(40), which
        ' ConvertAvrStringToEepData fills with the fixed steps 20 to 90.
        s1 = ConvertStrToDec(StringIn.Substring(78, 2))
        s2 = ConvertStrToDec(StringIn.Substring(80, 2))
        s3 = ConvertStrToDec(StringIn.Substring(82, 2))
        s4 = ConvertStrToDec(StringIn.Substring(84, 2))
        s5 = ConvertStrToDec(StringIn.Substring(86, 2))
        s6 = ConvertStrToDec(StringIn.Substring(88, 2))
        s7 = ConvertStrToDec(StringIn.Substring(90, 2))
        s8 = ConvertStrToDec(StringIn.Substring(92, 2))
        ' Appending "00" shows each stored byte times 100: a stored 35 appears as "3500".
        ' ConvertAvrStringToEepData divides by 100 to get 35 back.
        StrOut += "0c: " + s1 + "00 " + s2 + "00 " + s3 + "00 " + _
                  s4 + "00 " + s5 + "00 " + s6 + "00 " + _
                  s7 + "00 " + s8 + "00 <pv rev #1>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(94, 2))
        s2 = ConvertStrToDec(StringIn.Substring(96, 2))
        s3 = ConvertStrToDec(StringIn.Substring(98, 2))
        s4 = ConvertStrToDec(StringIn.Substring(100, 2))
        s5 = ConvertStrToDec(StringIn.Substring(102, 2))
        s6 = ConvertStrToDec(StringIn.Substring(104, 2))
        s7 = ConvertStrToDec(StringIn.Substring(106, 2))
        s8 = ConvertStrToDec(StringIn.Substring(108, 2))
        StrOut += "0d: " + s1 + "00 " + s2 + "00 " + s3 + "00 " + _
                  s4 + "00 " + s5 + "00 " + s6 + "00 " + _
                  s7 + "00 " + s8 + "00 <pv rev #2>" + vbCrLf


        ' Characters 110 and 111 are skipped, matching dataArray(57), which
        ' ConvertAvrStringToEepData always sets to 2.
        s1 = ConvertStrToDec(StringIn.Substring(112, 2))
        s2 = ConvertStrToDec(StringIn.Substring(114, 2))
        StrOut += "0e: " + s1 + " " + s2 + " <nr pv points>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(116, 2))
        StrOut += "0f: " + s1 + " <pv map sw>" + vbCrLf

        s1 = ConvertStrToDec(StringIn.Substring(118, 2))
        StrOut += "10: " + s1 + " <pv test>" + vbCrLf

        Return StrOut

    End Function


    ''' <summary>
    ''' Convert data string from an avr twi|com eeprom operation to binary data
    ''' </summary>
    Public Sub ConvertAvrStringToEepData(ByRef dataString As String)

        ' Each field is located with GetDataPosition and measured with GetDataLength. As the loops
        ' show, the third argument picks which value on a line is read, counting from 0. Assigning
        ' the text to a Byte converts it implicitly, so text that is not a number, or a number
        ' that rounds outside 0 to 255, throws at that step. Bytes written before the failure stay
        ' changed.
        Dim dataPos, dataLength As UInt32
        Dim intTmp As Integer
        Dim cnt0, cnt1, cnt2, cnt3, cnt4, cnt5 As Byte

        'Version
        dataPos = GetDataPosition(dataString, "04:", 0)
        ' The "04:" value is split into two-character parts: the first two characters go to byte 0
        ' and the next two to byte 1. It needs at least four characters after its position.
        dataArray(0) = dataString.Substring(dataPos, 2)
        dataArray(1) = dataString.Substring(dataPos + 2, 2)

        dataPos = GetDataPosition(dataString, "05:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        dataArray(2) = dataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(dataString, "06:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        intTmp = dataString.Substring(dataPos, dataLength)
        ' The value is split into low and high bytes. For example, 1000 gives 1000 And 255 = 232
        ' in byte 3 and (1000 And 65280) >> 8 = 3 in byte 4, and 3 * 256 + 232 = 1000. Bits above
        ' 16 are dropped.
        dataArray(3) = intTmp And 255
        dataArray(4) = (intTmp And 65280) >> 8

        dataPos = GetDataPosition(dataString, "07:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        intTmp = dataString.Substring(dataPos, dataLength)
        dataArray(5) = intTmp And 255
        dataArray(6) = (intTmp And 65280) >> 8

        dataPos = GetDataPosition(dataString, "08:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        dataArray(7) = dataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(dataString, "09:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        dataArray(8) = dataString.Substring(dataPos, dataLength)

        ' Bytes 9 to 16 have no text line; they get 0 followed by seven values of 100.
        dataArray(9) = 0
        For cnt0 = 0 To 6
            dataArray(10 + cnt0) = 100
        Next

        For cnt1 = 0 To 7
            dataPos = GetDataPosition(dataString, "0a:", cnt1)
            dataLength = GetDataLength(dataString, dataPos)
            dataArray(17 + cnt1) = dataString.Substring(dataPos, dataLength)
        Next

        For cnt2 = 0 To 7
            dataPos = GetDataPosition(dataString, "0b:", cnt2)
            dataLength = GetDataLength(dataString, dataPos)
            dataArray(25 + cnt2) = dataString.Substring(dataPos, dataLength)
        Next

        For cnt3 = 0 To 7
            ' Fills fixed steps: cnt3 from 0 to 7 gives 20, 30, … up to 90 in bytes 33 to 40.
            dataArray(33 + cnt3) = 20 + (10 * cnt3)
        Next

        For cnt4 = 0 To 7
            dataPos = GetDataPosition(dataString, "0c:", cnt4)
            dataLength = GetDataLength(dataString, dataPos)
            ' Rpm text is stored in hundreds: "3500" / 100 = 35. A quotient with a half rounds to
            ' even when it becomes a Byte, so 3450 gives 34 and 3550 gives 36. A quotient that
            ' rounds above 255, such as 25600 / 100, fails the conversion.
            dataArray(41 + cnt4) = dataString.Substring(dataPos, dataLength) / 100
        Next

        For cnt5 = 0 To 7
            dataPos = GetDataPosition(dataString, "0d:", cnt5)
            dataLength = GetDataLength(dataString, dataPos)
            dataArray(49 + cnt5) = dataString.Substring(dataPos, dataLength) / 100
        Next

        'two pv revolution sets
        dataArray(57) = 2

        'number of pv points n map 1 & 2
        For cnt0 = 0 To 1
            ' The two 0e values, at index 0 and 1, go to bytes 58 and 59.
            dataPos = GetDataPosition(dataString, "0e:", cnt0)
            dataLength = GetDataLength(dataString, dataPos)
            dataArray(58 + cnt0) = dataString.Substring(dataPos, dataLength)
        Next

        dataPos = GetDataPosition(dataString, "0f:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        dataArray(60) = dataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(dataString, "10:", 0)
        dataLength = GetDataLength(dataString, dataPos)
        dataArray(61) = dataString.Substring(dataPos, dataLength)

        ' Marks indices 0 to 61 as the filled part; anything beyond keeps earlier contents.
        dataArraySize = 62

    End Sub

    ''' <summary>
    ''' Show data in the GUI
    ''' </summary>
    Public Sub ShowDataString()

        ' The text of each field is copied straight into the control's Text with no numeric
        ' conversion. It uses the same key lookups as ConvertAvrStringToEepData, so both read the
        ' same avrDataString layout.
        Dim dataPos, dataLength As UInt32
        Dim cnt1, cnt2, cnt3, cnt4 As Byte

        ' Cleared here and tested only at the end, so the message reflects this pass alone. Fields
        ' set before a problem stay set.
        dataError = 0
        dataPos = GetDataPosition(avrDataString, "05:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.PvMap.Text = avrDataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(avrDataString, "06:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.PvClosePosition.Text = avrDataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(avrDataString, "07:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.PvOpenPosition.Text = avrDataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(avrDataString, "08:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.Deviation.Text = avrDataString.Substring(dataPos, dataLength)

        dataPos = GetDataPosition(avrDataString, "09:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.PulsesPerRev.Text = avrDataString.Substring(dataPos, dataLength)

        ' The loop index picks both the value on the 0a line and which of the eight map 1 angle
        ' controls receives it.
        For cnt1 = 0 To 7
            dataPos = GetDataPosition(avrDataString, "0a:", cnt1)
            dataLength = GetDataLength(avrDataString, dataPos)
            If cnt1 = 0 Then Form1.PvAnglePoint1Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 1 Then Form1.PvAnglePoint2Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 2 Then Form1.PvAnglePoint3Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 3 Then Form1.PvAnglePoint4Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 4 Then Form1.PvAnglePoint5Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 5 Then Form1.PvAnglePoint6Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 6 Then Form1.PvAnglePoint7Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 7 Then Form1.PvAnglePoint8Map1.Text = avrDataString.Substring(dataPos, dataLength)
        Next

        For cnt2 = 0 To 7
            dataPos = GetDataPosition(avrDataString, "0b:", cnt2)
            dataLength = GetDataLength(avrDataString, dataPos)
            If cnt2 = 0 Then Form1.PvAnglePoint1Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 1 Then Form1.PvAnglePoint2Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 2 Then Form1.PvAnglePoint3Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 3 Then Form1.PvAnglePoint4Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 4 Then Form1.PvAnglePoint5Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 5 Then Form1.PvAnglePoint6Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 6 Then Form1.PvAnglePoint7Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt2 = 7 Then Form1.PvAnglePoint8Map2.Text = avrDataString.Substring(dataPos, dataLength)
        Next

        ' Rpm text goes in unchanged, so the form shows full figures such as 3500 rather than the
        ' hundreds stored in dataArray.
        For cnt3 = 0 To 7
            dataPos = GetDataPosition(avrDataString, "0c:", cnt3)
            dataLength = GetDataLength(avrDataString, dataPos)
            If cnt3 = 0 Then Form1.PvRpmPoint1Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 1 Then Form1.PvRpmPoint2Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 2 Then Form1.PvRpmPoint3Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 3 Then Form1.PvRpmPoint4Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 4 Then Form1.PvRpmPoint5Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 5 Then Form1.PvRpmPoint6Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 6 Then Form1.PvRpmPoint7Map1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt3 = 7 Then Form1.PvRpmPoint8Map1.Text = avrDataString.Substring(dataPos, dataLength)
        Next

        For cnt4 = 0 To 7
            dataPos = GetDataPosition(avrDataString, "0d:", cnt4)
            dataLength = GetDataLength(avrDataString, dataPos)
            If cnt4 = 0 Then Form1.PvRpmPoint1Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 1 Then Form1.PvRpmPoint2Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 2 Then Form1.PvRpmPoint3Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 3 Then Form1.PvRpmPoint4Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 4 Then Form1.PvRpmPoint5Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 5 Then Form1.PvRpmPoint6Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 6 Then Form1.PvRpmPoint7Map2.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt4 = 7 Then Form1.PvRpmPoint8Map2.Text = avrDataString.Substring(dataPos, dataLength)
        Next

        ' The loop visits five indices of the 0e line, but only indices 0 and 1 reach a control.
        For cnt1 = 0 To 4
            dataPos = GetDataPosition(avrDataString, "0e:", cnt1)
            dataLength = GetDataLength(avrDataString, dataPos)
            If cnt1 = 0 Then Form1.NrPvPoints1.Text = avrDataString.Substring(dataPos, dataLength)
            If cnt1 = 1 Then Form1.NrPvPoints2.Text = avrDataString.Substring(dataPos, dataLength)
        Next
        ' Runs after every number Text above is set, so each NumericUpDown's Value follows the
        ' text just written. Without it, a later Value read in CollectData could return the old
        ' number.
        TakeShownNumbers(Form1)

        dataPos = GetDataPosition(avrDataString, "0f:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        ' Val reads the text as a number, so "0" gives False and any other number gives True; the
        ' empty value of a missing key gives False. CollectData writes these flags as "0" or "1".
        Form1.PvMapSwitch.Checked = Val(avrDataString.Substring(dataPos, dataLength))

        dataPos = GetDataPosition(avrDataString, "10:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        Form1.PowerUpTest.Checked = Val(avrDataString.Substring(dataPos, dataLength))

        ' A single message is shown after all fields are tried, rather than one per field.
        If dataError = 1 Then
            MsgBox("Data error!", 0, "Error!")
        End If
     End Sub

    ''' <summary>
    ''' Under Mono a NumericUpDown that has set its own text again, and left it as it was, drops the
    ''' next single change of its text (a Text set here or one key typed): the new number is shown
    ''' while the old Value stays behind it. Setting the text empty and back makes each number field
    ''' in parent, or parent itself, take the number that it shows.
    ''' </summary>
    Public Sub TakeShownNumbers(ByVal parent As Control)
        If TypeOf parent Is NumericUpDown Then
            Dim shown As String = parent.Text
            parent.Text = ""
            parent.Text = shown
        End If
        ' Walks the whole control tree depth first, so number fields inside panels or group boxes
        ' are reached from Form1. The children of a NumericUpDown are visited too.
        For Each child As Control In parent.Controls
            TakeShownNumbers(child)
        Next
    End Sub

    ''' <summary>
    ''' Collect data from GUI string
    ''' </summary>
    Public Sub CollectData()

        Dim s1, s2, s3, s4, s5, s6, s7, s8 As String

        ' Runs first so each Value read below matches the text on screen, including a last typed
        ' key that the control would otherwise drop.
        TakeShownNumbers(Form1)
        ' Starts the string from scratch, replacing the previous avrDataString with the same key
        ' lines that ShowDataString and ConvertAvrStringToEepData look up.
        avrDataString = "00: " & vbCrLf

        ' The device version is written as fixed text here, while ConvertAvrEepDataToString takes
        ' it from AvrDeviceVerTxt.
        avrDataString += "01: " + "PPV-RZ3 <device ver>" + vbCrLf
        avrDataString += "02: " + AvrBootVer + " <boot ver>" + vbCrLf
        avrDataString += "03: " + AvrSoftwareVer + " <software ver>" + vbCrLf
        avrDataString += "04: " + AvrDataVer + " <data ver>" + vbCrLf

        ' Each Value is turned into its decimal text by implicit conversion.
        ' ConvertAvrStringToEepData later turns that text back into bytes, so a value that does
        ' not fit its byte range fails there.
        s1 = Form1.PvMap.Value
        avrDataString += "05: " + s1 + " <pv setting nr>" + vbCrLf

        s1 = Form1.PvClosePosition.Value
        avrDataString += "06: " + s1 + " <pv close>" + vbCrLf

        s1 = Form1.PvOpenPosition.Value
        avrDataString += "07: " + s1 + " <pv open>" + vbCrLf

        s1 = Form1.Deviation.Value
        avrDataString += "08: " + s1 + " <pv deviation>" + vbCrLf

        s1 = Form1.PulsesPerRev.Value
        avrDataString += "09: " + s1 + " <pulse per rev>" + vbCrLf

        s1 = Form1.PvAnglePoint1Map1.Value
        s2 = Form1.PvAnglePoint2Map1.Value
        s3 = Form1.PvAnglePoint3Map1.Value
        s4 = Form1.PvAnglePoint4Map1.Value
        s5 = Form1.PvAnglePoint5Map1.Value
        s6 = Form1.PvAnglePoint6Map1.Value
        s7 = Form1.PvAnglePoint7Map1.Value
        s8 = Form1.PvAnglePoint8Map1.Value
        avrDataString += "0a: " + s1 + " " + s2 + " " + s3 + " " + _
                         s4 + " " + s5 + " " + s6 + " " + _
                         s7 + " " + s8 + " <pv angle #1>" + vbCrLf

        s1 = Form1.PvAnglePoint1Map2.Value
        s2 = Form1.PvAnglePoint2Map2.Value
        s3 = Form1.PvAnglePoint3Map2.Value
        s4 = Form1.PvAnglePoint4Map2.Value
        s5 = Form1.PvAnglePoint5Map2.Value
        s6 = Form1.PvAnglePoint6Map2.Value
        s7 = Form1.PvAnglePoint7Map2.Value
        s8 = Form1.PvAnglePoint8Map2.Value
        avrDataString += "0b: " + s1 + " " + s2 + " " + s3 + " " + _
                         s4 + " " + s5 + " " + s6 + " " + _
                         s7 + " " + s8 + " <pv angle #2>" + vbCrLf

        ' Rpm values are written in full, for example 3500. ConvertAvrStringToEepData does the
        ' division by 100.
        s1 = Form1.PvRpmPoint1Map1.Value
        s2 = Form1.PvRpmPoint2Map1.Value
        s3 = Form1.PvRpmPoint3Map1.Value
        s4 = Form1.PvRpmPoint4Map1.Value
        s5 = Form1.PvRpmPoint5Map1.Value
        s6 = Form1.PvRpmPoint6Map1.Value
        s7 = Form1.PvRpmPoint7Map1.Value
        s8 = Form1.PvRpmPoint8Map1.Value
        avrDataString += "0c: " + s1 + " " + s2 + " " + s3 + " " + _
                         s4 + " " + s5 + " " + s6 + " " + _
                         s7 + " " + s8 + " <pv rev #1>" + vbCrLf

        s1 = Form1.PvRpmPoint1Map2.Value
        s2 = Form1.PvRpmPoint2Map2.Value
        s3 = Form1.PvRpmPoint3Map2.Value
        s4 = Form1.PvRpmPoint4Map2.Value
        s5 = Form1.PvRpmPoint5Map2.Value
        s6 = Form1.PvRpmPoint6Map2.Value
        s7 = Form1.PvRpmPoint7Map2.Value
        s8 = Form1.PvRpmPoint8Map2.Value
        avrDataString += "0d: " + s1 + " " + s2 + " " + s3 + " " + _
                         s4 + " " + s5 + " " + s6 + " " + _
                         s7 + " " + s8 + " <pv rev #2>" + vbCrLf

        s1 = Form1.NrPvPoints1.Value
        s2 = Form1.NrPvPoints2.Value
        avrDataString += "0e: " + s1 + " " + s2 + " <nr pv points>" + vbCrLf

        ' Assigning the Integer 0 or 1 to a String gives the text "0" or "1", which Val in
        ' ShowDataString reads back as unchecked or checked.
        s1 = 0
        If Form1.PvMapSwitch.Checked Then s1 = 1
        avrDataString += "0f: " + s1 + " <ign sw>" + vbCrLf

        s1 = 0
        If Form1.PowerUpTest.Checked Then s1 = 1
        avrDataString += "10: " + s1 + " <pv test>" + vbCrLf

    End Sub

    ''' <summary>
    ''' Device Numbers
    ''' </summary>
    Public Function GetDeviceName(ByVal Device As UInt32) As String


        ' Each case is a distinct constant, so their order does not matter. Any code not listed,
        ' such as 0, 10 or 204, falls through to "****".
        Select Case Device

            Case 1
                Return "VCDI-04"
            Case 2
                Return "VCDI-10"
            Case 3
                Return "VCDI-12"
            Case 4
                Return "VCDI-20"
            Case 5
                Return "VCDI-21"
            Case 6
                Return "VCDI-22"
            Case 7
                Return "VCDI-23"
            Case 8
                Return "VCDI-24"
            Case 9
                Return "VCDI-30"

            Case 101
                Return "PCDI-10"
            Case 102
                Return "PCDI-10V"
            Case 103
                Return "PCDI-11V"

            Case 201
                Return "PPV-RZ"
            Case 205
                Return "PPV-RZ3"
            Case 202
                Return "PPV-RG"
            Case 203
                Return "PPV-KR"

            Case 111
                Return "PCDI-10VT"
            Case 112
                Return "PCDI-10T"
        End Select

        Return "****"

    End Function

End Module
