Imports System.Linq
Imports System.Reflection

''' <summary>The main window's links, the hardware panel (job 3), the energy panel (job 4) and the scene monitor (job 5).</summary>
Public Class PanelTests

    ''' <summary>
    ''' Runs before every test, since xUnit creates one instance per test.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    ''' <summary>
    ''' Each link shows one of the project's default forms. The form is looked up by name through
    ''' reflection on My.MyProject.Forms.
    ''' </summary>
    <Theory>
    <InlineData("lblSelectDevice_Click", "LauncherForm")>
    <InlineData("lblHwConfig_Click", "HardwareConfigForm")>
    <InlineData("lblPower_Click", "PowerScheduleForm")>
    <InlineData("lblMonitor_Click", "MonitorForm")>
    <InlineData("lblActivation_Click", "ControlCalbeRix")>
    Public Sub MainWindowLinksOpenTheirWindows(ByVal handlerName As String, ByVal formName As String)
        TestEnv.Handler(My.MyProject.Forms.MainForm, handlerName)

        Dim form As Form = CType(My.MyProject.Forms.GetType().GetProperty(formName).GetValue(My.MyProject.Forms), Form)
        Assert.True(form.Visible)
        ' Hidden again so the shared default instance is not left on screen.
        form.Hide()
    End Sub

    ' ---- job 3: hardware panel ----

    <Fact>
    Public Sub HardwarePanelShowsThePortLevelsAndControllersAndCloses()
        ' Wire 3 feeds channels 7 and 8, which PortTextBox3 lists with three spaces between the
        ' entries.
        AppSettings.DmxValues(7) = 5
        AppSettings.DmxValues(8) = 6
        ' Slot 0's label is what SerialBox0 shows.
        DmxController.Buffers.Labels(0) = "20260001"

        TestEnv.Handler(My.MyProject.Forms.MainForm, "lblHwConfig_Click")

        Dim panel As HardwareConfigForm = My.MyProject.Forms.HardwareConfigForm
        Assert.True(panel.Visible)
        Assert.True(AppSettings.HardwareConfigVisible)
        Assert.Equal("7: 5   8: 6", panel.PortTextBox3.Text)
        Assert.Equal("20260001", panel.SerialBox0.Text)

        ' Closing both hides the panel and clears its visibility flag.
        TestEnv.Handler(panel, "CloseLabel_Click")
        Assert.False(panel.Visible)
        Assert.False(AppSettings.HardwareConfigVisible)
    End Sub

    ''' <summary>Each wire carries green (channel 2w+1) and intensity (2w+2); wire 1 is checked after the refresh.</summary>
    <Theory>
    <InlineData("ClearLabel_Click", 0, 0, 0, "0")>
    <InlineData("IdentifyPortsLabel_Click", 1, 128, 255, "unchanged")>
    <InlineData("AllWhiteLabel_Click", 2, 255, 255, "unchanged")>
    <InlineData("OnChaoticLabelClick", 4, 255, 255, "4")>
    Public Sub PaletteLabelsChangeWhatThePortRefreshSends(ByVal handlerName As String, ByVal palette As Integer, ByVal green As Integer, ByVal intensity As Integer, ByVal style As String)
        ' All ten wires start on codes 1 and 3 with every port level at 9. Any change on channels
        ' 3 and 4 therefore comes from the handler plus the refresh.
        For wire As Integer = 0 To 9
            ConfigStore.HWConfig.Channel1(wire) = 1
            ConfigStore.HWConfig.Channel2(wire) = 3
            ConfigStore.SetPort(wire, 9, 9, 9, 9, 9, 9)
        Next
        ' Palette 7 and the style "unchanged" are starting values that each handler either
        ' replaces or, where the row expects it, keeps.
        ConfigStore.MyPalette = 7
        SaveSetting(TestEnv.Title, "Settings", "Style", "unchanged")

        TestEnv.Handler(My.MyProject.Forms.HardwareConfigForm, handlerName)
        ' The refresh turns the chosen palette into channel levels.
        ConfigStore.RefreshPorts()

        Assert.Equal(palette, ConfigStore.MyPalette)
        ' Wire 1 feeds channel 3 (green) and channel 4 (intensity).
        Assert.Equal(green, AppSettings.DmxValues(3))
        Assert.Equal(intensity, AppSettings.DmxValues(4))
        Assert.Equal(style, GetSetting(TestEnv.Title, "Settings", "Style"))
        If palette = 4 Then
            ' Chaotic: one random colour (never 0) on every port.
            Assert.InRange(ConfigStore.Mportscolor.red(9), 1, 255)
            ' Ports 0 to 8 are each compared with port 9.
            Assert.All(Enumerable.Range(0, 9), Sub(p) Assert.Equal(ConfigStore.Mportscolor.red(9), ConfigStore.Mportscolor.red(p)))
        End If
    End Sub

    ''' <summary>The combo items are blank hidden strings, so each maps to the first channel code (accepted).</summary>
    <Fact>
    Public Sub WireComboStoresItsChannelAndRunsTheCycle()
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        Dim panel As HardwareConfigForm = My.MyProject.Forms.HardwareConfigForm
        ' Selecting index 1 first makes the later switch to 5 a real change, so the handler runs.
        panel.Wire3Channel2Combo.SelectedIndex = 1
        ' A value the handler has to overwrite with the code of the chosen item.
        ConfigStore.HWConfig.Channel2(3) = 4
        AppSettings.DmxValues(8) = 66
        TestEnv.MarkLog()

        panel.Wire3Channel2Combo.SelectedIndex = 5

        Assert.Equal(ConfigStore.ChannelFromName(CStr(panel.Wire3Channel2Combo.Items(5))), ConfigStore.HWConfig.Channel2(3))
        ' Wire 3 now lists channel 7 at 0 and channel 8 at 66.
        Assert.Equal("7: 0   8: 66", panel.PortTextBox3.Text)
        ' The levels array is zero-based, so index 7 is channel 8.
        Dim levels(19) As Integer
        levels(7) = 66
        Assert.Equal({TestEnv.WriteLog(1, TestEnv.Frame(levels))}, TestEnv.NewWrites())
    End Sub

    <Theory>
    <InlineData(False, False, True)>
    <InlineData(True, False, False)>
    <InlineData(False, True, False)>
    Public Sub PortRefreshTimerRefreshesUnlessPausedOrClosing(ByVal paused As Boolean, ByVal closing As Boolean, ByVal refreshes As Boolean)
        ' Palette 2 drives the ports to 255. A refresh therefore shows as 255 on channel 1 and on
        ' port 5's white, while a skipped refresh leaves both at 0.
        ConfigStore.MyPalette = 2
        AppSettings.IsPaused = paused
        AppSettings.IsClosing = closing

        TestEnv.Handler(My.MyProject.Forms.HardwareConfigForm, "PortsRefreshTimer_Tick")

        Assert.Equal(If(refreshes, 255, 0), AppSettings.DmxValues(1))
        Assert.Equal(If(refreshes, 255, 0), ConfigStore.Mportscolor.White(5))
    End Sub

    <Fact>
    Public Sub ConfigAsrTogglesTheDockedSceneMonitor()
        ' One colour mix with level 30 at (1,1,1) gives ColorBar1 a height of 30.
        AppSettings.mixCountColor = 1
        AppSettings.ColorLevels(1, 1, 1) = 30
        Dim monitor As IntensityForm = My.MyProject.Forms.IntensityForm

        TestEnv.Handler(My.MyProject.Forms.HardwareConfigForm, "ConfigAsrLabel_Click")
        Assert.True(monitor.Visible)
        ' The monitor docks against the main window's right edge.
        Assert.Equal(My.MyProject.Forms.MainForm.Right, monitor.Left)
        Assert.Equal(30, monitor.ColorBar1.Height)

        TestEnv.Handler(My.MyProject.Forms.HardwareConfigForm, "ConfigAsrLabel_Click")
        Assert.False(monitor.Visible)
    End Sub

    ' ---- job 4: energy panel ----

    <Fact>
    Public Sub EnergyPanelOpensWithTheStoredChoicesAndCloses()
        ' Stored choices that the panel's Load has to copy onto its controls.
        AppSettings.PWOFFonExit = False
        AppSettings.PWAlwaysON = True
        AppSettings.ONafter = "7:00 AM"
        My.MyProject.Forms.PowerScheduleForm = Nothing     ' a fresh panel, so its Load runs

        TestEnv.Handler(My.MyProject.Forms.MainForm, "lblPower_Click")

        Dim panel As PowerScheduleForm = My.MyProject.Forms.PowerScheduleForm
        Assert.True(panel.Visible)
        Assert.True(AppSettings.PowerScheduleVisible)
        Assert.Equal(CheckState.Unchecked, panel.OffOnExitCheck.CheckState)
        Assert.Equal(CheckState.Checked, panel.AlwaysOnCheck.CheckState)
        ' "Always on" disables the on-after time.
        Assert.False(panel.OnAfterCombo.Enabled)
        Assert.Equal("7:00 AM", panel.OnAfterCombo.Text)

        ' HideForm hides the panel and clears its visibility flag.
        TestEnv.Handler(panel, "HideForm")
        Assert.False(panel.Visible)
        Assert.False(AppSettings.PowerScheduleVisible)
    End Sub

    ''' <summary>Each box saves "0"/"1" under its key and sets its flag; loading the state reads the same key back.</summary>
    <Theory>
    <InlineData("AlwaysOnCheck", "Always ON", "PWAlwaysON")>
    <InlineData("OffOnExitCheck", "OFF on Exit", "PWOFFonExit")>
    <InlineData("OffOnSuspendCheck", "chkOFFonSuspend", "PWOFFonSuspend")>
    <InlineData("OffOnLogoffCheck", "OFF on Logoff", "PWOFFonLogoff")>
    <InlineData("OffOnShutdownCheck", "OFF on Shutdown, Hibernate or Standby", "PWOFFonShutdown")>
    <InlineData("OffOnSwitchUserCheck", "OFF on Switch User", "PWOFFonSwitchUser")>
    <InlineData("OffOnScreensaverCheck", "OFF on Screensaver On", "PWOFFonScreenSaver")>
    <InlineData("CloseUsbOnSwitchUserCheck", "chkCloseUSBonSwitchUser", "PWCloseUSBonSwitchUser")>
    Public Sub EnergyCheckBoxesSaveTheirSetting(ByVal boxName As String, ByVal key As String, ByVal flagName As String)
        ' Each row uses a new panel. The box sets its flag and writes its key as soon as its state
        ' changes.
        Dim panel As New PowerScheduleForm()
        Dim box As CheckBox = TestEnv.Ctl(Of CheckBox)(panel, boxName)
        Dim flag As FieldInfo = GetType(AppSettings).GetField(flagName)

        ' Unchecking stores "0". For AlwaysOnCheck it also enables the schedule group and both
        ' time combos.
        box.CheckState = CheckState.Unchecked
        Assert.False(CBool(flag.GetValue(Nothing)))
        Assert.Equal("0", GetSetting(TestEnv.Title, "Settings", key))
        If boxName = "AlwaysOnCheck" Then Assert.True(panel.ScheduleGroup.Enabled AndAlso panel.OnAfterCombo.Enabled AndAlso panel.OffAfterCombo.Enabled)

        ' The flag is set by hand, so LoadApplicationState can only clear it by reading "0" back
        ' from the same key.
        flag.SetValue(Nothing, True)
        ScreenSampler.LoadApplicationState()
        Assert.False(CBool(flag.GetValue(Nothing)))

        ' Checking stores "1". For AlwaysOnCheck it also disables the schedule controls again.
        box.CheckState = CheckState.Checked
        Assert.True(CBool(flag.GetValue(Nothing)))
        Assert.Equal("1", GetSetting(TestEnv.Title, "Settings", key))
        If boxName = "AlwaysOnCheck" Then Assert.False(panel.ScheduleGroup.Enabled OrElse panel.OnAfterCombo.Enabled OrElse panel.OffAfterCombo.Enabled)
        panel.Dispose()
    End Sub

    ''' <summary>The panel turns the 12-hour text into an hour; loading the state turns the saved text into the same hour.</summary>
    <Theory>
    <InlineData("OnAfterCombo", "7:00 AM", 7)>
    <InlineData("OnAfterCombo", "12:00 AM", 0)>
    <InlineData("OffAfterCombo", "12:00 PM", 12)>
    <InlineData("OffAfterCombo", "11:00 PM", 23)>
    Public Sub ScheduleCombosTurnTimesIntoHours(ByVal comboName As String, ByVal text As String, ByVal hour As Integer)
        ' Hours follow the 12-hour clock: 12:00 AM is 0, 7:00 AM is 7, 12:00 PM is 12 and 11:00 PM
        ' is 23.
        Dim panel As New PowerScheduleForm()
        Dim combo As ComboBox = TestEnv.Ctl(Of ComboBox)(panel, comboName)
        Dim isOn As Boolean = comboName = "OnAfterCombo"
        Dim readHour = Function() If(isOn, AppSettings.LightsOnAfter, AppSettings.LightsOffAfter)

        Dim index As Integer = combo.Items.IndexOf(text)
        combo.SelectedIndex = (index + 1) Mod 24      ' the designer text may already select the item
        combo.SelectedIndex = index

        Assert.Equal(hour, readHour())
        ' The text is kept as well, in the field and under cmbLightsONafter or cmbLightsOFFafter.
        Assert.Equal(text, If(isOn, AppSettings.ONafter, AppSettings.OFFafter))
        Assert.Equal(text, GetSetting(TestEnv.Title, "Settings", If(isOn, "cmbLightsONafter", "cmbLightsOFFafter")))

        ' Set to -1 so that only LoadApplicationState can restore the hour.
        AppSettings.LightsOnAfter = -1 : AppSettings.LightsOffAfter = -1
        ScreenSampler.LoadApplicationState()
        Assert.Equal(hour, readHour())
        panel.Dispose()
    End Sub

    ' ---- job 5: scene monitor ----

    <Theory>
    <InlineData(7, 2, 9, "7 <-> 77% ", "2 <-> 23% ")>
    <InlineData(0, 0, 0, "0 <-> 0% ", "0 <-> 100% ")>
    Public Sub RefreshBarsShowsTheLevelsAndCounts(ByVal colours As Integer, ByVal whites As Integer, ByVal raw As Integer, ByVal colourText As String, ByVal whiteText As String)
        ' Five levels at different positions. Each bar's height equals its level while its count
        ' is above zero, and 0 otherwise.
        AppSettings.ColorLevels(1, 1, 1) = 40
        AppSettings.ColorLevels(6, 2, 2) = 30
        AppSettings.ColorLevels(3, 3, 3) = 108
        AppSettings.GrayLevels(2, 1, 1) = 25
        AppSettings.GrayLevels(4, 3, 3) = 8
        ' Worked case: 7 colours out of 9 raw samples is 77.7%, shown as 77%, and whites get the
        ' rest, 100 - 77 = 23%. With no samples the texts are 0% and 100%.
        AppSettings.mixCountColor = colours
        AppSettings.mixCountWhite = whites
        AppSettings.rawCount = raw
        Dim monitor As New IntensityForm()

        monitor.RefreshBars()

        Dim bars As Control() = {monitor.ColorBar1, monitor.Stage1ColorBar6, monitor.Stage2ColorBar3, monitor.GrayBar2, monitor.Stage2GrayBar4}
        Dim heights As Integer() = {If(colours > 0, 40, 0), If(colours > 0, 30, 0), If(colours > 0, 108, 0), If(whites > 0, 25, 0), If(whites > 0, 8, 0)}
        Assert.Equal(heights, bars.Select(Function(b) b.Height))
        ' Bars grow upward from 108: Top is 108 minus the height, so a bar of level 108 starts at
        ' 0.
        Assert.Equal(heights.Select(Function(h) 108 - h), bars.Select(Function(b) b.Top))
        Assert.Equal(colourText, monitor.ColorValue.Text)
        Assert.Equal(whiteText, monitor.WhitesValue.Text)
        Assert.Equal(CStr(raw), monitor.TotalValue.Text)
        monitor.Dispose()
    End Sub

    <Fact>
    Public Sub HideBarsFreezesTheMonitorAndShowBarsResumes()
        AppSettings.mixCountColor = 1
        AppSettings.ColorLevels(1, 1, 1) = 40
        Dim monitor As New IntensityForm()
        monitor.RefreshBars()

        ' The first click hides the bars. A later RefreshBars keeps height 40 although the level
        ' is now 10, and the button offers Show Bars.
        TestEnv.Handler(monitor, "ToggleButton_Click")
        AppSettings.ColorLevels(1, 1, 1) = 10
        monitor.RefreshBars()
        Assert.Equal("Show Bars", monitor.ToggleButton.Text)
        Assert.Equal(40, monitor.ColorBar1.Height)

        ' A second click resumes updates, so the next refresh shows 10.
        TestEnv.Handler(monitor, "ToggleButton_Click")
        monitor.RefreshBars()
        Assert.Equal("Hide Bars", monitor.ToggleButton.Text)
        Assert.Equal(10, monitor.ColorBar1.Height)
        monitor.Dispose()
    End Sub

End Class
