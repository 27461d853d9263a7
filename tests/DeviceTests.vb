Imports System.Linq

''' <summary>FTDI scan and identification for modes 1 and 2 (job 6).</summary>
Public Class DeviceTests

    ''' <summary>
    ''' Text that ReadDeviceId returns when it cannot produce a serial. The tests compare it as it
    ''' stands.
    ''' </summary>
    Private Const Failed As String = "{-178042037}"
    ''' <summary>
    ''' Label that ScanDevices writes into every slot that is left without an identified controller.
    ''' </summary>
    Private Const NoController As String = "{-178060141}"

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this reset runs before every test and no scan
    ''' state carries over from an earlier one.
    ''' </summary>
    Public Sub New()
        TestEnv.Reset()
    End Sub

    ''' <summary>
    ''' Deletes any existing settings file first, so the test can tell afterwards whether
    ''' ScanDevices wrote a new one.
    ''' </summary>
    Private Shared Function DefaultFile() As String
        Dim file As String = ConfigStore.DefaultFile()
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Return file
    End Function

    ''' <summary>
    ''' Mode 2 with three stub controllers. Their serials are packed into slots 0 to 2, and the
    ''' remaining slots 3 to 9 stay disconnected with the NoController label. The handle opened last
    ''' (3) becomes DeviceHandle and its serial appears in the status box.
    ''' </summary>
    <Fact>
    Public Sub ScanDevicesPacksTheIdentifiedControllersIntoTheFirstSlots()
        TestEnv.Reset(2)
        TestEnv.SetEnv("DEVICE_STUB_FTDI", "3")
        Dim file As String = DefaultFile()

        DmxController.ScanDevices()

        Assert.Equal({"20260001", "20260002", "20260003"}, DmxController.Buffers.Labels.Take(3))
        Assert.Equal({True, True, True}, DmxController.Buffers.Connected.Take(3))
        Assert.All(Enumerable.Range(3, 7), Sub(i)
                                               Assert.False(DmxController.Buffers.Connected(i))
                                               Assert.Equal(NoController, DmxController.Buffers.Labels(i))
                                           End Sub)
        Assert.True(FtdiBridge.IsActive)
        Assert.Equal(3, DmxController.DeviceHandle)
        Assert.Equal("20260003", My.MyProject.Forms.ControlCalbeRix.txt_Status.Text)
        Assert.True(IO.File.Exists(file))
        Assert.False(ActivationValidator.awj)
    End Sub

    ''' <summary>
    ''' With twelve stub controllers the scan stops after devices 0 to 9. Each device is opened as
    ''' handle index + 1, so all ten slots end connected and slot 9 holds the tenth serial.
    ''' </summary>
    <Fact>
    Public Sub ScanDevicesOpensAtMostTenControllers()
        TestEnv.Reset(1)
        TestEnv.SetEnv("DEVICE_STUB_FTDI", "12")

        DmxController.ScanDevices()

        Dim opened As String() = TestEnv.NewLog().Where(Function(l) l.StartsWith("FT_Open")).ToArray()
        Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) "FT_Open " & i & " -> handle " & (i + 1)), opened)
        Assert.All(DmxController.Buffers.Connected, Sub(c) Assert.True(c))
        Assert.Equal("20260010", DmxController.Buffers.Labels(9))
    End Sub

    ''' <summary>
    ''' With no controller the output stays inactive and awj is set. No open is attempted, and the
    ''' settings file is not created.
    ''' </summary>
    <Fact>
    Public Sub ScanDevicesWithNoControllerDisablesTheFunctions()
        TestEnv.Reset(2)
        TestEnv.SetEnv("DEVICE_STUB_FTDI", "0")
        Dim file As String = DefaultFile()

        DmxController.ScanDevices()

        Assert.False(FtdiBridge.IsActive)
        Assert.True(ActivationValidator.awj)
        Assert.DoesNotContain(TestEnv.NewLog(), Function(l) l.StartsWith("FT_Open"))
        Assert.All(DmxController.Buffers.Connected, Sub(c) Assert.False(c))
        Assert.False(IO.File.Exists(file))
    End Sub

    ''' <summary>
    ''' An active output makes ScanDevices return before it touches the driver. The log stays empty
    ''' and a label set beforehand survives.
    ''' </summary>
    <Fact>
    Public Sub ScanDevicesDoesNothingWhileTheOutputIsActive()
        TestEnv.Reset(2)
        FtdiBridge.IsActive = True
        DmxController.Buffers.Labels(0) = "kept"

        DmxController.ScanDevices()

        Assert.Empty(TestEnv.NewLog())
        Assert.Equal("kept", DmxController.Buffers.Labels(0))
    End Sub

    ''' <summary>
    ''' The identify frame is the mode's prefix followed by ChrW(231). The stub's serial is the
    ''' device index plus one, so index 2 decodes to 20260003.
    ''' </summary>
    <Theory>
    <InlineData(2, 0, "{-178031113}", "20260001")>
    <InlineData(1, 2, "{-178031358}", "20260003")>
    Public Sub ReadDeviceIdSendsTheIdentifyFrameAndDecodesTheSerial(ByVal mode As Integer, ByVal index As Integer, ByVal prefix As String, ByVal expected As String)
        TestEnv.Reset(mode)
        TestEnv.SetEnv("DEVICE_STUB_FTDI", "3")
        Dim handle As Integer = TestEnv.OpenDevice(index)
        FtdiBridge.IsActive = True

        Assert.Equal(expected, DmxController.ReadDeviceId(handle))
        Assert.Equal({TestEnv.WriteLog(handle, prefix & ChrW(231))}, TestEnv.NewWrites())
        Assert.False(ActivationValidator.awj)
    End Sub

    ''' <summary>Modes 0 and 4 send no identify frame and replace a decoded serial by the fixed text.</summary>
    <Theory>
    <InlineData(0)>
    <InlineData(4)>
    Public Sub ReadDeviceIdInModesWithoutControllersGivesTheFixedText(ByVal mode As Integer)
        TestEnv.Reset(mode)
        Dim handle As Integer = TestEnv.OpenDevice(0)
        Dim written As Integer
        FtdiBridge.FT_Write(handle, "?", 1, written)    ' a reply is waiting
        ' Marks the point NewWrites counts from, so the queued "?" write is excluded and an empty
        ' result proves ReadDeviceId wrote nothing itself.
        TestEnv.MarkLog()
        FtdiBridge.IsActive = True

        Assert.Equal("{-178030741}", DmxController.ReadDeviceId(handle))
        Assert.Empty(TestEnv.NewWrites())
    End Sub

    ''' <summary>
    ''' Every scenario returns Failed. An inactive device leaves awj unset, while a missing reply or
    ''' a failed queue query sets it.
    ''' </summary>
    <Theory>
    <InlineData("inactive", False)>
    <InlineData("no reply", True)>
    <InlineData("queue query fails", True)>
    Public Sub ReadDeviceIdFailures(ByVal scenario As String, ByVal invalidates As Boolean)
        TestEnv.Reset(0)
        Dim handle As Integer = TestEnv.OpenDevice(0)
        FtdiBridge.IsActive = scenario <> "inactive"
        ' Handle 9 was never opened, so asking for its receive queue fails.
        If scenario = "queue query fails" Then handle = 9

        Assert.Equal(Failed, DmxController.ReadDeviceId(handle))
        Assert.Equal(invalidates, ActivationValidator.awj)
    End Sub

End Class
