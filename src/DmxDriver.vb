' Drives a DMX interface through the mwD4A native library, and uses a chip-serial check through a
' second native library to decide activation. InitializeDevice opens the library, locates the
' interface, reads its channel count and then the chip serial. Only a readable serial sets
' FtdiBridge.IsActive, which both PushChannelValues and ShutdownDevice require. PushChannelValues
' builds the levels in AppSettings.DmxValues, sends them unless SelectType is 4, and shows them in
' the monitor. The module-level success and channelIndex variables are shared by every method.
Imports VBA = Microsoft.VisualBasic.Compatibility.VB6

Module DmxDriver

    Public Declare Function FTID_GetDeviceSerialNumber Lib "FTChipID.DLL" (ByVal DeviceIdentifier As Integer, ByVal strSerialNumber As String, ByVal dwLength As Integer) As Integer
    Dim monitorText As String
    ''' <summary>
    ''' The serial is written into this 256-character buffer; ReadChipSerial keeps only its first 8
    ''' characters.
    ''' </summary>
    Dim strBuffer As New VBA.FixedLengthString(256)
    Dim err_ic As Integer
    Dim success As Boolean
    Dim channelIndex As Integer
    Dim interfaceChannels As Short
    ''' <summary>
    ''' Holds the error texts indexed by Dmx4allLastError. InitializeDevice fills only indexes 0 to
    ''' 4 and 10.
    ''' </summary>
    Dim Fehler(10) As String


    Public Declare Function Dmx4allDllOpen Lib "mwD4A.DLL" () As Boolean
    Public Declare Function Dmx4allFindInterface Lib "mwD4A.DLL" (ByVal Port As Short) As Boolean
    Public Declare Function Dmx4allGetComParameters Lib "mwD4A.DLL" (ByRef std As Short, ByVal def As Integer) As Boolean

    Public Declare Function Dmx4allSetDmxCh Lib "mwD4A.DLL" (ByVal nDimmer As Short, ByVal Channel As Byte) As Boolean
    Public Declare Function Dmx4allLastError Lib "mwD4A.DLL" () As Short
    Public Declare Function Dmx4allDllClose Lib "mwD4A.DLL" () As Boolean


#Region "FTUSB"


    ''' <summary>
    ''' Retrieves the Serial Number of the FTDI chip
    ''' </summary>
    ''' <returns>Serial Number as a string</returns>
    ''' <remarks></remarks>
    Public Function ReadChipSerial() As String
        Dim DeviceIdentifier As Integer

        DeviceIdentifier = 0

        ' Identifier 0 is passed for the device. Any nonzero return is treated as failure.
        err_ic = FTID_GetDeviceSerialNumber(DeviceIdentifier, strBuffer.Value, 256)

        If err_ic <> 0 Then
            ' This is the entry that InitializeDevice compares against to decide whether to
            ' invalidate activation or to mark the device active.
            ReadChipSerial = StringTable.GetString(-178059591)
            Call Announcer.Report(StringTable.GetString(-178059602) & err_ic & StringTable.GetString(-178059402))
        Else
            Call Announcer.Report(StringTable.GetString(-178059410) & strBuffer.Value)
            ReadChipSerial = Left(strBuffer.Value, 8)
        End If

    End Function


    Public Sub InitializeDevice()
        ' Any runtime error jumps to the label at the end, which reports the error number and
        ' description. IsActive is left unchanged there.
        On Error GoTo mwD4Ainiterr
        Dim Text As String

        Fehler(0) = StringTable.GetString(-178059447)
        Fehler(1) = StringTable.GetString(-178059464)
        Fehler(2) = StringTable.GetString(-178059495)
        Fehler(3) = StringTable.GetString(-178059276)
        Fehler(4) = StringTable.GetString(-178059311)
        Fehler(10) = StringTable.GetString(-178059332)

        success = Dmx4allDllOpen()      'DMX-Device lib initialisation
        If (success <> True) Then
            Text = " > Device lib could NOT be opened!"
            Call Announcer.Report(Text)
            Exit Sub
        Else
            Text = "MwD4A.DLL initialisiert"
        End If
        ' Each failing step after the library opens calls Dmx4allDllClose before leaving, so the
        ' library is not left open.
        success = Dmx4allFindInterface(&HFF)
        If (success = True) Then
            Text = Text & ", Dmx4allFindInterface"
        Else
            Text = " > Dmx4allFindInterface ERROR (hardware problem!)"
            Call Announcer.Report(Text)
            Call Dmx4allDllClose()
            Exit Sub
        End If


        ' A count of &H100 and a negative count are only reported and setup continues; a count of
        ' 0 closes the library and stops; any other positive count is reported as the channel
        ' limit.
        success = Dmx4allGetComParameters(interfaceChannels, 0)
        If (success = True) Then
            If interfaceChannels = &H100 Then
                Call Announcer.Report(Text)
                Text = " > there seems to be no device attached!"
                Call Announcer.Report(Text)

            ElseIf interfaceChannels > 0 Then
                Call Announcer.Report(Text)             'Dmx4allGetComParameters OK
                Text = " > D4 device is attached to USB             > set for (up to) " & interfaceChannels
                Call Announcer.Report(Text)
            ElseIf interfaceChannels = 0 Then
                Text = " > no LPT nor USB device attached"
                Call Announcer.Report(Text)
                Call Dmx4allDllClose()
                Exit Sub
            Else
                Call Announcer.Report(Text)
                Text = " > Dmx4all GET COM PARAMETERS problem"
                Call Announcer.Report(Text)
            End If

        Else
            Text = " > Dmx4allGetComParameters ERROR (hardware problem!)"
            Call Announcer.Report(Text)
            Call Dmx4allDllClose()

            Exit Sub

        End If

        ' The status box shows either the chip serial or the failure entry. Only a serial that
        ' differs from that entry sets IsActive and disables the demo menu.
        FtdiBridge.LastMessage = ReadChipSerial()

        ControlCalbeRix.txt_Status.Text = FtdiBridge.LastMessage

        If FtdiBridge.LastMessage = StringTable.GetString(-178059591) Then
            ActivationValidator.Invalidate()
        Else
            FtdiBridge.IsActive = True
            MainForm.mnu_Demo.Enabled = False
        End If
        Exit Sub

mwD4Ainiterr:
        Text = StringTable.GetString(-178060982) & Str(Err.Number) & StringTable.GetString(-178054007) & Err.Description
        Call Announcer.Report(Text)

    End Sub

    Public Sub ShutdownDevice()
        Dim Text As String

        If FtdiBridge.IsActive Then
            If AppSettings.PWOFFonExit Then
                Text = StringTable.GetString(-178061004)
                Call Announcer.Report(Text)
                ' With PWOFFonExit set, channels 1 to ChannelCount are zeroed and one output cycle
                ' runs before the library is closed.
                For channelIndex = 1 To AppSettings.ChannelCount
                    AppSettings.DmxValues(channelIndex) = 0
                Next
                FtdiBridge.RunCycle()
            Else
                Text = StringTable.GetString(-178060818)
                Call Announcer.Report(Text)
            End If

            success = Dmx4allDllClose()
            If (success = True) Then
                Text = StringTable.GetString(-178060914)
                Call Announcer.Report(Text)
            Else
                Text = StringTable.GetString(-178060704)
                Call Announcer.Report(Text)
            End If
            ' IsActive is cleared even when Dmx4allDllClose fails, so a second call does nothing.
            FtdiBridge.IsActive = False
        End If

    End Sub

    Public Sub PushChannelValues()
        Dim Text As String

        If AppSettings.IsPaused Then
            Exit Sub
        End If
        If Not FtdiBridge.IsActive Then
            Exit Sub
        End If

        ' The fixed channels are written before the copy is taken, so their values are also what
        ' the patch reads.
        AppSettings.DmxValues(AppSettings.FixedChannel1) = AppSettings.FixedValue1
        AppSettings.DmxValues(AppSettings.FixedChannel2) = AppSettings.FixedValue2
        AppSettings.DmxValues(AppSettings.FixedChannel3) = AppSettings.FixedValue3
        AppSettings.DmxValues(AppSettings.FixedChannel4) = AppSettings.FixedValue4

        ' Each channel takes its source's level from before this pass. With Patch(2)=7 and
        ' Patch(5)=2, channel 5 gets the old level of channel 2.
        Dim levels() As Integer = AppSettings.DmxValues.Clone()
        For channelIndex = 1 To AppSettings.ChannelCount
            ' Each Patch entry must be a valid index into DmxValues. An enabled override replaces
            ' the patched level.
            AppSettings.DmxValues(channelIndex) = levels(AppSettings.Patch(channelIndex))
            If AppSettings.ChannelOverrides(channelIndex).Enabled Then
                AppSettings.DmxValues(channelIndex) = AppSettings.ChannelOverrides(channelIndex).Value
            End If
        Next

        ' Type 4 skips the hardware writes but still updates the monitor text.
        If AppSettings.SelectType <> 4 Then
            success = True
            For channelIndex = 1 To AppSettings.ChannelCount
                ' And is not short-circuiting, so every channel is sent even after one fails.
                ' CByte raises an overflow for levels outside 0 to 255.
                success = Dmx4allSetDmxCh(CShort(channelIndex), CByte(AppSettings.DmxValues(channelIndex))) And success
            Next
            ' Any failed Dmx4allSetDmxCh call is reported, and the driver's last error code is
            ' used as an index into Fehler.
            If Not success Then
                Text = StringTable.GetString(-178060734) & Fehler(Dmx4allLastError())
                Call Announcer.Report(Text)
            End If
        End If

        monitorText = String.Empty
        ' Each level is followed by a separator entry, with an extra entry after every third
        ' channel; with seven channels the extra entry follows channels 3 and 6.
        For channelIndex = 1 To AppSettings.ChannelCount
            monitorText = monitorText & Announcer.FormatValue(AppSettings.DmxValues(channelIndex), 0) & StringTable.GetString(-178054007)
            If channelIndex Mod 3 = 0 Then
                monitorText = monitorText & StringTable.GetString(-178060770)
            End If
        Next

        MonitorForm.txt_Channels.Text = monitorText

    End Sub

#End Region

End Module
