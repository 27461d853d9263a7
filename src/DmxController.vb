' Finds, opens and identifies USB DMX interfaces through the FtdiBridge calls, and keeps
' per-device state in the shared Buffers record. ScanDevices lists the devices and opens up to
' ten. For each one that opens it calls ReadDeviceId, which writes a request frame, waits, and
' decodes a nine-byte reply into a digit string. That result either sends the device down a reset
' branch (device and port) or puts it into a connected slot. FtdiBridge.IsActive is the shared
' flag: ScanDevices does nothing while it is set, ReadDeviceId needs it set, and ResetChannels
' clears it after zeroing the output and closing the channels.
Option Strict Off

Module DmxController

    ''' <summary>
    ''' Every array in Buffers has ten slots (0 to 9), so at most ten devices can be tracked;
    ''' ScanDevices caps DeviceCount to match.
    ''' </summary>
    Public Buffers As ScanBuffer
    ''' <summary>
    ''' Receives each handle from FT_Open in turn, so after a scan it holds the handle of the last
    ''' device tried; it is set to 0 when listing fails.
    ''' </summary>
    Public DeviceHandle As Integer
    ''' <summary>
    ''' Filled by FT_ListDevices with the number of attached devices, then capped at 10 before the
    ''' open loop.
    ''' </summary>
    Public DeviceCount As Integer
    Public ChannelLevels(6) As Integer

    Sub New()
        ' A module constructor runs before any member of the module is first used, so the Buffers
        ' arrays are sized before ScanDevices or ResetChannels index them.
        Buffers.Initialize()
    End Sub


    Public Sub ScanDevices()
        Dim i As Integer
        Dim found As Long
        Dim TextMessage As String

        Try
            ' Scanning only runs while no device is active; a second scan needs ResetChannels or
            ' an exception to clear IsActive first.
            If FtdiBridge.IsActive = True Then
                Exit Sub
            End If

            ' Clears all ten slots, not just DeviceCount of them, so no handle, label or connected
            ' flag from an earlier scan survives.
            For i = 0 To 9
                Buffers.DeviceHandles(i) = 0
                Buffers.Connected(i) = False
                Buffers.Labels(i) = StringTable.GetString(-178060141)
            Next i

            ' On a nonzero status the scan reports it, invalidates activation and zeroes
            ' DeviceHandle without opening anything.
            FtdiBridge.LastStatus = FtdiBridge.FT_ListDevices(DeviceCount, "", &H80000000)
            If (FtdiBridge.LastStatus <> 0) Then
                TextMessage = StringTable.GetString(-178042113) & Str(FtdiBridge.LastStatus)
                Call Announcer.Report(TextMessage)
                Call ActivationValidator.Invalidate()
                DeviceHandle = 0
                Exit Sub
            End If

            If DeviceCount = 0 Then
                TextMessage = StringTable.GetString(-178042164)
                Call Announcer.Report(TextMessage)
                Call ActivationValidator.Invalidate()
                Exit Sub
            End If

            TextMessage = StringTable.GetString(-178042231) & DeviceCount & StringTable.GetString(-178041988)
            Call Announcer.Report(TextMessage)

            ' With twelve devices listed, only indexes 0 to 9 are opened and the other two are
            ' ignored.
            If DeviceCount > 10 Then
                DeviceCount = 10
            End If

            ' found is the next free slot in Labels and Connected, so those fill from slot 0 while
            ' DeviceHandles stays indexed by device position; if device 0 fails and device 1
            ' returns an id, Labels(0) gets device 1's id.
            found = 0
            For i = 0 To (DeviceCount - 1)
                ' FT_Open writes the handle into DeviceHandle, and DeviceHandles keeps it for the
                ' later calls on that device.
                FtdiBridge.LastStatus = FtdiBridge.FT_Open(i, DeviceHandle)
                Buffers.DeviceHandles(i) = DeviceHandle

                If FtdiBridge.LastStatus = 0 Then
                    TextMessage = StringTable.GetString(-178042012) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178042025)
                    Call Announcer.Report(TextMessage)
                    ' Must be set before ReadDeviceId, which returns its failure string at once
                    ' when IsActive is False. Every device that opens sets it, even one whose id
                    ' read then fails, so the later check only finds it False when no FT_Open
                    ' succeeded.
                    FtdiBridge.IsActive = True
                    FtdiBridge.LastMessage = ReadDeviceId(Buffers.DeviceHandles(i))
                    ControlCalbeRix.txt_Status.Text = FtdiBridge.LastMessage

                    ' This is the same StringTable entry that ReadDeviceId returns on its failure
                    ' paths; on a match the device and then its port are reset, and no slot is
                    ' claimed.
                    If FtdiBridge.LastMessage = StringTable.GetString(-178042037) Then
                        TextMessage = StringTable.GetString(-178042056) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178042069)
                        Call Announcer.Report(TextMessage)
                        TextMessage = StringTable.GetString(-178042095) & Announcer.FormatValue(i + 1, 0)
                        Call Announcer.Report(TextMessage)

                        FtdiBridge.LastStatus = FtdiBridge.FT_ResetDevice(Buffers.DeviceHandles(i))
                        If FtdiBridge.LastStatus = 0 Then
                            TextMessage = StringTable.GetString(-178041887) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178041906)
                            Call Announcer.Report(TextMessage)
                        Else
                            TextMessage = StringTable.GetString(-178041887) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178041940) & Str(FtdiBridge.LastStatus)
                            Call Announcer.Report(TextMessage)
                        End If

                        TextMessage = StringTable.GetString(-178041965) & Announcer.FormatValue(i + 1, 0)
                        Call Announcer.Report(TextMessage)

                        FtdiBridge.LastStatus = FtdiBridge.FT_ResetPort(Buffers.DeviceHandles(i))
                        If FtdiBridge.LastStatus = 0 Then
                            TextMessage = StringTable.GetString(-178031512) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031539)
                            Call Announcer.Report(TextMessage)
                        Else
                            TextMessage = StringTable.GetString(-178031512) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031570) & Str(FtdiBridge.LastStatus)
                            Call Announcer.Report(TextMessage)
                        End If

                        TextMessage = StringTable.GetString(-178031608)
                        Call Announcer.Report(TextMessage)
                    Else
                        TextMessage = StringTable.GetString(-178042012) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031440) & FtdiBridge.LastMessage
                        Call Announcer.Report(TextMessage)
                        MainForm.mnu_Demo.Enabled = False
                        Buffers.Labels(CInt(found)) = FtdiBridge.LastMessage
                        Buffers.Connected(CInt(found)) = True
                        found = found + 1
                    End If
                Else
                    TextMessage = StringTable.GetString(-178042012) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031455)
                    Call Announcer.Report(TextMessage)
                End If
            Next i

            TextMessage = StringTable.GetString(-178031241)
            Call Announcer.Report(TextMessage)

            ' This report walks slots 0 to DeviceCount-1 of the packed Connected and Labels arrays
            ' filled through found, not the device positions used for DeviceHandles.
            For i = 0 To (DeviceCount - 1)
                If Buffers.Connected(i) Then
                    FtdiBridge.IsActive = True
                    TextMessage = StringTable.GetString(-178042012) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031269) & Buffers.Labels(i)
                    Call Announcer.Report(TextMessage)
                Else
                    TextMessage = StringTable.GetString(-178042012) & Announcer.FormatValue(i + 1, 0) & StringTable.GetString(-178031296)
                    Call Announcer.Report(TextMessage)
                End If
            Next i

            ' The configuration is saved whether or not any device became active.
            Call ConfigStore.Save()

            If Not FtdiBridge.IsActive Then
                NoDeviceForm.Show()
                Call ActivationValidator.Invalidate()
            End If

        Catch ex As System.Exception
            ' Any exception during the scan leaves IsActive False, so a later ScanDevices call
            ' will run again.
            FtdiBridge.IsActive = False
            TextMessage = StringTable.GetString(-178031344) & ex.ToString()
            Call Announcer.Report(TextMessage)
        End Try

    End Sub


    ''' <summary>
    ''' Returns either the decoded id string or the failure StringTable entry. Every step waits 200
    ''' ms so the device has time to answer before its receive queue is read.
    ''' </summary>
    Public Function ReadDeviceId(ByRef handle As Integer) As String
        Dim frame As String
        Dim i As Long
        Dim serial As String
        Dim TextMessage As String

        Try
            If Not FtdiBridge.IsActive Then
                ReadDeviceId = StringTable.GetString(-178042037)
                Exit Function
            End If

            NativeMethods.Sleep(200)
            frame = String.Empty
            ' Types 1 and 2 send a StringTable prefix followed by byte 231. Types 0 and 4, or any
            ' other value, send an empty frame.
            Select Case AppSettings.SelectType
                Case 0, 4
                    frame = String.Empty
                Case 1
                    frame = StringTable.GetString(-178031358) & Chr(231)
                Case 2
                    frame = StringTable.GetString(-178031113) & Chr(231)
            End Select

            FtdiBridge.WriteFrame(frame, handle)
            NativeMethods.Sleep(200)

            ' A failing queue query is retried once after another 200 ms. Only a second failure
            ' reports and invalidates.
            FtdiBridge.LastStatus = FtdiBridge.FT_GetQueueStatus(handle, FtdiBridge.RxQueueCount)
            If FtdiBridge.LastStatus <> 0 Then
                NativeMethods.Sleep(200)
                FtdiBridge.LastStatus = FtdiBridge.FT_GetQueueStatus(handle, FtdiBridge.RxQueueCount)
                If FtdiBridge.LastStatus <> 0 Then
                    TextMessage = StringTable.GetString(-178031128) & Str(FtdiBridge.LastStatus)
                    Call Announcer.Report(TextMessage)
                    NativeMethods.Sleep(200)
                    Call ActivationValidator.Invalidate()
                    ReadDeviceId = StringTable.GetString(-178042037)
                    Exit Function
                End If
            End If

            ' RxQueueCount holds the count of bytes waiting. Zero means the device sent nothing
            ' back.
            If FtdiBridge.RxQueueCount = 0 Then
                TextMessage = StringTable.GetString(-178031213)
                Call Announcer.Report(TextMessage)
                Call ActivationValidator.Invalidate()
                ReadDeviceId = StringTable.GetString(-178042037)
                Exit Function
            End If

            ' The reply must be exactly nine bytes. Fewer or more bytes are treated as a failed
            ' read and nothing is read from the queue.
            If FtdiBridge.RxQueueCount <> 9 Then
                TextMessage = StringTable.GetString(-178031045)
                Call Announcer.Report(TextMessage)
                Call ActivationValidator.Invalidate()
                ReadDeviceId = StringTable.GetString(-178042037)
                Exit Function
            End If

            NativeMethods.Sleep(200)
            serial = String.Empty
            Dim rawBytes(8) As Byte
            Dim digits(7) As Byte

            ' The read must both succeed and return all nine bytes. Only bytes 4 to 7 are used;
            ' bytes 0 to 3 and 8 are ignored.
            FtdiBridge.LastStatus = FtdiBridge.FT_Read(handle, rawBytes(0), 9, FtdiBridge.BytesRead)
            If FtdiBridge.LastStatus = 0 And FtdiBridge.BytesRead = 9 Then
                ' Bytes 7 down to 4 are split into high then low nibbles; with bytes 7,6,5,4 =
                ' &H12,&H34,&H56,&H78 the digits give "12345678".
                digits(0) = CByte((rawBytes(7) And 240) \ 16)
                digits(1) = CByte(rawBytes(7) And 15)
                digits(2) = CByte((rawBytes(6) And 240) \ 16)
                digits(3) = CByte(rawBytes(6) And 15)
                digits(4) = CByte((rawBytes(5) And 240) \ 16)
                digits(5) = CByte(rawBytes(5) And 15)
                digits(6) = CByte((rawBytes(4) And 240) \ 16)
                digits(7) = CByte(rawBytes(4) And 15)

                ' Each nibble is appended as its decimal number, so a nibble of 10 to 15 adds two
                ' characters; &HAB in byte 7 starts the string with "1011".
                For i = 0 To 7
                    serial = serial & digits(CInt(i)).ToString()
                Next i
            Else
                TextMessage = StringTable.GetString(-178030892)
                Call Announcer.Report(TextMessage)
                Call ActivationValidator.Invalidate()
                ReadDeviceId = StringTable.GetString(-178042037)
                Exit Function
            End If

            ' For types 0 and 4 the decoded serial is replaced by a fixed StringTable entry; types
            ' 1 and 2 keep the decoded digits.
            Select Case AppSettings.SelectType
                Case 0, 4
                    serial = StringTable.GetString(-178030741)
                Case 1
                Case 2
            End Select

            ReadDeviceId = serial

        Catch ex As System.Exception
            ' An exception returns a different StringTable entry from the failure paths above, and
            ' activation is not invalidated here.
            TextMessage = StringTable.GetString(-178030760) & ErrorToString()
            Call Announcer.Report(TextMessage)
            ReadDeviceId = StringTable.GetString(-178059591)
        End Try

    End Function


    ''' <summary>
    ''' Does nothing unless a device is active. PWOFFonExit decides whether output is zeroed before
    ''' the channels are closed.
    ''' </summary>
    Public Sub ResetChannels()
        If FtdiBridge.IsActive Then
            Dim channel As Short
            Dim slot As Integer
            Dim TextMessage As String

            If AppSettings.PWOFFonExit Then
                TextMessage = StringTable.GetString(-178030793)
                Call Announcer.Report(TextMessage)

                ' Types 0 and 1 clear the ten per-slot parameter arrays and probe only when the
                ' configuration is loaded. Types 2 and 4 zero DMX channels 1 to ChannelCount and
                ' run one output cycle. Other types zero nothing but still close.
                Select Case AppSettings.SelectType
                    Case 0, 1
                        For slot = 0 To 9
                            Buffers.MinValues(slot) = 0
                            Buffers.MaxValues(slot) = 0
                            Buffers.DefaultValues(slot) = 0
                            Buffers.Steps(slot) = 0
                            Buffers.Weights(slot) = 0
                            Buffers.Groups(slot) = 0
                        Next slot
                        If ConfigStore.IsLoaded() Then
                            FtdiBridge.ProbeChannels()
                        End If
                    Case 2, 4
                        ' DmxValues is indexed from 1, so channel 0 is left unchanged.
                        For channel = 1 To CShort(AppSettings.ChannelCount)
                            AppSettings.DmxValues(channel) = 0
                        Next channel
                        FtdiBridge.RunCycle()
                End Select
            Else
                TextMessage = StringTable.GetString(-178060818)
                Call Announcer.Report(TextMessage)
            End If

            ' Channels are closed and IsActive cleared whatever PWOFFonExit says, so a second call
            ' does nothing.
            FtdiBridge.CloseChannels()
            FtdiBridge.IsActive = False
        End If

    End Sub


    Public Structure ChannelEntry
        Dim Mode As Byte
        Dim Flags As Byte
        Dim Address As Short
    End Structure

    ''' <summary>
    ''' VBFixedArray only records the size; the arrays stay Nothing until Initialize runs ReDim on
    ''' them.
    ''' </summary>
    Public Structure ScanBuffer
        <VBFixedArray(9)> Dim DeviceHandles() As Integer
        <VBFixedArray(9)> Dim Connected() As Boolean
        <VBFixedArray(9)> Dim Labels() As String
        <VBFixedArray(9)> Dim Slots() As Integer
        <VBFixedArray(9)> Dim Offsets() As Integer
        <VBFixedArray(9)> Dim MinValues() As Integer
        <VBFixedArray(9)> Dim MaxValues() As Integer
        <VBFixedArray(9)> Dim DefaultValues() As Integer
        <VBFixedArray(9)> Dim Steps() As Integer
        <VBFixedArray(9)> Dim Weights() As Integer
        <VBFixedArray(9)> Dim Groups() As Integer
        <VBFixedArray(9)> Dim Frames() As String
        <VBFixedArray(9)> Dim SentFrames() As String

        ''' <summary>
        ''' ReDim(9) gives each array indexes 0 to 9, matching the ten-device cap in ScanDevices.
        ''' </summary>
        Public Sub Initialize()
            ReDim DeviceHandles(9)
            ReDim Connected(9)
            ReDim Labels(9)
            ReDim Slots(9)
            ReDim Offsets(9)
            ReDim MinValues(9)
            ReDim MaxValues(9)
            ReDim DefaultValues(9)
            ReDim Steps(9)
            ReDim Weights(9)
            ReDim Groups(9)
            ReDim Frames(9)
            ReDim SentFrames(9)
        End Sub
    End Structure

End Module
