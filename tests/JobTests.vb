Imports System.Reflection

''' <summary>
''' One test a job of the main window, driven as a user would drive it.
''' </summary>
Public Class JobTests
    Inherits WindowTest

    <Fact>
    Public Sub StartMakesTheMainWindowTheMainForm()
        Dim app = My.MyProject.Application

        ' OnCreateMainForm and MainForm are protected members of the generated application object,
        ' so reflection reaches them; the main form must be the same default Form1 instance that
        ' WindowTest opened.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.Same(Form, app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
    End Sub

    <Fact>
    Public Sub TickShowsTheConnectedUnitAndReadsIt()
        ' WindowTest disables Timer1, so the tick is raised by hand; with the default FTD2XX
        ' settings, one tick is expected to connect, identify and read the unit.
        Raise(Form, "Timer1_Tick")

        Assert.Equal("connected", Form.TextBoxFTconnect.Text)
        Assert.Equal("PPV-RZ3", Form.TextBoxAVRconnect.Text)
        Assert.Equal("2.1", Form.TextBoxSoftwareVer.Text)
        Assert.True(Form.ButtonProgram.Enabled And Form.ButtonRead.Enabled And Form.TabControl1.Enabled)
        Assert.Equal("ok", Form.LabelRead.Text)
    End Sub

    <Fact>
    Public Sub ProgramThenReadShowsTheProgrammedValues()
        Raise(Form, "Timer1_Tick")
        ' 300 is above 255, so it needs both bytes of the 16-bit close position, 2C then 01. Every
        ' control is changed again before the read, so the asserts show values that came back.
        Form.PvClosePosition.Value = 300
        Form.PvAnglePoint3Map2.Value = 42
        Form.PvRpmPoint2Map1.Value = 4500
        Form.NrPvPoints1.Value = 5
        Form.PowerUpTest.Checked = False

        Form.ButtonProgram.PerformClick()
        Assert.Equal("ok", Form.LabelProgram.Text)

        Form.PvClosePosition.Value = 1
        Form.PvAnglePoint3Map2.Value = 1
        Form.PvRpmPoint2Map1.Value = 100
        Form.NrPvPoints1.Value = 8
        Form.PowerUpTest.Checked = True
        Form.ButtonRead.PerformClick()

        Assert.Equal("ok", Form.LabelRead.Text)
        Assert.Equal({"300", "42", "4500", "5"}, {Form.PvClosePosition.Text, Form.PvAnglePoint3Map2.Text, Form.PvRpmPoint2Map1.Text, Form.NrPvPoints1.Text})
        Assert.False(Form.PowerUpTest.Checked)
    End Sub

    <Fact>
    Public Sub ProgramSendsTheValuesThatTheLastReadOrOpenShowed()
        Raise(Form, "Timer1_Tick")
        Form.PvClosePosition.Value = 111
        CollectData()
        Dim first = avrDataString
        Form.PvClosePosition.Value = 222
        CollectData()
        Dim second = avrDataString

        ' Each text goes through ShowDataString before its program, as after a read or open; the
        ' final read must give 222, the value of the later program.
        avrDataString = first
        ShowDataString()
        Form.ButtonProgram.PerformClick()
        avrDataString = second
        ShowDataString()
        Form.ButtonProgram.PerformClick()
        Form.ButtonRead.PerformClick()

        Assert.Equal("222", Form.PvClosePosition.Text)
    End Sub

    <Fact>
    Public Sub ProgramAndSaveAsSendTheNumbersTypedAsOneKey()
        Raise(Form, "Timer1_Tick")
        ' Text typed into the NumericUpDown's inner edit box, without leaving the control, must
        ' still reach avrDataString. The space after each digit keeps "05: 1" from matching a
        ' longer value such as "05: 10".
        Form.PvMap.Controls.OfType(Of TextBox)().Single().Text = "1"
        Form.PulsesPerRev.Controls.OfType(Of TextBox)().Single().Text = "3"

        CollectData()
        Assert.Contains("05: 1 ", avrDataString)
        Assert.Contains("09: 3 ", avrDataString)
    End Sub

    <Fact>
    Public Sub SaveAsThenOpenShowsTheSavedValues()
        ' A unique name in the temp folder keeps runs apart; Answering types it into the dialog,
        ' and the empty list shows that no message box appeared.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".zee")
        Form.PvOpenPosition.Value = 777
        Form.PvAnglePoint8Map1.Value = 12
        Form.PvRpmPoint8Map2.Value = 15000
        Form.NrPvPoints2.Value = 6
        Form.PvMapSwitch.Checked = False

        Assert.Empty(Answering(Sub() Form.SaveToolStripMenuItem1.PerformClick(), Form.SaveFileDialog1, path))
        ' Every saved value is changed, the checkbox included, so the open must restore each one.
        Form.PvOpenPosition.Value = 1
        Form.PvAnglePoint8Map1.Value = 1
        Form.PvRpmPoint8Map2.Value = 100
        Form.NrPvPoints2.Value = 2
        Form.PvMapSwitch.Checked = True
        Assert.Empty(Answering(Sub() Form.OpenToolStripMenuItem.PerformClick(), Form.OpenFileDialog1, path))

        Assert.Equal({"777", "12", "15000", "6"}, {Form.PvOpenPosition.Text, Form.PvAnglePoint8Map1.Text, Form.PvRpmPoint8Map2.Text, Form.NrPvPoints2.Text})
        Assert.False(Form.PvMapSwitch.Checked)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub NumberOfPointsEnablesPointsThreeToN()
        ' The two maps get different counts, so confusing them would fail: map 1 with 3 must leave
        ' point 4 off, and map 2 with 7 must leave point 8 off.
        Raise(Form, "Timer1_Tick")
        Form.NrPvPoints1.Value = 3
        Form.NrPvPoints2.Value = 7

        Assert.True(Form.PvRpmPoint3Map1.Enabled And Form.PvAnglePoint3Map1.Enabled)
        Assert.False(Form.PvRpmPoint4Map1.Enabled Or Form.PvAnglePoint4Map1.Enabled)
        Assert.True(Form.PvRpmPoint7Map2.Enabled And Form.PvAnglePoint7Map2.Enabled)
        Assert.False(Form.PvRpmPoint8Map2.Enabled Or Form.PvAnglePoint8Map2.Enabled)
    End Sub

    <Fact>
    Public Sub NumberOfPointsTypedAsOneKeyEnablesItsPointsWhenLeft()
        Raise(Form, "Timer1_Tick")
        Dim typed = Form.NrPvPoints1.Controls.OfType(Of TextBox)().Single()

        ' The order 3, 6, 4 checks the points turning on and then off again. Moving ActiveControl
        ' away leaves the control, which is when a typed number is expected to take effect.
        For Each points In {3, 6, 4}
            Form.ActiveControl = Form.NrPvPoints1
            typed.Text = points.ToString()
            Form.ActiveControl = Form.PvMap
            Assert.True(Form.PvRpmPoint3Map1.Enabled And Form.PvAnglePoint3Map1.Enabled)
            Assert.Equal({points >= 4, points >= 5, points >= 6, points >= 7}, {Form.PvRpmPoint4Map1.Enabled, Form.PvRpmPoint5Map1.Enabled, Form.PvAnglePoint6Map1.Enabled, Form.PvAnglePoint7Map1.Enabled})
        Next
    End Sub

    <Fact>
    Public Sub MonitorShowsTheLiveValuesUntilClosed()
        ' The FTD2XX unit reads the rpm setting at each M command and sends 4500 (&H1194) as 94
        ' then 11, which AVR_ReadMonitor recombines low byte first.
        Environment.SetEnvironmentVariable("DALVELIN_STUB_RPM", "4500")
        Raise(Form, "Timer1_Tick")
        Form.ConnectToolStripMenuItem.PerformClick()
        Dim monitor = My.MyProject.Forms.FormMonitor

        Raise(monitor, "TimerMonitor_Tick")
        Assert.Equal("4500", monitor.LabelRpm.Text)
        ' The valve position is only checked against whatever the same exchange stored in
        ' AvrPvPosition.
        Assert.Equal(AvrPvPosition.ToString(), monitor.LabelPvPosition.Text)
        monitor.Close()
        Assert.False(monitor.TimerMonitor.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Form.AboutToolStripMenuItem.PerformClick()
        Dim about = My.MyProject.Forms.FormAbout

        Assert.Equal("DalveLin", about.LabelTitle.Text)
        Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
        ' ButtonOK's Close must leave the window disposed, which IsDisposed shows.
        about.ButtonOK.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub TestCloseAndOpenMoveTheValve()
        Raise(Form, "Timer1_Tick")
        Form.PvClosePosition.Value = 240
        ' 240 fits the low byte alone, while 512 is &H200, low byte 0 and high byte 2, so both
        ' bytes of the position must come through. AVR_ReadMonitor confirms that the unit really
        ' moved.
        Form.PvOpenPosition.Value = 512

        Form.ButtonTestPvClose.PerformClick()
        Dim closeTest = My.MyProject.Forms.FormPvClose
        Assert.Equal({"240", "ok"}, {closeTest.LabelPosition.Text, closeTest.LabelResult.Text})
        AVR_ReadMonitor()
        Assert.Equal(240UI, AvrPvPosition)

        Form.ButtonTestPvOpen.PerformClick()
        Dim openTest = My.MyProject.Forms.FormPvOpen
        Assert.Equal({"512", "ok"}, {openTest.LabelPosition.Text, openTest.LabelResult.Text})
        AVR_ReadMonitor()
        Assert.Equal(512UI, AvrPvPosition)
    End Sub

End Class
