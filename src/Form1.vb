''' <summary>
''' Drives a serial link to a device through an FT232 adapter and edits the device's settings.
''' Timer1 polls the adapter and the device's CTS line, reads the device identity on each new
''' connection and enables controls to match. Reading fetches the EEPROM twice and shows the data
''' only when both reads agree. Programming gathers the controls with CollectData, converts them to
''' bytes in dataArray, writes the bytes one by one and verifies them by reading back. The
''' connection flags, comErr and the data strings and arrays are shared with code outside this
''' class, and comErr is checked after device calls to choose the error path.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Path of the last file saved or opened; it is set only from the two file dialogs.
    ''' </summary>
    Dim strFilename As String = ""
    Dim data As UInt32
    ''' <summary>
    ''' Receives values from FT_GetStatus and FT_Write in Timer1_Tick, as do rxSize and txSize; this
    ''' class never reads them afterwards.
    ''' </summary>
    Dim bW As UInt32
    Dim cnt As Byte = 0
    Dim rxData(256) As Byte
    Dim rxSize As UInt32
    Dim txSize As UInt32
    Dim ftStatus As Byte
    Dim ConnectTimerCnt As Byte

    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        Dim SWfile As System.IO.StreamWriter

        ' Gathers the current control values into avrDataString first, so the file reflects what
        ' is on screen rather than the last data read or opened.
        Call CollectData()

        ' For a String, comparing with Nothing is true for both a null and an empty string, so
        ' either case stops here.
        If avrDataString = Nothing Then
            MsgBox("Nothing to save!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        With SaveFileDialog1
            .DefaultExt = "zee"
            .FileName = "*.zee"
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .OverwritePrompt = True
            .Title = "Save zee File"
            .RestoreDirectory = True
        End With

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            strFilename = SaveFileDialog1.FileName
            ' False overwrites rather than appends, so the file holds only this text; the Finally
            ' closes it even if the write throws.
            SWfile = New System.IO.StreamWriter(strFilename, False)
            Try
                SWfile.Write(avrDataString)
            Finally
                SWfile.Close()
            End Try
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim SRfile As System.IO.StreamReader
        Dim dataPos As UInt32
        Dim dataLength As UInt32

        ' Both strings are cleared before the dialog opens, so cancelling leaves avrDataString
        ' empty and the length check below returns without touching the tabs.
        avrDataString = ""
        flashDataString = ""

        OpenFileDialog1.FileName = "*.zee"

        With OpenFileDialog1
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .Title = "Open zee File"
            .RestoreDirectory = True
        End With

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            strFilename = OpenFileDialog1.FileName
            SRfile = New System.IO.StreamReader(strFilename)
            avrDataString = SRfile.ReadToEnd
            SRfile.Close()
        End If

        If avrDataString.Length = 0 Then
            Exit Sub
        End If

        'Check if it's PPV-RZ3 data file
        dataPos = GetDataPosition(avrDataString, "01:", 0)
        dataLength = GetDataLength(avrDataString, dataPos)
        ' Only a file whose "01:" field text is exactly PPV-RZ3 is accepted, the same name
        ' Timer1_Tick requires from a connected device; on a mismatch avrDataString has already
        ' been replaced by the file text.
        If avrDataString.Substring(dataPos, dataLength) <> "PPV-RZ3" Then
            MsgBox("Incompatible data!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        TabControl1.Enabled = True 'enable tab control with data

        ShowDataString()
    End Sub

    Private Sub ButtonProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProgram.Click
        Dim eepAddr As UInt32
        Dim tempStr As String
        Dim tempArray(2048) As Byte
        Dim i As UInt32

        ' With no adapter the jump goes past the controls lockout, so nothing needs to be
        ' re-enabled.
        If ftConnectStatus = 0 Then
            GoTo exitProgram
        End If

        ' Timer1_Tick also talks to the adapter; stopping it keeps its polling out of this
        ' sequence, and it is restarted at exitProgram on every path.
        Timer1.Enabled = False
        Call EnableAllFunctions(False)
        ProgressBar.Value = 0
        ProgressBar.Visible = True

        'Program EEPROM
        'Collect data to be programmed
        Call CollectData()
        'Convert string to EEprom data (expected by AVR)
        Call ConvertAvrStringToEepData(avrDataString)

        LabelProgram.BackColor = Color.Khaki
        LabelProgram.Text = "programming"
        ' Lets the label change paint before the write loop blocks the UI thread.
        Application.DoEvents()
        'Set eeprom address register address
        Call AVR_SetAddress(&H7)
        eepAddr = 0
        ' Bytes are written one per call, in address order from 0 to dataArraySize - 1, with the
        ' address set once before the loop.
        Do While eepAddr < dataArraySize
            'Write data to EEPROM
            Call AVR_WriteEeprom(dataArray(eepAddr))
            ' The first failed write abandons the remaining bytes and skips verification and
            ' AVR_ApplyNewSettings.
            If comErr = 1 Then
                GoTo failedProgram
            End If
            ' The / operator gives a Double, so the percentage is rounded on assignment; with 200
            ' bytes, after the 50th write the bar shows 25.
            eepAddr += 1
            'Update progressbar
            ProgressBar.Value = (eepAddr / dataArraySize) * 100
        Loop

        LabelProgram.BackColor = Color.Gold
        LabelProgram.Text = "verifying"
        Application.DoEvents()
        ' The device contents go through the same conversion to a string and back that the written
        ' data went through, so the comparison below is between converted forms.
        tempStr = ConvertAvrEepDataToString(ReadAllEep(69))
        ' dataArray still holds the written bytes here; they are copied out first because the
        ' conversion on the next line refills dataArray with the read-back data.
        For eepAddr = 0 To 2047
            tempArray(eepAddr) = dataArray(eepAddr)
        Next
        Call ConvertAvrStringToEepData(tempStr)

        'Verify EEPROM
        For i = 0 To (dataArraySize - 1)
            ' Any byte that differs sets comErr so the error label shows; only a full match
            ' reaches AVR_ApplyNewSettings.
            If tempArray(i) <> dataArray(i) Then
                comErr = 1
                GoTo failedProgram
            End If
        Next
        Call AVR_ApplyNewSettings()

failedProgram:
        ' Reached both after success and by GoTo on failure; comErr selects the colour and text.
        If comErr = 0 Then
            LabelProgram.BackColor = Color.LightGreen
            LabelProgram.Text = "ok"
        End If
        If comErr = 1 Then
            LabelProgram.BackColor = Color.Salmon
            LabelProgram.Text = "error"
        End If

        ' Controls come back on for both outcomes; Timer1_Tick returns the label to grey "---"
        ' after ten ticks.
        Call EnableAllFunctions(True)

exitProgram:
        ProgressBar.Visible = False
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs a full read with the controls locked. ButtonRead_Click calls it for a manual read, and
    ''' Timer1_Tick calls it for the automatic read after a connection.
    ''' </summary>
    Public Sub AVR_Read()
        If ftConnectStatus = 0 Then
            GoTo exitRead
        End If

        Timer1.Enabled = False
        Call EnableAllFunctions(False)
        ProgressBar.Value = 0
        ProgressBar.Visible = True

        LabelRead.BackColor = Color.Khaki
        LabelRead.Text = "reading"
        Application.DoEvents()
        'Read-out EEPROM
        avrEepDataString = ReadAllEep(69)
        ' A failure reported in comErr by the first read skips the second one.
        If comErr = 1 Then
            GoTo failedRead
        End If

        LabelRead.BackColor = Color.Gold
        LabelRead.Text = "verifying"
        Application.DoEvents()
        'Verify once again
        If avrEepDataString <> ReadAllEep(69) Then
            comErr = 1
        End If
        If comErr = 1 Then
            GoTo failedRead
        End If

        'Convert data
        LabelRead.BackColor = Color.LightGreen
        LabelRead.Text = "ok"
        ' Only data that passed both reads reaches avrDataString and the controls; on failure the
        ' previous avrDataString is left as it was.
        avrDataString = ConvertAvrEepDataToString(avrEepDataString)
        ShowDataString()

        ' Skips the error block; finishedRead re-enables the controls for both outcomes, while
        ' exitRead is reached directly only when no adapter is connected.
        GoTo finishedRead

failedRead:
        If comErr = 1 Then
            LabelRead.BackColor = Color.Salmon
            LabelRead.Text = "error"
        End If
finishedRead:
        Call EnableAllFunctions(True)

exitRead:
        ProgressBar.Visible = False
        Timer1.Enabled = True
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        Call AVR_Read()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Statics keep their values between ticks: AutoReadCnt counts ticks while a status label
        ' shows a result, and oldConnectState records whether the supported device has already
        ' been seen on this connection.
        Static AutoReadCnt As Byte
        Static oldConnectState As Byte = 0

        If LabelRead.BackColor <> Color.Gainsboro Or LabelProgram.BackColor <> Color.Gainsboro Then
            AutoReadCnt += 1
        End If
        ' After ten ticks with a result showing, both labels return to grey and the count
        ' restarts.
        If AutoReadCnt >= 10 Then
            LabelRead.Text = "---"
            LabelRead.BackColor = Color.Gainsboro
            LabelProgram.Text = "---"
            LabelProgram.BackColor = Color.Gainsboro
            AutoReadCnt = 0
        End If

        'Check if FT232 is connected 
        If ftConnectStatus = 0 Then
            ' While no adapter is open, each tick retries opening it.
            Call AVR_FT_Connect()
            If comErr = 1 Then
                GoTo ft232NotConnected
            End If
            Call AVR_SetRTS(0) 'Set AVR in reset state
        Else
            ' Once the adapter is open, a failing status query clears both connection flags and
            ' skips the device checks.
            If FT_GetStatus(ftHandle, rxSize, txSize, bW) <> FT_STATUS.FT_OK Then
                ftConnectStatus = 0
                avrConnectStatus = 0
                GoTo ft232NotConnected
            End If
        End If

        'Check if AVR is connected
        If AVR_GetCTS() = 0 Then 'PC and AVR are not connected via RS232
            ' With the CTS line low the device counts as disconnected on every tick, whatever its
            ' earlier state.
            avrConnectStatus = 0
            FT_Write(ftHandle, vbNullChar, 1, bW) 'Write invalid data to empty receive buffer if necessary
        Else
            If avrConnectStatus = 1 Then 'Already in connected state
                ' An already connected device needs no further checks, so the jump goes straight
                ' to the display update; the identity is read only on the transition.
                GoTo ft232NotConnected
            End If
            'Transition from not connected state to connected state
            If FT_Purge(ftHandle, 3) <> FT_STATUS.FT_OK Then 'Purge both Tx and Rx buffers
                ' A failed purge sets comErr and leaves the tick before the display block, so the
                ' indicators keep their previous state until a later tick.
                comErr = 1
                Exit Sub
            End If
            Call EnableAllFunctions(False) 'Disable all buttons
            ' Only the comErr left by the identity read decides avrConnectStatus on the next
            ' lines.
            Call AVR_ReadDeviceIdent()
            Call EnableAllFunctions(True) 'Enable all buttons
            If comErr = 1 Then
                avrConnectStatus = 0
            Else
                avrConnectStatus = 1
            End If
        End If

ft232NotConnected:
        ' Runs on every path except a failed purge, so the indicators follow the current flags.
        If ftConnectStatus = 0 Then
            TabControl1.Enabled = False
            FileToolStripMenuItem.Enabled = False
            TextBoxFTconnect.BackColor = Color.Salmon
            TextBoxFTconnect.Text = "not connected"
        End If
        If ftConnectStatus = 1 Then
            TabControl1.Enabled = True
            FileToolStripMenuItem.Enabled = True
            TextBoxFTconnect.BackColor = Color.LightGreen
            TextBoxFTconnect.Text = "connected"
        End If

        ' Disconnection clears the version texts and resets oldConnectState, so the next
        ' connection counts as new.
        If avrConnectStatus = 0 Then
            TextBoxAVRconnect.BackColor = Color.Salmon
            TextBoxAVRconnect.Text = "not connected"
            TextBoxSoftwareVer.BackColor = Color.Gainsboro
            TextBoxSoftwareVer.Text = ""
            ButtonRead.Enabled = False
            ButtonProgram.Enabled = False
            ConnectToolStripMenuItem.Enabled = False
            ButtonTestPvClose.Enabled = False
            ButtonTestPvOpen.Enabled = False
            AvrDeviceVerTxt = ""
            AvrSoftwareVer = ""
            oldConnectState = 0
        End If
        If avrConnectStatus = 1 Then
            TextBoxAVRconnect.BackColor = Color.SkyBlue

            ' Only this exact device name unlocks reading, programming and the Connect menu item.
            If AvrDeviceVerTxt = "PPV-RZ3" Then
                TextBoxAVRconnect.Text = AvrDeviceVerTxt
                ButtonRead.Enabled = True
                ButtonProgram.Enabled = True
                ConnectToolStripMenuItem.Enabled = True
                ButtonTestPvClose.Enabled = True
                ButtonTestPvOpen.Enabled = True

                'Making initial auto read after AVR connection
                If oldConnectState = 0 And AutomaticRead.Checked = True Then
                    ' oldConnectState limits the automatic read to one per connection. It fires on
                    ' the first tick with the supported device, and the flag set on the next line
                    ' blocks it on later ticks.
                    Call AVR_Read()
                End If
                oldConnectState = 1
            End If

            ' Any other name still counts as connected and leaves the two test buttons usable,
            ' while read, program and the Connect menu item stay off. Resetting oldConnectState
            ' means an automatic read follows if the device later reports the supported name.
            If AvrDeviceVerTxt <> "PPV-RZ3" Then
                TextBoxAVRconnect.Text = "not supported"
                ButtonRead.Enabled = False
                ButtonProgram.Enabled = False
                ConnectToolStripMenuItem.Enabled = False
                ButtonTestPvClose.Enabled = True
                ButtonTestPvOpen.Enabled = True
                oldConnectState = 0
            End If

            TextBoxSoftwareVer.BackColor = Color.SkyBlue
            TextBoxSoftwareVer.Text = AvrSoftwareVer
        End If
    End Sub

    ''' <summary>
    ''' Turns six controls off or on together around device operations; the connection indicators
    ''' and the two test buttons are not touched.
    ''' </summary>
    Private Sub EnableAllFunctions(ByVal _Enable As Boolean)
        If _Enable = False Then
            ButtonProgram.Enabled = False
            ButtonRead.Enabled = False
            TabControl1.Enabled = False
            FileToolStripMenuItem.Enabled = False
            ConnectToolStripMenuItem.Enabled = False
            AboutToolStripMenuItem.Enabled = False
        End If
        If _Enable = True Then
            ButtonProgram.Enabled = True
            ButtonRead.Enabled = True
            TabControl1.Enabled = True
            FileToolStripMenuItem.Enabled = True
            ConnectToolStripMenuItem.Enabled = True
            AboutToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        FormMonitor.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub

    ''' <summary>
    ''' A value of N enables rpm and angle points 3 to N and disables points N+1 to 8; points 1 and
    ''' 2 are never changed. For example, 5 enables points 3, 4 and 5 and disables 6, 7 and 8.
    ''' Values outside 2 to 8 change nothing.
    ''' </summary>
    Private Sub NrPvPoints1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NrPvPoints1.ValueChanged
        If NrPvPoints1.Value = 8 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = True
            Me.PvRpmPoint5Map1.Enabled = True
            Me.PvRpmPoint6Map1.Enabled = True
            Me.PvRpmPoint7Map1.Enabled = True
            Me.PvRpmPoint8Map1.Enabled = True

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = True
            Me.PvAnglePoint5Map1.Enabled = True
            Me.PvAnglePoint6Map1.Enabled = True
            Me.PvAnglePoint7Map1.Enabled = True
            Me.PvAnglePoint8Map1.Enabled = True
        End If
        If NrPvPoints1.Value = 7 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = True
            Me.PvRpmPoint5Map1.Enabled = True
            Me.PvRpmPoint6Map1.Enabled = True
            Me.PvRpmPoint7Map1.Enabled = True
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = True
            Me.PvAnglePoint5Map1.Enabled = True
            Me.PvAnglePoint6Map1.Enabled = True
            Me.PvAnglePoint7Map1.Enabled = True
            Me.PvAnglePoint8Map1.Enabled = False
        End If
        If NrPvPoints1.Value = 6 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = True
            Me.PvRpmPoint5Map1.Enabled = True
            Me.PvRpmPoint6Map1.Enabled = True
            Me.PvRpmPoint7Map1.Enabled = False
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = True
            Me.PvAnglePoint5Map1.Enabled = True
            Me.PvAnglePoint6Map1.Enabled = True
            Me.PvAnglePoint7Map1.Enabled = False
            Me.PvAnglePoint8Map1.Enabled = False
        End If
        If NrPvPoints1.Value = 5 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = True
            Me.PvRpmPoint5Map1.Enabled = True
            Me.PvRpmPoint6Map1.Enabled = False
            Me.PvRpmPoint7Map1.Enabled = False
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = True
            Me.PvAnglePoint5Map1.Enabled = True
            Me.PvAnglePoint6Map1.Enabled = False
            Me.PvAnglePoint7Map1.Enabled = False
            Me.PvAnglePoint8Map1.Enabled = False
        End If
        If NrPvPoints1.Value = 4 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = True
            Me.PvRpmPoint5Map1.Enabled = False
            Me.PvRpmPoint6Map1.Enabled = False
            Me.PvRpmPoint7Map1.Enabled = False
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = True
            Me.PvAnglePoint5Map1.Enabled = False
            Me.PvAnglePoint6Map1.Enabled = False
            Me.PvAnglePoint7Map1.Enabled = False
            Me.PvAnglePoint8Map1.Enabled = False
        End If
        If NrPvPoints1.Value = 3 Then
            Me.PvRpmPoint3Map1.Enabled = True
            Me.PvRpmPoint4Map1.Enabled = False
            Me.PvRpmPoint5Map1.Enabled = False
            Me.PvRpmPoint6Map1.Enabled = False
            Me.PvRpmPoint7Map1.Enabled = False
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = True
            Me.PvAnglePoint4Map1.Enabled = False
            Me.PvAnglePoint5Map1.Enabled = False
            Me.PvAnglePoint6Map1.Enabled = False
            Me.PvAnglePoint7Map1.Enabled = False
            Me.PvAnglePoint8Map1.Enabled = False
        End If
        If NrPvPoints1.Value = 2 Then
            Me.PvRpmPoint3Map1.Enabled = False
            Me.PvRpmPoint4Map1.Enabled = False
            Me.PvRpmPoint5Map1.Enabled = False
            Me.PvRpmPoint6Map1.Enabled = False
            Me.PvRpmPoint7Map1.Enabled = False
            Me.PvRpmPoint8Map1.Enabled = False

            Me.PvAnglePoint3Map1.Enabled = False
            Me.PvAnglePoint4Map1.Enabled = False
            Me.PvAnglePoint5Map1.Enabled = False
            Me.PvAnglePoint6Map1.Enabled = False
            Me.PvAnglePoint7Map1.Enabled = False
            Me.PvAnglePoint8Map1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as NrPvPoints1_ValueChanged, applied to the Map2 controls.
    ''' </summary>
    Private Sub NrPvPoints2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NrPvPoints2.ValueChanged
        If NrPvPoints2.Value = 8 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = True
            Me.PvRpmPoint5Map2.Enabled = True
            Me.PvRpmPoint6Map2.Enabled = True
            Me.PvRpmPoint7Map2.Enabled = True
            Me.PvRpmPoint8Map2.Enabled = True

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = True
            Me.PvAnglePoint5Map2.Enabled = True
            Me.PvAnglePoint6Map2.Enabled = True
            Me.PvAnglePoint7Map2.Enabled = True
            Me.PvAnglePoint8Map2.Enabled = True
        End If
        If NrPvPoints2.Value = 7 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = True
            Me.PvRpmPoint5Map2.Enabled = True
            Me.PvRpmPoint6Map2.Enabled = True
            Me.PvRpmPoint7Map2.Enabled = True
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = True
            Me.PvAnglePoint5Map2.Enabled = True
            Me.PvAnglePoint6Map2.Enabled = True
            Me.PvAnglePoint7Map2.Enabled = True
            Me.PvAnglePoint8Map2.Enabled = False
        End If
        If NrPvPoints2.Value = 6 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = True
            Me.PvRpmPoint5Map2.Enabled = True
            Me.PvRpmPoint6Map2.Enabled = True
            Me.PvRpmPoint7Map2.Enabled = False
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = True
            Me.PvAnglePoint5Map2.Enabled = True
            Me.PvAnglePoint6Map2.Enabled = True
            Me.PvAnglePoint7Map2.Enabled = False
            Me.PvAnglePoint8Map2.Enabled = False
        End If
        If NrPvPoints2.Value = 5 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = True
            Me.PvRpmPoint5Map2.Enabled = True
            Me.PvRpmPoint6Map2.Enabled = False
            Me.PvRpmPoint7Map2.Enabled = False
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = True
            Me.PvAnglePoint5Map2.Enabled = True
            Me.PvAnglePoint6Map2.Enabled = False
            Me.PvAnglePoint7Map2.Enabled = False
            Me.PvAnglePoint8Map2.Enabled = False
        End If
        If NrPvPoints2.Value = 4 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = True
            Me.PvRpmPoint5Map2.Enabled = False
            Me.PvRpmPoint6Map2.Enabled = False
            Me.PvRpmPoint7Map2.Enabled = False
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = True
            Me.PvAnglePoint5Map2.Enabled = False
            Me.PvAnglePoint6Map2.Enabled = False
            Me.PvAnglePoint7Map2.Enabled = False
            Me.PvAnglePoint8Map2.Enabled = False
        End If
        If NrPvPoints2.Value = 3 Then
            Me.PvRpmPoint3Map2.Enabled = True
            Me.PvRpmPoint4Map2.Enabled = False
            Me.PvRpmPoint5Map2.Enabled = False
            Me.PvRpmPoint6Map2.Enabled = False
            Me.PvRpmPoint7Map2.Enabled = False
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = True
            Me.PvAnglePoint4Map2.Enabled = False
            Me.PvAnglePoint5Map2.Enabled = False
            Me.PvAnglePoint6Map2.Enabled = False
            Me.PvAnglePoint7Map2.Enabled = False
            Me.PvAnglePoint8Map2.Enabled = False
        End If
        If NrPvPoints2.Value = 2 Then
            Me.PvRpmPoint3Map2.Enabled = False
            Me.PvRpmPoint4Map2.Enabled = False
            Me.PvRpmPoint5Map2.Enabled = False
            Me.PvRpmPoint6Map2.Enabled = False
            Me.PvRpmPoint7Map2.Enabled = False
            Me.PvRpmPoint8Map2.Enabled = False

            Me.PvAnglePoint3Map2.Enabled = False
            Me.PvAnglePoint4Map2.Enabled = False
            Me.PvAnglePoint5Map2.Enabled = False
            Me.PvAnglePoint6Map2.Enabled = False
            Me.PvAnglePoint7Map2.Enabled = False
            Me.PvAnglePoint8Map2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A number typed into Nr. of Points is taken when the field is left, which enables its points.
    ''' </summary>
    Private Sub NrPvPoints_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NrPvPoints1.Leave, NrPvPoints2.Leave
        ' The sender is passed on so one handler serves both point-count fields.
        Call TakeShownNumbers(sender)
    End Sub

    Private Sub ButtonTestPvClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormPvClose.Show()
    End Sub

    Private Sub ButtonTestPvOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormPvOpen.Show()
    End Sub

    ''' <summary>
    ''' Show opens the form modelessly, so this form stays usable while the test form is open; the
    ''' same holds for the open test below.
    ''' </summary>
    Private Sub ButtonTestPvClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestPvClose.Click
        FormPvClose.Show()
    End Sub

    Private Sub ButtonTestPvOpen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestPvOpen.Click
        FormPvOpen.Show()
    End Sub

End Class
