Imports System.Linq

''' <summary>Filter tables (job 10), hardware configuration files and the energy schedule.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Reset runs before every test: mode 4,
    ''' Patch(i)=i, overrides cleared, schedule Always ON and the stub log marked.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    Private Shared Function TempFile(ByVal lines As IEnumerable(Of String)) As String
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>A follower table of the given rows, every channel following itself except row 5.</summary>
    Private Shared Function ChannelFile(ByVal rows As Integer, ByVal row5 As String) As String
        ' Three heading lines come before the rows, and each row reads "i,follower,none". With
        ' row5 "300", row 5 becomes "5,300,none".
        Dim heading As String() = {"filters", "channel follower table", "filter # | default follower | filter type"}
        Return TempFile(heading.Concat(Enumerable.Range(1, rows).Select(Function(i) i & "," & If(i = 5, row5, CStr(i)) & ",none")))
    End Function

    ''' <summary>A fixed-density table of the given rows, every row "follow,0" except row 3.</summary>
    Private Shared Function BlockFile(ByVal rows As Integer, ByVal kind As String, ByVal value As Integer) As String
        ' Four heading lines come before the rows. Each row reads "i,follow,0,none" except row 3,
        ' which becomes, say, "3,odsd,42,none".
        Dim heading As String() = {"single dye", "odsd", "fw A", "for"}
        Return TempFile(heading.Concat(Enumerable.Range(1, rows).Select(Function(i) i & "," & If(i = 3, kind & "," & value, "follow,0") & ",none")))
    End Function

    ' ---- job 10: filter tables ----

    <Theory>
    <InlineData("9", 9)>
    <InlineData("0", 1)>
    <InlineData("-3", 1)>
    <InlineData("300", 256)>
    Public Sub LoadChannelConfigReadsAndClampsTheFollowers(ByVal follower As String, ByVal expected As Integer)
        ' Patch(6) is preset to 77 because Reset already left it at 6, so the later assert only
        ' passes if the loader rewrote the row.
        AppSettings.HighestFilterChannel = 0
        AppSettings.Patch(5) = 77
        AppSettings.Patch(6) = 77

        ConfigLoader.LoadChannelConfig(ChannelFile(256, follower))

        ' Followers are clamped to 1..256: "0" and "-3" give 1, and "300" gives 256.
        ' HighestFilterChannel is expected to equal row 5's clamped follower, since every other
        ' row follows itself.
        Assert.Equal(expected, AppSettings.Patch(5))
        Assert.Equal(6, AppSettings.Patch(6))
        Assert.Equal(256, AppSettings.Patch(256))
        Assert.Equal(expected, AppSettings.HighestFilterChannel)
    End Sub

    <Theory>
    <InlineData(-1)>
    <InlineData(100)>
    Public Sub LoadChannelConfigWithoutAFullTableMakesEveryChannelFollowItself(ByVal rows As Integer)
        ' -1 names a file that does not exist, and 100 rows is a short table. In both cases all
        ' 256 channels must follow themselves, discarding the "9" given for row 5.
        Dim file As String = If(rows < 0, Path.Combine(Path.GetTempPath(), "missing-filters.csv"), ChannelFile(rows, "9"))

        ConfigLoader.LoadChannelConfig(file)

        Assert.All(Enumerable.Range(1, 256), Sub(i) Assert.Equal(i, AppSettings.Patch(i)))
    End Sub

    ''' <summary>
    ''' The kind is matched case-insensitively and the value is clamped to 0..255 (300 gives 255, -5
    ''' gives 0). A "follow" row stays disabled but still keeps its value 42. HighestFilterChannel
    ''' becomes 3 only when row 3 is enabled.
    ''' </summary>
    <Theory>
    <InlineData("odsd", 42, True, 42)>
    <InlineData("ODSD", 300, True, 255)>
    <InlineData("OdSd", -5, True, 0)>
    <InlineData("follow", 42, False, 42)>
    Public Sub LoadBlockConfigReadsFixedDensityChannels(ByVal kind As String, ByVal value As Integer, ByVal enabled As Boolean, ByVal expected As Integer)
        AppSettings.HighestFilterChannel = 0
        ' Override 4 is enabled beforehand to show that a "follow" row clears a flag set earlier.
        AppSettings.ChannelOverrides(4).Enabled = True

        ConfigLoader.LoadBlockConfig(BlockFile(256, kind, value))

        Assert.Equal(enabled, AppSettings.ChannelOverrides(3).Enabled)
        Assert.Equal(expected, AppSettings.ChannelOverrides(3).Value)
        Assert.False(AppSettings.ChannelOverrides(4).Enabled)
        Assert.Equal(If(enabled, 3, 0), AppSettings.HighestFilterChannel)
    End Sub

    <Theory>
    <InlineData(-1)>
    <InlineData(10)>
    Public Sub LoadBlockConfigWithoutAFullTableClearsOnlyTheFlags(ByVal rows As Integer)
        ' Value 77 is preset so the test can check that a missing or ten-row table clears every
        ' Enabled flag while the stored value survives.
        AppSettings.ChannelOverrides(3) = New AppSettings.ChannelOverride With {.Enabled = True, .Value = 77}
        Dim file As String = If(rows < 0, Path.Combine(Path.GetTempPath(), "missing-blocks.csv"), BlockFile(rows, "odsd", 77))

        ConfigLoader.LoadBlockConfig(file)

        Assert.All(Enumerable.Range(1, 256), Sub(i) Assert.False(AppSettings.ChannelOverrides(i).Enabled))
        Assert.Equal(77, AppSettings.ChannelOverrides(3).Value)
    End Sub

    ' ---- hardware configuration files ----

    <Fact>
    Public Sub HardwareConfigurationRoundTripsThroughTheDefaultFile()
        ' Each wire gets a level in 0..5, and channel 2 is offset by 3. For example, wire 4 gives
        ' 4 and 1.
        For wire As Integer = 0 To 9
            ConfigStore.HWConfig.Channel1(wire) = wire Mod 6
            ConfigStore.HWConfig.Channel2(wire) = (wire + 3) Mod 6
        Next
        Dim file As String = Path.GetTempFileName()
        ConfigStore.SaveHWConfig(file)
        ' The file is registered under CurrentHardwareConfigurationFile and HWConfig is then
        ' blanked. After that, only LoadApplicationState reading this setting can bring the saved
        ' levels back.
        SaveSetting(TestEnv.Title, "Settings", "CurrentHardwareConfigurationFile", file)
        ConfigStore.HWConfig = New ConfigStore.WireConfiguration()

        ScreenSampler.LoadApplicationState()

        Assert.Equal(Enumerable.Range(0, 10).Select(Function(w) w Mod 6), ConfigStore.HWConfig.Channel1)
        Assert.Equal(Enumerable.Range(0, 10).Select(Function(w) (w + 3) Mod 6), ConfigStore.HWConfig.Channel2)
        Assert.True(ConfigStore.IsLoaded())
    End Sub

    <Theory>
    <InlineData(-1)>
    <InlineData(4)>
    Public Sub ResetHWConfigKeepsTheWiringWhenTheFileIsMissingOrShort(ByVal lines As Integer)
        ' -1 means a missing file, and 4 means only four "w,5,5" lines. ResetHWConfig must keep
        ' the same object and its values: Channel1(2)=3 and Channel2(0)=0 from Reset.
        Dim file As String = If(lines < 0, Path.Combine(Path.GetTempPath(), "missing.hwx"), TempFile(Enumerable.Range(0, lines).Select(Function(w) w & ",5,5")))
        ConfigStore.HWConfig.Channel1(2) = 3
        Dim current As ConfigStore.WireConfiguration = ConfigStore.HWConfig

        ConfigStore.ResetHWConfig(file)

        Assert.Same(current, ConfigStore.HWConfig)
        Assert.Equal(3, ConfigStore.HWConfig.Channel1(2))
        Assert.Equal(0, ConfigStore.HWConfig.Channel2(0))
    End Sub

    ' ---- energy schedule ----

    ''' <summary>Outside the hours the outputs go to zero (a zero frame in mode 2) and pause, unless Always ON.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub OutsideTheLightsOnHoursTheOutputsGoToZero(ByVal alwaysOn As Boolean)
        ' Mode 2 is selected. OpenDevice marks the log after the open, so NewWrites sees only what
        ' the schedule update writes.
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        AppSettings.PWAlwaysON = alwaysOn
        ' ON is one hour ahead and OFF two ahead, so the current hour is outside the window. Mod
        ' 24 wraps the hours: at 23:00, ON is 0 and OFF is 1.
        AppSettings.LightsOnAfter = (Now.Hour + 1) Mod 24
        AppSettings.LightsOffAfter = (Now.Hour + 2) Mod 24
        For port As Integer = 0 To 9
            ' Every port is set to 90 in all six values, so ApplyPortColours puts 90 into
            ' DmxValues(20) and red(9). That lets the asserts tell zeroing apart from an unchanged
            ' state.
            ConfigStore.SetPort(port, 90, 90, 90, 90, 90, 90)
        Next
        ConfigStore.ApplyPortColours()

        ScreenSampler.UpdateScheduleState()

        Assert.Equal(Not alwaysOn, AppSettings.IsPaused)
        Assert.Equal(If(alwaysOn, 90, 0), AppSettings.DmxValues(20))
        Assert.Equal(If(alwaysOn, 90, 0), ConfigStore.Mportscolor.red(9))
        ' Without Always ON, exactly one write is expected on handle 1: a frame of twenty zero
        ' levels. With Always ON, nothing is written.
        Dim expected As String() = If(alwaysOn, New String() {}, {TestEnv.WriteLog(1, TestEnv.Frame(New Integer(19) {}))})
        Assert.Equal(expected, TestEnv.NewWrites())
    End Sub

    ''' <summary>Inside the hours output resumes; an OFF hour before the ON hour spans midnight.</summary>
    <Theory>
    <InlineData(0, 1)>
    <InlineData(0, 23)>
    Public Sub InsideTheLightsOnHoursOutputResumes(ByVal onOffset As Integer, ByVal offOffset As Integer)
        ' Paused is set beforehand so the resume is visible. (0,1) puts ON at the current hour.
        ' (0,23) puts OFF one hour before ON, so the window wraps past midnight: at 10:00, ON is
        ' 10 and OFF is 9.
        AppSettings.PWAlwaysON = False
        AppSettings.IsPaused = True
        AppSettings.LightsOnAfter = (Now.Hour + onOffset) Mod 24
        AppSettings.LightsOffAfter = (Now.Hour + offOffset) Mod 24

        ScreenSampler.UpdateScheduleState()

        Assert.False(AppSettings.IsPaused)
    End Sub

End Class
