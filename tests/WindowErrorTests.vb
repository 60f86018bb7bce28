''' <summary>
''' The main window and its windows when the adapter, the unit or a file is not as expected.
''' </summary>
Public Class WindowErrorTests
    Inherits WindowTest

    <Theory>
    <InlineData("DALVELIN_STUB_ADAPTER", "0", "not connected", "not connected", False)>
    <InlineData("DALVELIN_STUB_DEVICE", "0", "connected", "not connected", False)>
    <InlineData("DALVELIN_STUB_DEVICE", "201", "connected", "not supported", True)>
    Public Sub TickShowsAMissingOrUnsupportedUnit(ByVal setting As String, ByVal value As String, ByVal programmer As String, ByVal unit As String, ByVal testButtons As Boolean)
        ' Adapter 0 makes FT_Open fail, and device 0 clears CTS and silences the FTD2XX unit. 201
        ' is answered just like 205 but must be shown as not supported, which still leaves the
        ' valve test buttons enabled.
        Environment.SetEnvironmentVariable(setting, value)
        Raise(Form, "Timer1_Tick")

        Assert.Equal({programmer, unit}, {Form.TextBoxFTconnect.Text, Form.TextBoxAVRconnect.Text})
        Assert.False(Form.ButtonRead.Enabled Or Form.ButtonProgram.Enabled Or Form.ConnectToolStripMenuItem.Enabled)
        Assert.Equal(testButtons, Form.ButtonTestPvClose.Enabled And Form.ButtonTestPvOpen.Enabled)
        ' The tabs follow the adapter alone, not the unit.
        Assert.Equal(programmer = "connected", Form.TabControl1.Enabled)
    End Sub

    <Fact>
    Public Sub TickNoticesTheAdapterLost()
        Raise(Form, "Timer1_Tick")
        ' Once the adapter setting is 0, the FTD2XX Check returns FT_IO_ERROR and marks the handle
        ' closed, so the second tick must see both as lost.
        Environment.SetEnvironmentVariable("DALVELIN_STUB_ADAPTER", "0")
        Raise(Form, "Timer1_Tick")

        Assert.Equal({"not connected", "not connected"}, {Form.TextBoxFTconnect.Text, Form.TextBoxAVRconnect.Text})
    End Sub

    <Fact>
    Public Sub StatusLabelsFallBackAfterTenTicks()
        ' The "ok" from the first tick's read must last through nine ticks; the tenth must set
        ' both labels back to "---" on Gainsboro.
        For tick = 1 To 9
            Raise(Form, "Timer1_Tick")
        Next
        Assert.Equal("ok", Form.LabelRead.Text)
        Raise(Form, "Timer1_Tick")

        Assert.Equal({"---", "---"}, {Form.LabelRead.Text, Form.LabelProgram.Text})
        Assert.Equal(Drawing.Color.Gainsboro, Form.LabelRead.BackColor)
    End Sub

    <Fact>
    Public Sub ReadFromAUnitThatDoesNotAnswerShowsError()
        Raise(Form, "Timer1_Tick")
        ' With the adapter still open but the unit silent, each FT_Read waits the 500 ms timeout,
        ' returns no bytes and leaves comErr at 1.
        Environment.SetEnvironmentVariable("DALVELIN_STUB_DEVICE", "0")
        Form.ButtonRead.PerformClick()

        Assert.Equal("error", Form.LabelRead.Text)
    End Sub

    <Fact>
    Public Sub ProgramShowsErrorWhenAByteDoesNotReadBackAsWritten()
        Raise(Form, "Timer1_Tick")
        Form.PvClosePosition.Value = 300
        Form.ButtonProgram.PerformClick()
        Assert.Equal("ok", Form.LabelProgram.Text)

        ' 300 is &H12C and 301 is &H12D, so only the low byte changes, from 2C to 2D. The stuck
        ' cell keeps the 2C from the first program, so the mismatch shows only when the byte is
        ' read back.
        StuckEepromCell = 7 + 3 'low byte of the close position
        Form.PvClosePosition.Value = 301
        Form.ButtonProgram.PerformClick()

        Assert.Equal("error", Form.LabelProgram.Text)
    End Sub

    <Theory>
    <InlineData("01: PPV-RZ3 <device ver>", "01: PPV-RZ <device ver>", "Incompatible data!", "1")>
    <InlineData("0f: 1 <ign sw>", "", "Data error!", "123")>
    Public Sub OpenRefusesAnotherDeviceAndReportsAMissingKey(ByVal line As String, ByVal replacement As String, ByVal message As String, ByVal openPosition As String)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".zee")
        Form.PvClosePosition.Value = 123
        Form.PvOpenPosition.Value = 123
        CollectData()
        ' The file is the settings text of CollectData with one line changed. Another device name
        ' must be refused with nothing loaded, so the open position stays 1, while a deleted 0f
        ' line reports an error yet still loads 123.
        IO.File.WriteAllText(path, avrDataString.Replace(line, replacement))
        Form.PvOpenPosition.Value = 1

        Assert.Equal({message}, Answering(Sub() Form.OpenToolStripMenuItem.PerformClick(), Form.OpenFileDialog1, path))
        Assert.Equal(openPosition, Form.PvOpenPosition.Text)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub MonitorAndValveTestShowErrorWhenTheUnitDoesNotAnswer()
        Raise(Form, "Timer1_Tick")
        Environment.SetEnvironmentVariable("DALVELIN_STUB_DEVICE", "0")
        ' After a good tick the unit falls silent; the monitor tick and the close test each make
        ' one exchange, and both must show error.
        Form.ConnectToolStripMenuItem.PerformClick()
        Form.ButtonTestPvClose.PerformClick()
        Raise(My.MyProject.Forms.FormMonitor, "TimerMonitor_Tick")

        Assert.Equal("error", My.MyProject.Forms.FormMonitor.LabelRpm.Text)
        Assert.Equal("error", My.MyProject.Forms.FormPvClose.LabelResult.Text)
    End Sub

End Class
