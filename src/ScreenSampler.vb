Imports System.IO

''' <summary>Loads the saved state and starts the output mode, keeps the energy schedule, docks the scene monitor.</summary>
Module ScreenSampler

    ''' <summary>
    ''' Reads back what the panels saved, the two filter files beside the program and the default
    ''' hardware configuration, then starts the mode in SelectType.
    ''' </summary>
    Public Sub LoadApplicationState()
        Dim title As String = My.Application.Info.Title
        AppSettings.PWAlwaysON = GetSetting(title, "Settings", "Always ON", "1") = "1"
        AppSettings.PWOFFonExit = GetSetting(title, "Settings", "OFF on Exit", "1") = "1"
        AppSettings.PWOFFonSuspend = GetSetting(title, "Settings", "chkOFFonSuspend", "1") = "1"
        AppSettings.PWOFFonLogoff = GetSetting(title, "Settings", "OFF on Logoff", "1") = "1"
        AppSettings.PWOFFonShutdown = GetSetting(title, "Settings", "OFF on Shutdown, Hibernate or Standby", "1") = "1"
        AppSettings.PWOFFonSwitchUser = GetSetting(title, "Settings", "OFF on Switch User", "1") = "1"
        AppSettings.PWOFFonScreenSaver = GetSetting(title, "Settings", "OFF on Screensaver On", "1") = "1"
        AppSettings.PWCloseUSBonSwitchUser = GetSetting(title, "Settings", "chkCloseUSBonSwitchUser", "1") = "1"
        AppSettings.ONafter = GetSetting(title, "Settings", "cmbLightsONafter", "7:00 AM")
        AppSettings.OFFafter = GetSetting(title, "Settings", "cmbLightsOFFafter", "11:00 AM")
        AppSettings.LightsOnAfter = HourOf(AppSettings.ONafter)
        AppSettings.LightsOffAfter = HourOf(AppSettings.OFFafter)
        ConfigStore.MyPalette = CInt(GetSetting(title, "Settings", "Style", "0"))

        ConfigLoader.LoadChannelConfig(Path.Combine(My.Application.Info.DirectoryPath, "ChannelFilters.csv"))
        ConfigLoader.LoadBlockConfig(Path.Combine(My.Application.Info.DirectoryPath, "BlockFilters.csv"))
        ConfigStore.ResetHWConfig(ConfigStore.DefaultFile())

        ' The mode starts afresh: the previous one may be left marked active (modes 0 and 4 close nothing).
        FtdiBridge.IsActive = False
        Select Case AppSettings.SelectType
            Case 1, 2
                DmxController.ScanDevices()
            Case 3
                DmxDriver.InitializeDevice()
            Case Else
                FtdiBridge.IsActive = True
        End Select
    End Sub

    ''' <summary>The hour 0 to 23 of a 12-hour text such as "7:00 AM", as the energy panel reads it.</summary>
    Private Function HourOf(ByVal time As String) As Integer
        Dim hour As Integer = CInt(Val(Left(time, If(Mid(time, 2, 1) = ":", 1, 2))))
        If Right(time, 2) = "PM" Then
            If hour < 12 Then hour = hour + 12
        ElseIf hour = 12 Then
            hour = 0
        End If
        Return hour
    End Function

    ''' <summary>
    ''' Outside the Lights ON..OFF hours, unless Always ON, the outputs go to zero and output
    ''' pauses; inside them it resumes. An OFF hour before the ON hour spans midnight.
    ''' </summary>
    Public Sub UpdateScheduleState()
        Dim hour As Integer = Now.Hour
        Dim lightsOn As Boolean
        If AppSettings.PWAlwaysON Then
            lightsOn = True
        ElseIf AppSettings.LightsOnAfter <= AppSettings.LightsOffAfter Then
            lightsOn = hour >= AppSettings.LightsOnAfter And hour < AppSettings.LightsOffAfter
        Else
            lightsOn = hour >= AppSettings.LightsOnAfter Or hour < AppSettings.LightsOffAfter
        End If

        If lightsOn Then
            AppSettings.IsPaused = False
        ElseIf Not AppSettings.IsPaused Then
            For port As Integer = 0 To 9
                ConfigStore.SetPort(port, 0, 0, 0, 0, 0, 0)
            Next port
            ConfigStore.ApplyPortColours()
            FtdiBridge.RunCycle()
            AppSettings.IsPaused = True
            Announcer.Report(":: lights off until " & AppSettings.ONafter)
        End If
    End Sub

    ''' <summary>Shows the scene monitor beside the main window and refreshes it, or hides it.</summary>
    Public Sub ToggleDockedPanel()
        Dim monitor As IntensityForm = My.Forms.IntensityForm
        If monitor.Visible Then
            monitor.Hide()
        Else
            monitor.Location = New Point(My.Forms.MainForm.Right, My.Forms.MainForm.Top)
            monitor.Show()
            monitor.RefreshBars()
        End If
    End Sub

End Module
