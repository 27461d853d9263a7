Imports System.Linq
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>Shared set-up: device stand-in environment, reset of the global state, stub log, private handlers.</summary>
Friend Module TestEnv

    <DllImport("libc")>
    Private Function setenv(ByVal name As String, ByVal value As String, ByVal overwrite As Integer) As Integer
    End Function

    ''' <summary>The program's title, under which SaveSetting stores its values.</summary>
    Public Const Title As String = "App"
    Private logMark As Long

    Public Sub SetEnv(ByVal name As String, ByVal value As String)
        setenv(name, value, 1)
        Environment.SetEnvironmentVariable(name, value)
    End Sub

    Public ReadOnly Property LogPath As String
        Get
            Dim p As String = Environment.GetEnvironmentVariable("DEVICE_STUB_LOG")
            Return If(String.IsNullOrEmpty(p), Path.GetFullPath("devices.log"), p)
        End Get
    End Property

    ''' <summary>Stub log lines written since the last Reset or MarkLog.</summary>
    Public Function NewLog() As String()
        If Not File.Exists(LogPath) Then Return New String() {}
        Dim text As String = File.ReadAllText(LogPath)
        Return text.Substring(CInt(Math.Min(logMark, text.Length))).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Public Function NewWrites() As String()
        Return NewLog().Where(Function(l) l.StartsWith("FT_Write handle")).ToArray()
    End Function

    Public Sub MarkLog()
        logMark = If(File.Exists(LogPath), New FileInfo(LogPath).Length, 0)
    End Sub

    ''' <summary>The FT_Write log line of a frame, e.g. "FT_Write handle 1: 3B 15 0D".</summary>
    Public Function WriteLog(ByVal handle As Integer, ByVal frame As String) As String
        Return "FT_Write handle " & handle & ":" & String.Concat(frame.Select(Function(c) " " & AscW(c).ToString("X2")))
    End Function

    ''' <summary>The single dye frame for the given levels of channels 1..n.</summary>
    Public Function Frame(ByVal ParamArray levels() As Integer) As String
        Return ";" & ChrW(levels.Length + 1) & vbCr & vbCr & String.Concat(levels.Select(Function(v) ChrW(v))) & ChrW(231)
    End Function

    ''' <summary>Runs a private event handler (sender, EventArgs) of a form.</summary>
    Public Sub Handler(ByVal target As Object, ByVal name As String)
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Assert.NotNull(m)
        Try
            m.Invoke(target, New Object() {Nothing, EventArgs.Empty})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>A public member (a designer WithEvents control, say) of a form, by name.</summary>
    Public Function Member(Of T)(ByVal target As Object, ByVal name As String) As T
        Return CType(target.GetType().GetProperty(name).GetValue(target), T)
    End Function

    Public Function Ctl(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Opens FTDI device index through the program's own declaration (set-up, so the log is marked after it).</summary>
    Public Function OpenDevice(ByVal index As Integer) As Integer
        Dim handle As Integer
        Assert.Equal(0, FtdiBridge.FT_Open(CShort(index), handle))
        MarkLog()
        Return handle
    End Function

    ''' <summary>
    ''' Under the test runner the entry assembly is the runner, so My.Application.Info would name the
    ''' runner and its folder. The program runs as App.exe: point Info at it (title "App", the folder
    ''' with the filter files).
    ''' </summary>
    Private Sub UseProgramAssembly()
        Dim app As Object = My.MyProject.Application
        Dim field As FieldInfo = GetType(ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim info As AssemblyInfo = CType(field.GetValue(app), AssemblyInfo)
        If info Is Nothing OrElse info.Title <> Title Then field.SetValue(app, New AssemblyInfo(GetType(MainForm).Assembly))
    End Sub

    ''' <summary>Clears the Static busy flags of FtdiBridge, which stay set if a sub threw midway.</summary>
    Private Sub ClearBusyFlags()
        For Each f As FieldInfo In GetType(MainForm).Assembly.GetType("FtdiBridge").GetFields(BindingFlags.Static Or BindingFlags.NonPublic)
            If f.Name.StartsWith("$STATIC$") AndAlso f.Name.EndsWith("$busy") Then f.SetValue(Nothing, False)
        Next
    End Sub

    ''' <summary>Puts the environment, the settings and every global the tests rely on in a known state.</summary>
    Public Sub Reset(Optional ByVal mode As Integer = 4)
        UseProgramAssembly()
        SetEnv("DEVICE_STUB_FTDI", "1")
        SetEnv("DEVICE_STUB_DMX4ALL", "1")
        SetEnv("DEVICE_STUB_FAIL_WRITES", "0")
        SaveSetting(Title, "Settings", "Always ON", "1")
        SaveSetting(Title, "Settings", "OFF on Exit", "1")
        SaveSetting(Title, "Settings", "Style", "0")
        If GetSetting(Title, "Settings", "CurrentHardwareConfigurationFile", "") <> "" Then DeleteSetting(Title, "Settings", "CurrentHardwareConfigurationFile")
        AppSettings.LastPath = My.Application.Info.DirectoryPath
        AppSettings.SelectType = 4
        AppSettings.IsPaused = False
        AppSettings.IsClosing = False
        FtdiBridge.IsActive = False
        ClearBusyFlags()

        ' The main window is created once (mode 4, no hardware); its timers stay off in the tests.
        Dim main As MainForm = My.MyProject.Forms.MainForm
        main.heartbeatTimer.Stop()
        My.MyProject.Forms.HardwareConfigForm.PortsRefreshTimer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Hide()
        Next

        AppSettings.SelectType = mode
        FtdiBridge.IsActive = False
        AppSettings.ChannelCount = 20
        For i As Integer = 0 To 256
            AppSettings.DmxValues(i) = 0
            AppSettings.Patch(i) = i
            AppSettings.ChannelOverrides(i) = New AppSettings.ChannelOverride()
        Next
        AppSettings.FixedChannel1 = 0 : AppSettings.FixedChannel2 = 0 : AppSettings.FixedChannel3 = 0 : AppSettings.FixedChannel4 = 0
        AppSettings.FixedValue1 = 0 : AppSettings.FixedValue2 = 0 : AppSettings.FixedValue3 = 0 : AppSettings.FixedValue4 = 0
        AppSettings.PWAlwaysON = True
        AppSettings.PWOFFonExit = True
        AppSettings.LightsOnAfter = 0
        AppSettings.LightsOffAfter = 0
        AppSettings.mixCountColor = 0 : AppSettings.mixCountWhite = 0 : AppSettings.rawCount = 0
        ConfigStore.HWConfig = New ConfigStore.WireConfiguration()
        ConfigStore.Mportscolor = New ConfigStore.PortColours()
        ConfigStore.MyPalette = 0
        DmxController.Buffers = New DmxController.ScanBuffer()
        DmxController.Buffers.Initialize()
        DmxController.DeviceHandle = 0
        ActivationValidator.awj = False
        MarkLog()
    End Sub

End Module
