''' <summary>
''' The application state that the forms, the loaders and the device code share. Channels run 1 to
''' ChannelCount (index 0 is a spare slot), slots and ports 0 to 9.
''' </summary>
Module AppSettings

    ''' <summary>Output mode, set by the launcher: 0 cosmics, 1 multiple dye, 2 fastep, 3 usb, 4 no hardware.</summary>
    Public SelectType As Integer
    Public SwitchView As Boolean

    ''' <summary>Ten wires with two channels each.</summary>
    Public ChannelCount As Integer = 20
    Public DmxValues(256) As Integer
    ''' <summary>The channel that each channel follows, from the filter file.</summary>
    Public Patch(256) As Integer
    Public ChannelOverrides(256) As ChannelOverride
    ''' <summary>Highest channel that the filter files use.</summary>
    Public HighestFilterChannel As Integer

    Public FixedChannel1 As Integer
    Public FixedChannel2 As Integer
    Public FixedChannel3 As Integer
    Public FixedChannel4 As Integer
    Public FixedValue1 As Integer
    Public FixedValue2 As Integer
    Public FixedValue3 As Integer
    Public FixedValue4 As Integer

    Public IsPaused As Boolean
    Public IsClosing As Boolean
    Public HardwareConfigVisible As Boolean
    Public PowerScheduleVisible As Boolean
    Public LastPath As String = My.Application.Info.DirectoryPath

    Public PWAlwaysON As Boolean
    Public PWOFFonExit As Boolean
    Public PWOFFonSuspend As Boolean
    Public PWOFFonLogoff As Boolean
    Public PWOFFonShutdown As Boolean
    Public PWOFFonSwitchUser As Boolean
    Public PWOFFonScreenSaver As Boolean
    Public PWCloseUSBonSwitchUser As Boolean
    Public ONafter As String
    Public OFFafter As String
    Public LightsOnAfter As Integer
    Public LightsOffAfter As Integer

    ''' <summary>Scene monitor levels of the colour and grey bars: (level 1-6, stage 1-3, stage 1-3).</summary>
    Public ColorLevels(6, 3, 3) As Integer
    Public GrayLevels(6, 3, 3) As Integer
    Public rawCount As Integer
    Public mixCountColor As Integer
    Public mixCountWhite As Integer
    Public mixCountPercentColor As Integer
    Public mixCountElectricity As Integer
    Public mixCountFire As Integer
    Public mixCountSmoke As Integer
    Public mixCountHeat As Integer

    ''' <summary>A fixed-density channel: when Enabled, the channel sends Value instead of its follower.</summary>
    Public Structure ChannelOverride
        Dim Enabled As Boolean
        Dim Value As Integer
    End Structure

End Module
