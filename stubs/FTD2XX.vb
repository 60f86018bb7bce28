' STAND-IN for FTDI's D2XX driver (FTD2XX.DLL), which cannot be had here. It holds only the
' driver calls that the program makes; behind them an emulated FT232 adapter has an emulated
' unit on its line, with a 512-byte EEPROM that starts erased and keeps what is written while
' the program runs. Settings, read from the environment at each call:
'   DALVELIN_STUB_ADAPTER=0   no adapter is attached
'   DALVELIN_STUB_DEVICE      the unit's device number, 205 when unset; 0 means no unit on the line
'   DALVELIN_STUB_RPM         the engine rpm that the unit measures, 0 when unset
Module FTD2XX

    Public Enum FT_STATUS
        FT_OK = 0
        FT_INVALID_HANDLE = 1
        FT_DEVICE_NOT_FOUND = 2
        FT_IO_ERROR = 4
    End Enum

    Private Const UnitBaudRate As UInt32 = 19200
    Private Const ModemStatusCts As UInt32 = &H10

    Private opened As Boolean
    Private baudRate As UInt32
    Private readTimeout As UInt32
    Private rtsHigh As Boolean
    Private rxQueue As New Queue(Of Byte)
    Private command As New List(Of Byte)

    Private eeprom() As Byte = Enumerable.Repeat(CByte(&HFF), 512).ToArray()
    Private eepAddress As Integer
    Private pvPosition As Integer
    ''' <summary>
    ''' An EEPROM cell that keeps its old value when written, as a worn cell does; -1 for none.
    ''' Only tests set it.
    ''' </summary>
    Friend StuckEepromCell As Integer = -1

    Private Function Setting(ByVal name As String, ByVal unset As Integer) As Integer
        Dim value As String = Environment.GetEnvironmentVariable(name)

        If String.IsNullOrEmpty(value) Then Return unset
        Return CInt(value)
    End Function

    Private Function UnitAttached() As Boolean
        Return Setting("DALVELIN_STUB_DEVICE", 205) <> 0
    End Function

    ''' <summary>
    ''' FT_OK while the handle is open and the adapter still attached.
    ''' </summary>
    Private Function Check(ByVal ftHandle As Integer) As FT_STATUS
        If Not opened Or ftHandle <> 1 Then Return FT_STATUS.FT_INVALID_HANDLE
        If Setting("DALVELIN_STUB_ADAPTER", 1) = 0 Then
            opened = False
            Return FT_STATUS.FT_IO_ERROR
        End If
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_Open(ByVal iDevice As Integer, ByRef ftHandle As Integer) As FT_STATUS
        If iDevice <> 0 Or Setting("DALVELIN_STUB_ADAPTER", 1) = 0 Then Return FT_STATUS.FT_DEVICE_NOT_FOUND
        opened = True
        rtsHigh = False
        rxQueue.Clear()
        command.Clear()
        ftHandle = 1
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_SetBaudRate(ByVal ftHandle As Integer, ByVal dwBaudRate As UInt32) As FT_STATUS
        baudRate = dwBaudRate
        Return Check(ftHandle)
    End Function

    Public Function FT_SetTimeouts(ByVal ftHandle As Integer, ByVal dwReadTimeout As UInt32, ByVal dwWriteTimeout As UInt32) As FT_STATUS
        readTimeout = dwReadTimeout
        Return Check(ftHandle)
    End Function

    Public Function FT_SetRts(ByVal ftHandle As Integer) As FT_STATUS
        rtsHigh = True
        Return Check(ftHandle)
    End Function

    Public Function FT_ClrRts(ByVal ftHandle As Integer) As FT_STATUS
        rtsHigh = False
        Return Check(ftHandle)
    End Function

    Public Function FT_GetModemStatus(ByVal ftHandle As Integer, ByRef lpdwModemStatus As UInt32) As FT_STATUS
        lpdwModemStatus = If(UnitAttached(), ModemStatusCts, 0UI)
        Return Check(ftHandle)
    End Function

    Public Function FT_GetStatus(ByVal ftHandle As Integer, ByRef lpdwAmountInRxQueue As UInt32, ByRef lpdwAmountInTxQueue As UInt32, ByRef lpdwEventStatus As UInt32) As FT_STATUS
        lpdwAmountInRxQueue = rxQueue.Count
        lpdwAmountInTxQueue = 0
        lpdwEventStatus = 0
        Return Check(ftHandle)
    End Function

    Public Function FT_Purge(ByVal ftHandle As Integer, ByVal dwMask As UInt32) As FT_STATUS
        If (dwMask And 1) <> 0 Then rxQueue.Clear()
        If (dwMask And 2) <> 0 Then command.Clear()
        Return Check(ftHandle)
    End Function

    ''' <summary>
    ''' Sends the low byte of each character. The unit hears them only while it is attached, out
    ''' of reset and on the same baud rate.
    ''' </summary>
    Public Function FT_Write(ByVal ftHandle As Integer, ByVal lpBuffer As String, ByVal dwBytesToWrite As UInt32, ByRef lpdwBytesWritten As UInt32) As FT_STATUS
        lpdwBytesWritten = 0
        Dim status As FT_STATUS = Check(ftHandle)
        If status <> FT_STATUS.FT_OK Then Return status
        For Each c As Char In lpBuffer.Substring(0, dwBytesToWrite)
            If UnitAttached() And rtsHigh And baudRate = UnitBaudRate Then UnitReceive(AscW(c) And 255)
            lpdwBytesWritten += 1
        Next
        Return FT_STATUS.FT_OK
    End Function

    ''' <summary>
    ''' Returns what the unit has sent, waiting the read timeout when it is less than asked for.
    ''' </summary>
    Public Function FT_Read(ByVal ftHandle As Integer, ByVal lpBuffer() As Byte, ByVal dwBytesToRead As UInt32, ByRef lpdwBytesReturned As UInt32) As FT_STATUS
        lpdwBytesReturned = 0
        Dim status As FT_STATUS = Check(ftHandle)
        If status <> FT_STATUS.FT_OK Then Return status
        If rxQueue.Count < dwBytesToRead Then Threading.Thread.Sleep(readTimeout)
        Do While lpdwBytesReturned < dwBytesToRead And rxQueue.Count > 0
            lpBuffer(lpdwBytesReturned) = rxQueue.Dequeue()
            lpdwBytesReturned += 1
        Loop
        Return FT_STATUS.FT_OK
    End Function

    ''' <summary>
    ''' The unit: gathers a command's bytes, carries it out and answers with its data and a
    ''' carriage return. Bytes that start no command are dropped.
    ''' </summary>
    Private Sub UnitReceive(ByVal b As Byte)
        command.Add(b)
        Select Case ChrW(command(0))
            Case "I"c
                UnitReply(Setting("DALVELIN_STUB_DEVICE", 205), 1, 0, 2, 1, 1, 2)
            Case "R"c
                UnitReply(eeprom(eepAddress))
                eepAddress = (eepAddress + 1) Mod 512
            Case "W"c
                If command.Count < 2 Then Exit Sub
                If eepAddress <> StuckEepromCell Then eeprom(eepAddress) = command(1)
                eepAddress = (eepAddress + 1) Mod 512
                UnitReply()
            Case "A"c
                If command.Count < 3 Then Exit Sub
                eepAddress = (command(1) * 256 + command(2)) Mod 512
                UnitReply()
            Case "P"c
                If command.Count < 3 Then Exit Sub
                pvPosition = command(1) + command(2) * 256
                UnitReply()
            Case "M"c
                Dim rpm As Integer = Setting("DALVELIN_STUB_RPM", 0)
                UnitReply(rpm And 255, rpm >> 8, pvPosition And 255, pvPosition >> 8)
            Case "X"c
                UnitReply()
        End Select
        command.Clear()
    End Sub

    Private Sub UnitReply(ByVal ParamArray data() As Byte)
        For Each b As Byte In data
            rxQueue.Enqueue(b)
        Next
        rxQueue.Enqueue(13)
    End Sub

End Module
