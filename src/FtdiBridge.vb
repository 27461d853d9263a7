' Sends frames to FTDI USB-serial devices through FTD2XX.DLL and routes each cycle by
' AppSettings.SelectType. RunCycle is the per-cycle entry: it writes changed multi-device frames
' through ProbeChannels, sends the single-device frame from BuildConfigString through
' SendHexFrame, or hands off to DmxDriver or ColorDisplay. Every FT_Write gets up to three
' attempts. After a third failure, ProbeChannels and SendHexFrame call CloseChannels and rescan
' devices, while WriteFrame closes only its own handle. IsActive and LastStatus are shared by the
' senders: CloseChannels clears IsActive, which stops RunCycle and WriteFrame until something sets
' it again. Each sender blocks re-entry with its own Static busy flag.
Option Explicit On
Imports System
Imports System.Runtime.InteropServices

Module FtdiBridge


#Region "FT functions"

    ''' <summary>
    ''' The code below treats each call's Integer result as a status, and only 0 counts as success.
    ''' </summary>
    Public Declare Function FT_Open Lib "FTD2XX.DLL" Alias "FT_Open" _
        (ByVal uiPort As Short, ByRef ftHandle As Integer) As Integer
    Public Declare Function FT_Close Lib "FTD2XX.DLL" Alias "FT_Close" _
        (ByVal ftHandle As Integer) As Integer
    Public Declare Function FT_Read Lib "FTD2XX.DLL" Alias "FT_Read" _
        (ByVal ftHandle As Integer, ByRef lpBuffer As Byte, _
        ByVal dwBuffSize As Integer, _
        ByRef lpdwBytesReturned As Integer) As Integer
    ''' <summary>
    ''' The frame is passed as a String through AnsiFrameMarshaler, and callers pass Len(frame), its
    ''' character count, as dwBuffSize.
    ''' </summary>
    Public Declare Function FT_Write Lib "FTD2XX.DLL" Alias "FT_Write" _
        (ByVal ftHandle As Integer, _
        <MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalTypeRef:=GetType(AnsiFrameMarshaler))> ByVal lpBuffer As String, _
        ByVal dwBuffSize As Integer, _
        ByRef lpdwBytesWritten As Integer) As Integer
    Public Declare Function FT_GetQueueStatus Lib "FTD2XX.DLL" Alias "FT_GetQueueStatus" _
        (ByVal ftHandle As Integer, _
        ByRef lpdwAmountInRxQueue As Integer) As Integer
    Public Declare Function FT_ListDevices Lib "FTD2XX.DLL" Alias "FT_ListDevices" _
        (ByRef pvArg1 As Integer, <MarshalAsAttribute(UnmanagedType.VBByRefStr)> _
        ByRef pvArg2 As String, _
        ByVal dwFlags As Integer) As Integer
    Public Declare Function FT_ResetDevice Lib "FTD2XX.DLL" Alias "FT_ResetDevice" _
        (ByVal ftHandle As Integer) As Integer
    Public Declare Function FT_ResetPort Lib "FTD2XX.DLL" Alias "FT_ResetPort" _
        (ByVal ftHandle As Integer) As Integer

#End Region

    ''' <summary>
    ''' Dispatches one cycle by AppSettings.SelectType. Going by the notes in CloseChannels, 1 is multiple
    ''' dye, 2 fastep, 3 usb, 4 no hardware and 0 cosmics.
    ''' </summary>
    Sub RunCycle()
        If AppSettings.IsPaused = True Then Exit Sub
        If IsActive = False Then Exit Sub
        ' The Static flag survives between calls, so a call that arrives while an earlier one is
        ' still running returns at once. The pause and active checks come before it and do not
        ' touch it.
        Static busy As Boolean
        If busy = True Then Exit Sub
        busy = True
        ' The counter also rises for SelectType values outside 0 to 4, which match no case and
        ' send nothing.
        CycleCount = CycleCount + 1
        Select Case AppSettings.SelectType
            Case 1
                ConfigStore.ApplyPortColours()
                ProbeChannels()

            Case 2
                SendHexFrame()

            Case 3
                DmxDriver.PushChannelValues()

            Case 0
                ConfigStore.ApplyPortColours()
                ColorDisplay.PaintPorts()

            Case 4
                DmxDriver.PushChannelValues()
        End Select
        busy = False
    End Sub

    ''' <summary>
    ''' Writes each of the ten slots 0 to 9 only when its frame in Frames differs from the one
    ''' recorded in SentFrames, so unchanged frames cause no USB traffic.
    ''' </summary>
    Sub ProbeChannels()
        ' This flag is separate from RunCycle's, so ProbeChannels also blocks re-entry when it is
        ' called directly.
        Static busy As Boolean
        Try

            ' only for multiple dye projects

            If busy = True Then Exit Sub
            busy = True
            Dim written As Integer = 0
            Dim index As Integer = 0
            Do
                If DmxController.Buffers.Frames(index) <> DmxController.Buffers.SentFrames(index) Then
                    If DmxController.Buffers.Connected(index) = True Then
                        ' The write is tried up to three times. Only the status is checked; the
                        ' byte count in written is not compared with the frame length.
                        LastStatus = FT_Write(DmxController.Buffers.DeviceHandles(index), DmxController.Buffers.Frames(index), Len(DmxController.Buffers.Frames(index)), written)
                        If LastStatus <> 0 Then
                            LastStatus = FT_Write(DmxController.Buffers.DeviceHandles(index), DmxController.Buffers.Frames(index), Len(DmxController.Buffers.Frames(index)), written)
                            If LastStatus <> 0 Then
                                LastStatus = FT_Write(DmxController.Buffers.DeviceHandles(index), DmxController.Buffers.Frames(index), Len(DmxController.Buffers.Frames(index)), written)
                                If LastStatus <> 0 Then
                                    ' After the third failure, the code reports the error, shows
                                    ' NoDeviceForm, closes every channel, and rescans. Exit Do
                                    ' leaves the remaining slots unvisited for this pass but still
                                    ' reaches busy = False.
                                    Dim message As String = ";" + Announcer.FormatValue(index, 0) + ";controller " + DmxController.Buffers.Labels(index) + ";error " + Str(LastStatus)
                                    Announcer.Report(message)
                                    My.Forms.NoDeviceForm.Show()
                                    CloseChannels()
                                    DmxController.ScanDevices()
                                    ' Leaving here skips the SentFrames update below, so this slot
                                    ' still counts as changed on the next pass.
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                End If

                ' Recorded even for slots with Connected False, so a frame skipped there is not
                ' sent later unless Frames changes again.
                DmxController.Buffers.SentFrames(index) = DmxController.Buffers.Frames(index)
                index = index + 1

            Loop Until index > 9
            busy = False

        Catch ex As Exception
            ' The Catch clears busy so that a later call can run again.
            Dim message As String = "#ad-f-" + ex.Message
            Announcer.Report(message)
            busy = False
        End Try
    End Sub

    Sub SendHexFrame()

        ' only for single dye projects

        Static busy As Boolean
        If busy = True Then Exit Sub
        busy = True
        Dim written As Integer = 0
        ' BuildConfigString runs twice per attempt, once for the frame and once for its length,
        ' and each call rebuilds the frame from AppSettings and refreshes the monitor text.
        LastStatus = FT_Write(DmxController.DeviceHandle, BuildConfigString(), Len(BuildConfigString()), written)
        ' Only the first call after start-up logs the frame. Hex does not pad, so ";" (59) logs as
        ' " 3B" and a level of 5 logs as " 5".
        Static firstFrame As Boolean = True
        If firstFrame = True Then
            Dim remaining As String = BuildConfigString()
            Dim hexText As String = String.Empty
            Do While remaining.Length > 0
                Dim hexByte As String = Hex(Asc(remaining.Substring(0, 1)))
                remaining = remaining.Substring(1, remaining.Length - 1)
                hexText = hexText + " " + hexByte
            Loop
            Dim message As String = "tx " + hexText
            Announcer.Report(message)
            firstFrame = False
        End If
        ' The empty Then branches mean success needs no action; a nonzero status falls through to
        ' a retry, for three attempts in all.
        If LastStatus = 0 Then
        Else
            LastStatus = FT_Write(DmxController.DeviceHandle, BuildConfigString(), Len(BuildConfigString()), written)
            If LastStatus = 0 Then
            Else
                LastStatus = FT_Write(DmxController.DeviceHandle, BuildConfigString(), Len(BuildConfigString()), written)
                If LastStatus = 0 Then
                Else
                    Dim errorText As String = "#ad-f-" + DmxController.DeviceHandle.ToString + ";error " + Str(LastStatus)
                    Announcer.Report(errorText)
                    ' Closing clears IsActive, so RunCycle sends nothing more until the module is
                    ' activated again.
                    CloseChannels()
                    DmxController.ScanDevices()
                End If
            End If
        End If
        busy = False
    End Sub

    ''' <summary>
    ''' SelectType 1 and 2 send the caller's frame on the caller's handle. Types 3 and 4 ignore both
    ''' arguments and push DmxDriver values, and type 0 does nothing.
    ''' </summary>
    Sub WriteFrame(ByRef frame As String, ByRef handle As Integer)
        Static busy As Boolean
        Try
            ' These exits come before busy is set, so they never leave the flag raised.
            If AppSettings.IsPaused = True Then Exit Sub
            If IsActive = False Then Exit Sub
            If busy = True Then Exit Sub
            busy = True
            Dim written As Integer = 0
            Select Case AppSettings.SelectType
                Case 1, 2
                    LastStatus = FT_Write(handle, frame, Len(frame), written)
                    If LastStatus = 0 Then
                    Else
                        LastStatus = FT_Write(handle, frame, Len(frame), written)
                        If LastStatus = 0 Then
                        Else
                            LastStatus = FT_Write(handle, frame, Len(frame), written)
                            If LastStatus = 0 Then
                            Else
                                Dim message As String = "#ad-f-" + CStr(handle) + ";error " + Str(LastStatus)
                                Announcer.Report(message)
                                ' This path closes only this handle and reports the close status.
                                ' It does not call CloseChannels or rescan, and IsActive stays
                                ' True.
                                LastStatus = FT_Close(handle)
                                If LastStatus = 0 Then
                                    message = "#ad-f-reset " + handle.ToString + ";no error"
                                    Announcer.Report(message)
                                Else
                                    message = "#ad-f-reset " + handle.ToString + ";error " + Str(LastStatus)
                                    Announcer.Report(message)
                                End If
                            End If
                        End If
                    End If

                Case 3
                    DmxDriver.PushChannelValues()

                Case 0

                Case 4
                    DmxDriver.PushChannelValues()
            End Select
            busy = False

        Catch ex As Exception
            Dim message As String = "#ad-f-" + ex.Message
            Announcer.Report(message)
            busy = False
        End Try

    End Sub

    Sub CloseChannels()
        ' Returning when already inactive means a second call closes no handle twice.
        If IsActive = False Then Exit Sub
        Select Case AppSettings.SelectType

            Case 1
                ' multiple dye reset
                Dim index As Integer
                For index = 0 To 9
                    If DmxController.Buffers.Connected(index) = True Then
                        ' Only slots flagged in Connected are closed; the handles in DeviceHandles
                        ' keep their values.
                        LastStatus = FT_Close(DmxController.Buffers.DeviceHandles(index))
                        If LastStatus = 0 Then
                            Dim message As String = ";controller " + DmxController.Buffers.Labels(index) + ";no error"
                            Announcer.Report(message)
                        Else
                            Dim message As String = ";controller " + DmxController.Buffers.Labels(index) + ";error " + Str(LastStatus)
                            Announcer.Report(message)
                        End If

                    End If
                Next index

            Case 2
                ' fastep
                LastStatus = FT_Close(DmxController.DeviceHandle)
                If LastStatus = 0 Then
                    Dim message As String = ";device number zero;no error"
                    Announcer.Report(message)
                Else
                    Dim message As String = ";device number zero;error " + Str(LastStatus)
                    Announcer.Report(message)
                End If
                ' The handle is zeroed whatever the close status was.
                DmxController.DeviceHandle = 0

            Case 3
                ' usb
                DmxDriver.ShutdownDevice()

            Case 4
                ' no hardware

            Case 0
                ' cosmics
                ColorDisplay.ResetDisplay()

        End Select
        ' IsActive is cleared for every type, including 4, where nothing was closed.
        IsActive = False

    End Sub

#Region "defaults"

    ''' <summary>
    ''' Builds the single dye frame: ";", a count byte of ChannelCount + 1, two carriage returns,
    ''' one byte per channel 1 to ChannelCount, then Chr(231). With ChannelCount = 20 the count byte
    ''' is 21 and the frame is 25 characters.
    ''' </summary>
    Function BuildConfigString() As String
        Try
            BuildConfigString = String.Empty
            ' The fixed values are written before the snapshot so that followers can copy them.
            ' The loop below still replaces a fixed channel that has an override or follows
            ' another channel.
            AppSettings.DmxValues(AppSettings.FixedChannel1) = AppSettings.FixedValue1
            AppSettings.DmxValues(AppSettings.FixedChannel2) = AppSettings.FixedValue2
            AppSettings.DmxValues(AppSettings.FixedChannel3) = AppSettings.FixedValue3
            AppSettings.DmxValues(AppSettings.FixedChannel4) = AppSettings.FixedValue4
            Dim index As Integer
            ' The snapshot taken here is what lets followers copy a fixed value. For example, with
            ' FixedChannel1 = 4, FixedValue1 = 200 and Patch(10) = 4, channel 10 gets 200.
            Dim levels() As Integer = AppSettings.DmxValues.Clone()
            For index = 1 To AppSettings.ChannelCount
                ' Fixed-density channels, flagged by LoadBlockConfig, take their value clamped to
                ' 0 to 255; the others copy the channel named in Patch.
                If AppSettings.ChannelOverrides(index).Enabled = True Then
                    AppSettings.DmxValues(index) = AppSettings.ChannelOverrides(index).Value
                Else
                    ' A follower reads its channel's value from before this pass, whatever the
                    ' order. A channel that follows itself keeps its value.
                    AppSettings.DmxValues(index) = levels(AppSettings.Patch(index))
                End If
            Next

            BuildConfigString = ";" + Chr(AppSettings.ChannelCount + 1) + vbCr
            BuildConfigString = BuildConfigString + vbCr
            For index = 1 To AppSettings.ChannelCount
                ' Override values arrive here already clamped to 0 to 255 by LoadBlockConfig;
                ' other values are emitted as stored.
                BuildConfigString = BuildConfigString + Chr(AppSettings.DmxValues(index))
            Next
            BuildConfigString = BuildConfigString + Chr(231)
            Dim display As String = String.Empty
            For index = 1 To AppSettings.ChannelCount
                ' Each value ends with vbCr, and a vbCrLf is added after every third channel, so
                ' seven channels display as groups 1–3, 4–6 and 7.
                display = display + Announcer.FormatValue(AppSettings.DmxValues(index), 0) + vbCr
                If index Mod 3 = 0 Then display = display + vbCrLf
            Next
            My.Forms.MonitorForm.txt_Channels.Text = display
        Catch ex As Exception
            Dim message As String = "#ad-f-lm-" + ex.Message
            Announcer.Report(message)
            ' On any exception the caller gets an empty string, so SendHexFrame would then write a
            ' zero-length frame.
            BuildConfigString = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' RunCycle, WriteFrame and CloseChannels test this flag. CloseChannels clears it, and nothing
    ''' in this module sets it.
    ''' </summary>
    Public IsActive As Boolean

    Public CycleCount As Integer

    Public ReadStatus As Integer
    Public WriteStatus As Integer
    Public RxQueueCount As Integer

    ''' <summary>
    ''' Every FT call in this module overwrites this field, so it holds the status of whichever call
    ''' ran last.
    ''' </summary>
    Public LastStatus As Integer

    Public BytesRead As Integer

    Public LastMessage As String

#End Region

End Module
