Imports System.Linq
Imports System.Reflection

''' <summary>Start (job 1), the launcher (job 2) and activation (job 11).</summary>
Public Class AppTests

    ''' <summary>
    ''' The shared module state (settings, buffers, device log) is reset here because xUnit builds a
    ''' new instance for each test and the modules keep their values between tests.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    ' ---- job 1: start ----

    <Fact>
    Public Sub StartShowsTheSplashThenAMainWindowThatLoadsTheTablesAndStartsTheOutputTimer()
        Dim app As Object = My.MyProject.Application
        ' Calls the framework's non-public start hooks by reflection, so the splash and main forms
        ' are created without running the message loop.
        Dim create = Sub(name As String) app.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        create("OnCreateSplashScreen")
        create("OnCreateMainForm")
        Assert.IsType(Of SplashForm)(CType(app, ApplicationServices.WindowsFormsApplicationBase).SplashScreen)
        Assert.Same(My.MyProject.Forms.MainForm, app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app))

        ' Stale values are planted before construction; the asserts after it can only pass if
        ' loading the filter files rewrote Patch(5) and cleared the override.
        AppSettings.Patch(5) = 99
        AppSettings.ChannelOverrides(3).Enabled = True
        Using main As New MainForm()
            Assert.Equal(5, AppSettings.Patch(5))
            Assert.False(AppSettings.ChannelOverrides(3).Enabled)
            Assert.True(main.heartbeatTimer.Enabled)
            ' IsActive is reset and then set while the mode starts, so it shows that
            ' LoadApplicationState ran from the form's start.
            Assert.True(FtdiBridge.IsActive)
            Assert.Equal(TestEnv.Title, main.TitleLabel.Text)
        End Using
    End Sub

    ' ---- job 2: launcher ----

    <Theory>
    <InlineData(0, "ModeZeroRadio", "DemoPreview")>
    <InlineData(1, "ModeOneRadio", "DiyOemImage")>
    <InlineData(2, "ModeTwoRadio", "DmxProImage")>
    <InlineData(3, "ModeThreeRadio", "DmxAllImage")>
    <InlineData(4, "ModeFourRadio", "DemoImage")>
    <InlineData(7, "ModeOneRadio", "DiyOemImage")>
    Public Sub LauncherLoadChecksTheStoredModeAndShowsItsPreview(ByVal mode As Integer, ByVal radio As String, ByVal image As String)
        ' Mode 7 is outside 0 to 4, and its case expects ModeOneRadio, so an unknown stored mode
        ' falls back to the first hardware mode.
        AppSettings.SelectType = mode
        Using launcher As New LauncherForm()
            ' The form is never shown, so its Load handler is invoked directly.
            TestEnv.Handler(launcher, "LauncherForm_Load")

            Assert.True(TestEnv.Member(Of RadioButton)(launcher, radio).Checked)
            ' The preview must be the same Image object as ProductSelectionForm's picture, not an
            ' equal copy.
            Assert.Same(TestEnv.Member(Of PictureBox)(My.MyProject.Forms.ProductSelectionForm, image).Image, launcher.PreviewPicture.Image)
            Assert.EndsWith(":" & TestEnv.Title & ": in Quick Guide", launcher.ExitLabel.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("ModeOneRadio", "DiyOemImage")>
    <InlineData("ModeOneAltRadio", "BasicImage")>
    <InlineData("ModeTwoRadio", "DmxProImage")>
    <InlineData("ModeThreeRadio", "DmxAllImage")>
    <InlineData("ModeFourRadio", "DemoImage")>
    <InlineData("ModeZeroRadio", "DemoPreview")>
    Public Sub EachRadioShowsItsPreview(ByVal radio As String, ByVal image As String)
        Using launcher As New LauncherForm()
            ' Two other radios are checked first, so each case starts with a preview already
            ' showing; for ModeFourRadio the next check repeats the current state, and its preview
            ' comes from this earlier check.
            launcher.ModeOneAltRadio.Checked = True
            launcher.ModeFourRadio.Checked = True
            TestEnv.Member(Of RadioButton)(launcher, radio).Checked = True

            Dim expected As PictureBox = TestEnv.Member(Of PictureBox)(My.MyProject.Forms.ProductSelectionForm, image)
            Assert.Same(expected.Image, launcher.PreviewPicture.Image)
        End Using
    End Sub

    ''' <summary>
    ''' The launcher is disposed after Go, so each test sees only the settings and module state that
    ''' GoLabel_Click left behind.
    ''' </summary>
    Private Shared Sub Go(ByVal radio As String)
        Using launcher As New LauncherForm()
            TestEnv.Member(Of RadioButton)(launcher, radio).Checked = True
            TestEnv.Handler(launcher, "GoLabel_Click")
        End Using
    End Sub

    ''' <summary>The previous mode is DMX4ALL, never started; Go stores and starts the chosen mode.</summary>
    <Theory>
    <InlineData("ModeOneRadio", 1, "frmWPurchases")>
    <InlineData("ModeOneAltRadio", 1, "frmWPurchases")>
    <InlineData("ModeTwoRadio", 2, "frmWPurchases")>
    <InlineData("ModeThreeRadio", 3, "frmWContacts")>
    <InlineData("ModeZeroRadio", 0, "frmWArticle")>
    <InlineData("ModeFourRadio", 4, "frmWQuotes")>
    Public Sub GoStoresAndStartsTheChosenMode(ByVal radio As String, ByVal mode As Integer, ByVal screen As String)
        TestEnv.Reset(3)
        ' "none" and SwitchView True are sentinel values that Go must overwrite and clear.
        SaveSetting(TestEnv.Title, "LastScreen", "Screen", "none")
        AppSettings.SwitchView = True

        Go(radio)

        Assert.Equal(mode, AppSettings.SelectType)
        Assert.Equal(screen, GetSetting(TestEnv.Title, "LastScreen", "Screen"))
        Assert.False(AppSettings.SwitchView)
        Assert.True(FtdiBridge.IsActive)
        ' Only modes 1 and 2 scan the controllers, so only they fill Labels(0) from the test
        ' device.
        If mode = 1 OrElse mode = 2 Then Assert.Equal("20260001", DmxController.Buffers.Labels(0))
    End Sub

    <Fact>
    Public Sub GoResetsThePreviousModeBeforeStartingTheNewOne()
        TestEnv.Reset(2)
        DmxController.DeviceHandle = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = True
        ' All twenty channels are left at 50 so that the reset frame can be told apart from stale
        ' levels.
        For i As Integer = 1 To 20
            AppSettings.DmxValues(i) = 50
        Next

        Go("ModeFourRadio")

        Dim log As String() = TestEnv.NewLog()
        ' New Integer(19) {} is twenty zeros: the old device first gets a write of an all-zero
        ' frame on handle 1 and is then closed, before mode 4 starts.
        Assert.Equal({TestEnv.WriteLog(1, TestEnv.Frame(New Integer(19) {})), "FT_Close handle 1"}, log.Take(2))
        Assert.Equal(4, AppSettings.SelectType)
        Assert.True(FtdiBridge.IsActive)
    End Sub

    ''' <summary>Leaving mode 4 (or 0) closes nothing, yet the new mode's scan must still run.</summary>
    <Fact>
    Public Sub GoFromTheRunningNoHardwareModeToModeTwoScansTheController()
        TestEnv.Reset(4)
        FtdiBridge.IsActive = True

        Go("ModeTwoRadio")

        ' The FT_Open entry shows that the scan ran, even though leaving mode 4 closed nothing.
        Assert.Contains("FT_Open 0 -> handle 1", TestEnv.NewLog())
        Assert.Equal("20260001", DmxController.Buffers.Labels(0))
        Assert.Equal(1, DmxController.DeviceHandle)
    End Sub

    ' ---- job 11: activation ----

    ''' <summary>Serials of 8 characters or not, mode 3 or not: the key is derived and compared, and a wrong or empty key is refused.</summary>
    <Theory>
    <InlineData("20260001", 2, "ABCDEFGHJKLMNPQR", "20260001A")>
    <InlineData("123", 1, "", "00000000A")>
    <InlineData("D4A00001", 3, "", "D4A00001A")>
    <InlineData("", 3, "ABCDEFGHJKLMNPQR", "00000000A")>
    Public Sub AWrongKeyIsRefused(ByVal serial As String, ByVal mode As Integer, ByVal key As String, ByVal codeStart As String)
        TestEnv.Reset(mode)
        ' Any saved key and any earlier derived code are removed, so the asserts see only what
        ' this activation produced.
        If GetSetting(TestEnv.Title, "Settings", "Key", "") <> "" Then DeleteSetting(TestEnv.Title, "Settings", "Key")
        ActivationValidator.awi = ""
        Dim form As ControlCalbeRix = My.MyProject.Forms.ControlCalbeRix
        Dim boxes As TextBox() = {form.txt_Key1, form.txt_Key2, form.txt_Key3, form.txt_Key4}
        form.txt_Status.Text = serial
        For i As Integer = 0 To 3
            ' The sixteen-character key is split into four parts of four, or all boxes are left
            ' empty.
            boxes(i).Text = If(key = "", "", key.Substring(4 * i, 4))
        Next

        TestEnv.Handler(form, "cmd_Activate_Click")

        ' awj stays True, so the functions remain disabled after a refused key.
        Assert.True(ActivationValidator.awj)
        Assert.True(form.Visible)
        Assert.All(boxes, Sub(b) Assert.Equal("", b.Text))
        Assert.Equal("", Trim(ActivationValidator.awk.Value & ActivationValidator.awn.Value))
        ' The serial "D4A00001" gives a code that starts "D4A00001A"; "123" and "" give
        ' "00000000A", and every code is 16 characters long.
        Assert.StartsWith(codeStart, ActivationValidator.awi)
        Assert.Equal(16, Len(ActivationValidator.awi))
        ' The key is never written to the settings, because saving follows only an accepted key.
        Assert.Equal("", GetSetting(TestEnv.Title, "Settings", "Key", ""))
        Assert.DoesNotContain("Functions Enabled", My.MyProject.Forms.MainForm.lblActivation.Text)
    End Sub

End Class
