Imports System.Linq
Imports System.Drawing

''' <summary>The output cycle (job 7), the DMX4ALL driver (job 8) and the reset on exit (job 9).</summary>
Public Class OutputTests

    ''' <summary>
    ''' Runs before every test, since xUnit creates one instance per test, so channel levels,
    ''' patches and device state start fresh.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    ''' <summary>
    ''' Gives count zeros. A count of 0 yields an empty array because the upper bound is then -1.
    ''' </summary>
    Private Shared Function Zeros(ByVal count As Integer) As Integer()
        Return New Integer(count - 1) {}
    End Function

    ' ---- job 7: the output cycle ----

    <Fact>
    Public Sub RunCycleInModeTwoSendsTheSingleDyeFrameToTheController()
        ' Mode 2 sends channels 1 to 20 (levels 10, 20, ... 200) as one frame to the single device
        ' handle, which the stub numbers 1.
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        Dim levels As Integer() = Enumerable.Range(1, 20).Select(Function(i) i * 10).ToArray()
        For i As Integer = 1 To 20
            AppSettings.DmxValues(i) = levels(i - 1)
        Next
        ' Read before the cycle so the test checks a single increment rather than an absolute
        ' count.
        Dim cycles As Integer = FtdiBridge.CycleCount

        FtdiBridge.RunCycle()

        Assert.Equal({TestEnv.WriteLog(1, TestEnv.Frame(levels))}, TestEnv.NewWrites())
        Assert.Equal(cycles + 1, FtdiBridge.CycleCount)
    End Sub

    ''' <summary>monitor: "|" stands for vbCr and "/" for vbLf.</summary>
    <Theory>
    <InlineData(1, "10|")>
    <InlineData(4, "10|20|30||/40|")>
    <InlineData(7, "10|20|30||/40|50|60||/70|")>
    Public Sub BuildConfigStringFramesEveryChannelAndFillsTheMonitor(ByVal count As Integer, ByVal monitor As String)
        ' ChannelCount limits both the frame and the monitor to channels 1..count.
        AppSettings.ChannelCount = count
        Dim levels As Integer() = Enumerable.Range(1, count).Select(Function(i) i * 10).ToArray()
        For i As Integer = 1 To count
            AppSettings.DmxValues(i) = levels(i - 1)
        Next

        Dim frame As String = FtdiBridge.BuildConfigString()

        Assert.Equal(TestEnv.Frame(levels), frame)
        ' A frame opens with ";", then ChrW(count + 1), then two vbCr. For count 4 the second
        ' character is ChrW(5).
        Assert.Equal(";" & ChrW(count + 1) & vbCr & vbCr, frame.Substring(0, 4))
        ' Each level is followed by vbCr, and every third level also by vbCr vbLf. Seven channels
        ' therefore fill three lines: 10 20 30, then 40 50 60, then 70.
        Assert.Equal(monitor.Replace("|", vbCr).Replace("/", vbLf), My.MyProject.Forms.MonitorForm.txt_Channels.Text)
    End Sub

    <Fact>
    Public Sub BuildConfigStringFillsFixedSlotsFirstThenFollowersAndFixedDensityChannels()
        ' Worked case. Fixed slot 3 takes 200, and channel 5 follows slot 3 and gets 200. Channel
        ' 2 follows 7 and gets 77, the level of 7 before the pass. Channel 4 follows 2 and gets 0,
        ' channel 2's level before the pass, not 77. Channel 7's override of 42 beats its patch to
        ' 1, and channel 6 stays 0.
        AppSettings.ChannelCount = 7
        AppSettings.DmxValues(1) = 9
        AppSettings.DmxValues(7) = 77
        AppSettings.FixedChannel1 = 3 : AppSettings.FixedValue1 = 200
        AppSettings.Patch(5) = 3            ' follows the fixed slot: this cycle's 200
        AppSettings.Patch(2) = 7            ' follows a higher channel: its level from before the pass
        AppSettings.Patch(4) = 2            ' follows a lower, patched channel: still its level from before the pass
        AppSettings.ChannelOverrides(7) = New AppSettings.ChannelOverride With {.Enabled = True, .Value = 42}
        AppSettings.Patch(7) = 1

        Assert.Equal(TestEnv.Frame(9, 77, 200, 0, 200, 0, 42), FtdiBridge.BuildConfigString())
    End Sub

    <Theory>
    <InlineData(True, True)>
    <InlineData(False, False)>
    Public Sub RunCycleSendsNothingWhilePausedOrInactive(ByVal paused As Boolean, ByVal active As Boolean)
        ' The rows cover "paused but active" and "not paused but inactive". Either condition alone
        ' stops the cycle: nothing is written and the counter does not move.
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        AppSettings.IsPaused = paused
        FtdiBridge.IsActive = active
        AppSettings.DmxValues(1) = 99
        Dim cycles As Integer = FtdiBridge.CycleCount

        FtdiBridge.RunCycle()

        Assert.Empty(TestEnv.NewWrites())
        Assert.Equal(cycles, FtdiBridge.CycleCount)
    End Sub

    <Fact>
    Public Sub ProbeChannelsWritesOnlyTheSlotsWhoseFrameChanged()
        ' Mode 1 keeps one frame per slot and writes a slot only when its frame differs from the
        ' one it sent last.
        TestEnv.Reset(1)
        TestEnv.SetEnv("DEVICE_STUB_FTDI", "2")
        For slot As Integer = 0 To 1
            DmxController.Buffers.DeviceHandles(slot) = TestEnv.OpenDevice(slot)
            DmxController.Buffers.Connected(slot) = True
        Next
        FtdiBridge.IsActive = True
        ConfigStore.HWConfig.Channel2(1) = 2    ' wire 1: red and blue
        ConfigStore.SetPort(0, 10, 0, 0, 0, 0, 0)
        ConfigStore.SetPort(1, 20, 0, 30, 0, 0, 0)
        ' A slot frame is ";", ChrW(3), two vbCr, the wire's two levels, then ChrW(231).
        Dim slotFrame = Function(a As Integer, b As Integer) ";" & ChrW(3) & vbCr & vbCr & ChrW(a) & ChrW(b) & ChrW(231)

        FtdiBridge.RunCycle()
        Assert.Equal({TestEnv.WriteLog(1, slotFrame(10, 10)), TestEnv.WriteLog(2, slotFrame(20, 30))}, TestEnv.NewWrites())

        TestEnv.MarkLog()
        ' Nothing changed since the first cycle, so both slots are skipped.
        FtdiBridge.RunCycle()
        Assert.Empty(TestEnv.NewWrites())

        ' Only slot 1's red level moves, to 21, so only handle 2 is written.
        ConfigStore.SetPort(1, 21, 0, 30, 0, 0, 0)
        FtdiBridge.RunCycle()
        Assert.Equal({TestEnv.WriteLog(2, slotFrame(21, 30))}, TestEnv.NewWrites())
        ' Wire 1 feeds channels 3 and 4, so the new levels also land in DmxValues.
        Assert.Equal(21, AppSettings.DmxValues(3))
        Assert.Equal(30, AppSettings.DmxValues(4))
    End Sub

    <Fact>
    Public Sub ProbeChannelsClosesAndRescansAfterThreeFailedWrites()
        ' A slot whose write fails three times is closed. The devices are then scanned again and
        ' the no-device window is shown.
        TestEnv.Reset(1)
        DmxController.Buffers.DeviceHandles(0) = TestEnv.OpenDevice(0)
        DmxController.Buffers.Connected(0) = True
        DmxController.Buffers.Frames(0) = TestEnv.Frame(5)
        FtdiBridge.IsActive = True
        ' While this is "1" the stub fails every write.
        TestEnv.SetEnv("DEVICE_STUB_FAIL_WRITES", "1")

        FtdiBridge.ProbeChannels()

        Dim log As String() = TestEnv.NewLog()
        Dim closed As Integer = Array.IndexOf(log, "FT_Close handle 1")
        Assert.True(closed > 0, String.Join(vbLf, log))
        ' The log is cut at the FT_Close entry; exactly three failed attempts must come before it.
        Assert.Equal(3, log.Take(closed).Count(Function(l) l.StartsWith("FT_Write handle 1: write failed")))
        Assert.Contains("FT_Open 0 -> handle 1", log.Skip(closed))
        Assert.True(My.MyProject.Forms.NoDeviceForm.Visible)
        ' The slot's sent frame is cleared, so the next cycle sends the frame again.
        Assert.Null(DmxController.Buffers.SentFrames(0))
    End Sub

    <Fact>
    Public Sub WriteFrameClosesOnlyItsHandleAfterThreeFailedWrites()
        ' In mode 2, WriteFrame closes the failing handle as its last logged step. It opens
        ' nothing afterwards and leaves the output active.
        TestEnv.Reset(2)
        Dim handle As Integer = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        TestEnv.SetEnv("DEVICE_STUB_FAIL_WRITES", "1")

        FtdiBridge.WriteFrame("abc", handle)

        Dim log As String() = TestEnv.NewLog()
        Assert.Equal(3, log.Count(Function(l) l = "FT_Write handle 1: write failed (DEVICE_STUB_FAIL_WRITES=1)"))
        Assert.Equal("FT_Close handle 1", log.Last())
        Assert.DoesNotContain(log, Function(l) l.StartsWith("FT_Open"))
        Assert.True(FtdiBridge.IsActive)
    End Sub

    <Fact>
    Public Sub ProbeChannelsWritesAgainAfterAnError()
        TestEnv.Reset(1)
        DmxController.Buffers.DeviceHandles(0) = TestEnv.OpenDevice(0)
        DmxController.Buffers.Connected(0) = True
        ' Keeps the array so it can be put back after the failing call.
        Dim frames As String() = DmxController.Buffers.Frames
        ' Setting the frame array to Nothing makes this first ProbeChannels call fail.
        DmxController.Buffers.Frames = Nothing
        FtdiBridge.ProbeChannels()

        DmxController.Buffers.Frames = frames
        frames(0) = TestEnv.Frame(5)
        ' This call must still write, showing that the failure left nothing behind that blocks
        ' later calls.
        FtdiBridge.ProbeChannels()

        Assert.Equal({TestEnv.WriteLog(1, TestEnv.Frame(5))}, TestEnv.NewWrites())
    End Sub

    <Fact>
    Public Sub WriteFrameSendsAgainAfterAnError()
        ' In mode 3, WriteFrame reaches the DMX4ALL interface, which logs each channel it sets,
        ' whatever frame text and handle are passed.
        TestEnv.Reset(3)
        FtdiBridge.IsActive = True
        DmxDriver.PushChannelValues()              ' the interface now holds zeros
        TestEnv.MarkLog()
        AppSettings.DmxValues(1) = 300             ' no DMX level: CByte throws
        ' This call fails on the conversion and logs nothing.
        FtdiBridge.WriteFrame("", 0)

        AppSettings.DmxValues(1) = 30
        FtdiBridge.WriteFrame("", 0)

        ' Only channel 1 differs from the zeros the interface holds, so there is a single write:
        ' 30 as hex 1E.
        Assert.Equal({"Dmx4allSetDmxCh 1: 1E"}, TestEnv.NewLog())
    End Sub

    ''' <summary>
    ''' Each mode closes only what it opened. Mode 1 closes the connected slot's handle, mode 2
    ''' closes DeviceHandle and resets it to 0, and mode 3 closes the DMX4ALL library. Modes 0 and 4
    ''' close nothing, and only mode 0 clears the port box to black.
    ''' </summary>
    <Theory>
    <InlineData(0, "", True)>
    <InlineData(1, "FT_Close handle 1", False)>
    <InlineData(2, "FT_Close handle 1", False)>
    <InlineData(3, "Dmx4allDllClose", False)>
    <InlineData(4, "", False)>
    Public Sub CloseChannelsClosesWhatTheModeOpened(ByVal mode As Integer, ByVal expected As String, ByVal clearsDisplay As Boolean)
        TestEnv.Reset(mode)
        ' Off-on-exit is cleared so no zero frame is sent before the close.
        AppSettings.PWOFFonExit = False
        Dim handle As Integer = TestEnv.OpenDevice(0)
        DmxController.DeviceHandle = handle
        DmxController.Buffers.DeviceHandles(0) = handle
        ' Only mode 1 treats slot 0 as connected.
        DmxController.Buffers.Connected(0) = (mode = 1)
        Dim port As Control = TestEnv.Ctl(Of Control)(My.MyProject.Forms.MainForm, "pictureBox1")
        ' A red start colour lets the test see whether the close repainted the box.
        port.BackColor = Color.Red
        FtdiBridge.IsActive = True

        FtdiBridge.CloseChannels()

        Assert.False(FtdiBridge.IsActive)
        Dim log As String() = TestEnv.NewLog()
        If expected = "" Then Assert.Empty(log) Else Assert.Equal({expected}, log)
        Assert.Equal(If(clearsDisplay, Color.Black, Color.Red).ToArgb(), port.BackColor.ToArgb())
        If mode = 2 Then Assert.Equal(0, DmxController.DeviceHandle)
    End Sub

    ''' <summary>
    ''' Mode 0 writes nothing to a device. It paints port 2's red, green and blue onto pictureBox3,
    ''' so the boxes count from 1 where the ports count from 0.
    ''' </summary>
    <Fact>
    Public Sub ModeZeroPaintsThePortColoursOnTheMainWindow()
        TestEnv.Reset(0)
        FtdiBridge.IsActive = True
        ConfigStore.SetPort(2, 10, 20, 30, 0, 0, 0)

        FtdiBridge.RunCycle()

        Dim box As Control = TestEnv.Ctl(Of Control)(My.MyProject.Forms.MainForm, "pictureBox3")
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), box.BackColor.ToArgb())
        Assert.Empty(TestEnv.NewWrites())
    End Sub

    ' ---- job 8: DMX4ALL ----

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub InitializeDeviceStartsModeThreeOnlyWithAnInterface(ByVal attached As Boolean)
        ' Mode 3 starts only when the stub reports an interface. Then the output is active, the
        ' status box shows the chip serial and the demo menu is disabled. Otherwise all three keep
        ' their prior state.
        TestEnv.Reset(3)
        TestEnv.SetEnv("DEVICE_STUB_DMX4ALL", If(attached, "1", "0"))
        ' Starts from an empty status and an enabled menu so both outcomes are visible.
        My.MyProject.Forms.ControlCalbeRix.txt_Status.Text = ""
        My.MyProject.Forms.MainForm.mnu_Demo.Enabled = True

        DmxDriver.InitializeDevice()

        Assert.Equal(attached, FtdiBridge.IsActive)
        Assert.Equal(If(attached, "D4A00001", ""), My.MyProject.Forms.ControlCalbeRix.txt_Status.Text)
        Assert.Equal(Not attached, My.MyProject.Forms.MainForm.mnu_Demo.Enabled)
    End Sub

    <Theory>
    <InlineData(True, "D4A00001")>
    <InlineData(False, "{-178059591}")>
    Public Sub ReadChipSerialGivesTheEightCharacterSerialOrTheFailureText(ByVal attached As Boolean, ByVal expected As String)
        ' The stub's serial has eight characters, D4A00001. Without an interface the failure text
        ' is returned instead.
        TestEnv.SetEnv("DEVICE_STUB_DMX4ALL", If(attached, "1", "0"))
        Assert.Equal(expected, DmxDriver.ReadChipSerial())
    End Sub

    ''' <summary>Mode 3 sends the patched levels to the interface; mode 4 sends nothing but still fills the monitor.</summary>
    <Theory>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub PushChannelValuesPatchesFromTheLevelsBeforeThePassAndAppliesOverrides(ByVal mode As Integer)
        ' Starts in mode 3 even for the mode 4 row, so the first push can put zeros on channels 1
        ' to 7. SelectType then switches to the tested mode.
        TestEnv.Reset(3)
        AppSettings.ChannelCount = 7
        FtdiBridge.IsActive = True
        DmxDriver.PushChannelValues()              ' the interface now holds zeros on 1..7
        AppSettings.SelectType = mode
        TestEnv.MarkLog()
        ' Worked case. Channel 2 follows 7 and gets 70. Channel 5 follows 2 and gets 20, channel
        ' 2's level before the pass. Channel 3's override gives 99, fixed channel 6 gets 33, and
        ' channels 1 and 4 stay 0.
        AppSettings.DmxValues(2) = 20 : AppSettings.DmxValues(5) = 50 : AppSettings.DmxValues(7) = 70
        AppSettings.Patch(2) = 7 : AppSettings.Patch(5) = 2
        AppSettings.ChannelOverrides(3) = New AppSettings.ChannelOverride With {.Enabled = True, .Value = 99}
        AppSettings.FixedChannel1 = 6 : AppSettings.FixedValue1 = 33

        DmxDriver.PushChannelValues()

        Assert.Equal({0, 70, 99, 0, 20, 33, 70}, Enumerable.Range(1, 7).Select(Function(i) AppSettings.DmxValues(i)))
        ' Only channels that differ from what the interface holds are sent, as two hex digits: 70
        ' is 46, 99 is 63, 20 is 14 and 33 is 21. Channel 5 goes out because the interface held 0,
        ' not 50.
        Dim expectedLog As String() = If(mode = 3, {"Dmx4allSetDmxCh 2: 46", "Dmx4allSetDmxCh 3: 63", "Dmx4allSetDmxCh 5: 14", "Dmx4allSetDmxCh 6: 21", "Dmx4allSetDmxCh 7: 46"}, New String() {})
        Assert.Equal(expectedLog, TestEnv.NewLog())
        Const s As String = "{-178054007}", e As String = "{-178060770}"
        ' Every level is followed by s, and every third level also by e.
        Assert.Equal("0" & s & "70" & s & "99" & s & e & "0" & s & "20" & s & "33" & s & e & "70" & s, My.MyProject.Forms.MonitorForm.txt_Channels.Text)
    End Sub

    <Theory>
    <InlineData(True, True)>
    <InlineData(False, False)>
    Public Sub PushChannelValuesDoesNothingWhilePausedOrInactive(ByVal paused As Boolean, ByVal active As Boolean)
        ' Either pausing or inactivity stops the push before patching. Channel 1 therefore keeps
        ' 123 instead of following channel 2, and the monitor text is left alone.
        TestEnv.Reset(3)
        AppSettings.IsPaused = paused
        FtdiBridge.IsActive = active
        AppSettings.DmxValues(1) = 123
        AppSettings.Patch(1) = 2
        My.MyProject.Forms.MonitorForm.txt_Channels.Text = "unchanged"

        DmxDriver.PushChannelValues()

        Assert.Empty(TestEnv.NewLog())
        Assert.Equal(123, AppSettings.DmxValues(1))
        Assert.Equal("unchanged", My.MyProject.Forms.MonitorForm.txt_Channels.Text)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ShutdownDeviceZeroesTheLevelsOnlyWithOffOnExit(ByVal offOnExit As Boolean)
        ' The first push puts 200 on channel 4, so with off-on-exit it is the only channel that
        ' needs bringing back to 00.
        TestEnv.Reset(3)
        FtdiBridge.IsActive = True
        AppSettings.DmxValues(4) = 200
        DmxDriver.PushChannelValues()
        TestEnv.MarkLog()
        AppSettings.PWOFFonExit = offOnExit

        DmxDriver.ShutdownDevice()

        Dim expected As New List(Of String)
        ' The zeroing must come before the library is closed.
        If offOnExit Then expected.Add("Dmx4allSetDmxCh 4: 00")
        expected.Add("Dmx4allDllClose")
        Assert.Equal(expected, TestEnv.NewLog())
        Assert.False(FtdiBridge.IsActive)
    End Sub

    ' ---- job 9: reset on exit ----

    <Theory>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub ExitFromTheMainWindowWithOffOnExitZeroesTheOutputs(ByVal mode As Integer)
        ' The exit handler zeroes all twenty channels, closes the device and marks the application
        ' as closing. Mode 2 does this as one zero frame on handle 1. Mode 3 does it as twenty
        ' writes of 00, since the push had put 50 everywhere.
        TestEnv.Reset(mode)
        FtdiBridge.IsActive = True
        For i As Integer = 1 To 20
            AppSettings.DmxValues(i) = 50
        Next
        Dim expected As String()
        If mode = 2 Then
            DmxController.DeviceHandle = TestEnv.OpenDevice(0)
            expected = {TestEnv.WriteLog(1, TestEnv.Frame(Zeros(20))), "FT_Close handle 1"}
        Else
            ' Puts 50 on the interface so every channel differs from zero and is written at exit.
            DmxDriver.PushChannelValues()
            TestEnv.MarkLog()
            expected = Enumerable.Range(1, 20).Select(Function(i) "Dmx4allSetDmxCh " & i & ": 00").Concat({"Dmx4allDllClose"}).ToArray()
        End If

        My.MyProject.Forms.MainForm.ExitMenuItem_Click(Nothing, EventArgs.Empty)

        Assert.Equal(expected, TestEnv.NewLog())
        Assert.False(FtdiBridge.IsActive)
        Assert.True(AppSettings.IsClosing)
    End Sub

    <Fact>
    Public Sub ResetChannelsWithoutOffOnExitOnlyCloses()
        ' Without off-on-exit, ResetChannels only closes handle 1 and leaves the levels alone. The
        ' second call logs nothing because the first one made the output inactive.
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        AppSettings.PWOFFonExit = False
        AppSettings.DmxValues(1) = 50

        DmxController.ResetChannels()
        DmxController.ResetChannels()

        Assert.Equal({"FT_Close handle 1"}, TestEnv.NewLog())
        Assert.Equal(50, AppSettings.DmxValues(1))
        Assert.False(FtdiBridge.IsActive)
    End Sub

End Class
