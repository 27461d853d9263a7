' Acts as the main window: at startup it shows the application title, loads saved state, refreshes
' port texts and starts a heartbeat timer. Each tick of the timer rechecks the energy schedule at
' most once per clock hour and runs one FtdiBridge cycle. Label clicks open the other forms, some
' only after setting an AppSettings flag and refreshing configuration data. Exiting stops the
' timer before it releases the outputs, so no tick can run during shutdown.
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Components"
    ''' <summary>
    ''' Because these fields are declared WithEvents, methods in the class can attach to their
    ''' events with a Handles clause.
    ''' </summary>
    Public WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents opStandard As System.Windows.Forms.RadioButton
    Public WithEvents opMCEFullScreen As System.Windows.Forms.RadioButton
    Public WithEvents scrollSupernova As System.Windows.Forms.HScrollBar
    Public WithEvents label4 As System.Windows.Forms.Label
    Public WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents pctMeditate As System.Windows.Forms.PictureBox
    Public WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents lblLog As System.Windows.Forms.Label
    Public WithEvents lblHwConfig As System.Windows.Forms.Label
    Public WithEvents lblPower As System.Windows.Forms.Label
    Public WithEvents grpScreenAI As System.Windows.Forms.GroupBox
    Public WithEvents lblMore As System.Windows.Forms.Label
    Public WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents sColorL6 As System.Windows.Forms.PictureBox
    Public WithEvents sColorL5 As System.Windows.Forms.PictureBox
    Public WithEvents sColorL4 As System.Windows.Forms.PictureBox
    Public WithEvents sColorL3 As System.Windows.Forms.PictureBox
    Public WithEvents sColorL2 As System.Windows.Forms.PictureBox
    Public WithEvents sColorL1 As System.Windows.Forms.PictureBox
    Public WithEvents lblColorMap As System.Windows.Forms.Label
    Public WithEvents asrElectricity As System.Windows.Forms.PictureBox
    Public WithEvents asrSmoke As System.Windows.Forms.PictureBox
    Public WithEvents asrFire As System.Windows.Forms.PictureBox
    Public WithEvents asrHeat As System.Windows.Forms.PictureBox
    Public WithEvents lblActivation As System.Windows.Forms.Label
    Public WithEvents lstReleaseInfo As System.Windows.Forms.TextBox
    Public WithEvents scrollWhiteBalance As System.Windows.Forms.HScrollBar
    Public WithEvents lblWhiteBalance As System.Windows.Forms.Label
    Public WithEvents lblWT0 As System.Windows.Forms.Label
    Public WithEvents lblCompanyName As System.Windows.Forms.Label
    Public WithEvents groupBox8 As System.Windows.Forms.GroupBox
    Public WithEvents chkAnalyzer As System.Windows.Forms.CheckBox
    Public WithEvents chkALM As System.Windows.Forms.CheckBox
    Public WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Public WithEvents pctFadeTo As System.Windows.Forms.PictureBox
    Public WithEvents groupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents rbThemeReflect As System.Windows.Forms.RadioButton
#End Region
    ''' <summary>The hour that the output timer last checked the energy schedule in; -1 before the first tick.</summary>
    Private lastHour As Integer = -1

    ''' <summary>
    ''' Loads the saved state, which starts the output mode, creates the hardware panel, whose timer
    ''' refreshes the ports from startup, and starts the output timer.
    ''' </summary>
    Private Sub InitializeForm()
        ' The title is set on the label and then copied to the window caption, so both show the
        ' same text.
        TitleLabel.Text = My.Application.Info.Title
        Text = TitleLabel.Text
        ' State is loaded before the timer starts, so the first tick's schedule update and
        ' FtdiBridge cycle work on the loaded settings.
        ScreenSampler.LoadApplicationState()
        ConfigStore.RefreshPortTexts()
        heartbeatTimer.Start()
    End Sub

    Private Sub heartbeatTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles heartbeatTimer.Tick
        ' Now.Hour is always between 0 and 23, so the initial value of -1 forces an update on the
        ' first tick. After that, ticks at 9:59 and 10:00 trigger a single update when the hour
        ' changes from 9 to 10.
        If Now.Hour <> lastHour Then
            lastHour = Now.Hour
            ScreenSampler.UpdateScheduleState()
        End If
        ' Unlike the hourly schedule check, this runs on every tick.
        FtdiBridge.RunCycle()
    End Sub

    Private Sub lblSelectDevice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblSelectDevice.Click
        ' My.Forms returns the default instance, so repeated clicks show the same form again.
        My.Forms.LauncherForm.Show()
    End Sub

    Private Sub lblHwConfig_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblHwConfig.Click
        ' The flag is set before the refresh and Show calls, so any code that reads it during them
        ' already sees true.
        AppSettings.HardwareConfigVisible = True
        ConfigStore.RefreshPortTexts()
        ' Port texts and hardware configurations are refreshed before the form appears, so it
        ' opens with current data.
        ConfigStore.UpdateHardwareConfigurations()
        My.Forms.HardwareConfigForm.Show()
    End Sub

    Private Sub lblPower_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblPower.Click
        AppSettings.PowerScheduleVisible = True
        My.Forms.PowerScheduleForm.Show()
    End Sub

    Private Sub lblMonitor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblMonitor.Click
        My.Forms.MonitorForm.Show()
    End Sub

    Private Sub lblActivation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblActivation.Click
        My.Forms.ControlCalbeRix.Show()
    End Sub

    ''' <summary>Resets and closes the outputs of the current mode, then ends the program.</summary>
    Public Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenuItem.Click
        ' The closing flag is raised first, so any code that checks it sees it set before the
        ' outputs are released.
        AppSettings.IsClosing = True
        heartbeatTimer.Stop()
        ' When SelectType is 3, the DmxDriver device is shut down. Any other value resets the
        ' DmxController channels instead.
        If AppSettings.SelectType = 3 Then
            DmxDriver.ShutdownDevice()
        Else
            DmxController.ResetChannels()
        End If
        ' Hiding the tray icon before Application.Exit stops it from staying in the notification
        ' area after the process ends.
        notifyIcon.Visible = False
        Application.Exit()
    End Sub
End Class
