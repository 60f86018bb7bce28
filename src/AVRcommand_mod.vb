''' <summary>
''' The exchange with the unit over an FTDI FT232 USB-serial adapter. Each command is one letter
''' and its argument bytes; the unit answers with its data bytes and a carriage return.
''' </summary>
Module AVRcommand_mod

    Public ftHandle As Integer
    ''' <summary>1 while the adapter is open.</summary>
    Public ftConnectStatus As Byte
    ''' <summary>1 while a unit is identified.</summary>
    Public avrConnectStatus As Byte
    ''' <summary>Set by every exchange: 0 when the unit answered as expected, else 1.</summary>
    Public comErr As Byte
    Public AvrDeviceVerTxt As String
    Public AvrBootVer As String
    Public AvrSoftwareVer As String
    Public AvrDataVer As String
    Public flashDataString As String
    ''' <summary>Live values read by AVR_ReadMonitor.</summary>
    Public AvrRpm As UInt32
    Public AvrPvPosition As UInt32

    Private Const BaudRate As UInt32 = 19200
    Private Const ReplyTimeout As UInt32 = 500 'ms

    ''' <summary>
    ''' Sends one command and waits for dataLength bytes and the closing carriage return.
    ''' </summary>
    Private Function AVR_Command(ByVal command As String, ByVal dataLength As Integer) As Byte()
        Dim reply(dataLength) As Byte
        Dim bytesDone As UInt32

        comErr = 1
        If FT_Write(ftHandle, command, Len(command), bytesDone) = FT_STATUS.FT_OK AndAlso _
           FT_Read(ftHandle, reply, dataLength + 1, bytesDone) = FT_STATUS.FT_OK AndAlso _
           bytesDone = dataLength + 1 AndAlso reply(dataLength) = 13 Then
            comErr = 0
        End If
        Return reply
    End Function

    Public Sub AVR_FT_Connect()
        comErr = 1
        If FT_Open(0, ftHandle) <> FT_STATUS.FT_OK Then Exit Sub
        If FT_SetBaudRate(ftHandle, BaudRate) <> FT_STATUS.FT_OK Then Exit Sub
        If FT_SetTimeouts(ftHandle, ReplyTimeout, ReplyTimeout) <> FT_STATUS.FT_OK Then Exit Sub
        ftConnectStatus = 1
        comErr = 0
    End Sub

    ''' <summary>
    ''' RTS drives the unit's reset: 0 holds it in reset.
    ''' </summary>
    Public Sub AVR_SetRTS(ByVal level As Byte)
        If level = 0 Then
            FT_ClrRts(ftHandle)
        Else
            FT_SetRts(ftHandle)
        End If
    End Sub

    ''' <summary>
    ''' 1 while CTS is high, that is while a unit is attached.
    ''' </summary>
    Public Function AVR_GetCTS() As Byte
        Dim modemStatus As UInt32

        If FT_GetModemStatus(ftHandle, modemStatus) = FT_STATUS.FT_OK AndAlso (modemStatus And &H10) <> 0 Then
            Return 1
        End If
        Return 0
    End Function

    Public Sub AVR_ReadDeviceIdent()
        Dim reply() As Byte

        Call AVR_SetRTS(1) 'Release the reset
        reply = AVR_Command("I", 7)
        If comErr = 1 Then Exit Sub
        AvrDeviceVerTxt = GetDeviceName(reply(0))
        AvrBootVer = reply(1) & "." & reply(2)
        AvrSoftwareVer = reply(3) & "." & reply(4)
        AvrDataVer = reply(5).ToString("00") & reply(6).ToString("00")
    End Sub

    Public Sub AVR_SetAddress(ByVal address As UInt32)
        AVR_Command("A" & ChrW(address >> 8) & ChrW(address And 255), 0)
    End Sub

    ''' <summary>
    ''' Writes one byte at the unit's EEPROM address, which then moves on by one.
    ''' </summary>
    Public Sub AVR_WriteEeprom(ByVal data As Byte)
        AVR_Command("W" & ChrW(data), 0)
    End Sub

    ''' <summary>
    ''' Reads EEPROM bytes 0 to n-1 and returns two hex digits a byte for those from address 9 on.
    ''' </summary>
    Public Function ReadAllEep(ByVal n As UInt32) As String
        Dim eepString As String = ""
        Dim address As UInt32 = 0
        Dim reply() As Byte

        Call AVR_SetAddress(0)
        Do While comErr = 0 And address < n
            reply = AVR_Command("R", 1)
            If address >= 9 Then eepString += reply(0).ToString("X2")
            address += 1
        Loop

        ' After a failed exchange the text keeps its full length, so that it can still be converted.
        Return eepString.PadRight(2 * (n - 9), "0"c)
    End Function

    Public Sub AVR_ApplyNewSettings()
        AVR_Command("X", 0)
    End Sub

    ''' <summary>
    ''' Moves the power valve to the given position.
    ''' </summary>
    Public Sub AVR_MovePv(ByVal position As UInt32)
        AVR_Command("P" & ChrW(position And 255) & ChrW(position >> 8), 0)
    End Sub

    ''' <summary>
    ''' Reads the live engine rpm and power valve position into AvrRpm and AvrPvPosition.
    ''' </summary>
    Public Sub AVR_ReadMonitor()
        Dim reply() As Byte = AVR_Command("M", 4)

        If comErr = 1 Then Exit Sub
        AvrRpm = reply(0) + reply(1) * 256UI
        AvrPvPosition = reply(2) + reply(3) * 256UI
    End Sub

End Module
