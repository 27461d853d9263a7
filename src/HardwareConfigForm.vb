' A floating panel for hardware settings. It lets the user pick a palette mode, assign a named
' channel to each of two slots on ten wires, and save or load hardware configuration files. A
' timer refreshes the ports in the background. The form keeps almost no state of its own: every
' choice is written into shared ConfigStore and AppSettings members, and after a change the form
' calls ConfigStore.RefreshPortTexts and FtdiBridge.RunCycle so that the display and the hardware
' follow it. The ClearLabel background shows the palette state: yellow when a non-zero palette is
' selected, gray after clearing. The file dialogs belong to MainForm, so each handler here sets
' them up again before showing them.
Imports Microsoft.VisualBasic.Compatibility

Friend Class HardwareConfigForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' While this is True, every wire combo handler returns at once. Filling or preselecting the
    ''' combos in code therefore neither writes to HWConfig nor drives the hardware; only changes
    ''' made after it is cleared take effect.
    ''' </summary>
    Dim InitializingPorts As Boolean = True

    Private Sub HardwareConfigForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Places the panel flush against the main form's right edge; width and height are ignored
        ' because only X and Y are specified. lblHwConfig.Top is multiplied by 15 to
        ' treat its pixel offset as twips. For example, Left=100, Width=400, Top=50 and button
        ' Top=120 give X=500 and, at 15 twips per pixel, Y=50+120=170.
        Me.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(My.Forms.MainForm.Left) + VB6.PixelsToTwipsX(My.Forms.MainForm.Width)), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(My.Forms.MainForm.Top) + My.Forms.MainForm.lblHwConfig.Top * 15), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

        ' With the bridge inactive, the palette indicator keeps its designer color and the code
        ' below is skipped.
        If Not FtdiBridge.IsActive Then Exit Sub
        ' Any non-zero palette (1, 2 or 4 from the buttons below) turns the indicator yellow
        ' (&HFFFF is red and green in OLE byte order). This matches the color the palette buttons
        ' set, so the indicator agrees with the stored palette when the form opens.
        If ConfigStore.MyPalette <> 0 Then ClearLabel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
    End Sub

    Private Sub AllWhiteLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllWhiteLabel.Click
        ' Palette 2 is only set in memory. Unlike the Chaotic and Clear handlers, this one does
        ' not write the Style setting.
        ConfigStore.MyPalette = 2
        ClearLabel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
    End Sub

    Private Sub BuyLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuyLabel.Click
        ' Shows a notice only and changes no stored state.
        Announcer.Announce("Not yet supported", 1)
    End Sub

    ''' <summary>
    ''' Public, so other code can apply the random palette as well as the label click. It runs in a
    ''' fixed order: set palette 4, persist it, then seed slot 9 and copy that slot to slots 0 to 8.
    ''' </summary>
    Public Sub OnChaoticLabelClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChaoticLabel.Click
        ConfigStore.MyPalette = 4

        ' Only the palette number is saved to the Style setting. The random channel values below
        ' are never written by this method.
        SaveSetting(My.Application.Info.Title, "Settings", "Style", CStr(ConfigStore.MyPalette))

        ClearLabel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)

        ' MyPort is read inside the loop for every "m" field, so it must be set before the loop
        ' runs.
        ConfigStore.MyPort = 5
        ConfigStore.MxinPort = -5
        ConfigStore.Mportscolor.green(9) = 255
        ' Rnd returns values in [0, 1), so Int(255 * Rnd() + 1) falls between 1 and 255. For
        ' example, Rnd = 0.5 gives Int(128.5) = 128. Each call draws a new value, so red, blue,
        ' white and amber vary on their own, while green and intensity are fixed at 255.
        ConfigStore.Mportscolor.red(9) = Int(255 * Rnd() + 1)
        ConfigStore.Mportscolor.blue(9) = Int(255 * Rnd() + 1)
        ConfigStore.Mportscolor.intensity(9) = 255
        ConfigStore.Mportscolor.White(9) = Int(255 * Rnd() + 1)
        ConfigStore.Mportscolor.amber(9) = Int(255 * Rnd() + 1)

        ' Copies slot 9's colors into slots 0 to 8, so all ten slots show one shared random color.
        ' The "m" fields are set only for slots 0 to 8.
        For I As Integer = 0 To 8
            ConfigStore.Mportscolor.green(I) = ConfigStore.Mportscolor.green(9)
            ConfigStore.Mportscolor.red(I) = ConfigStore.Mportscolor.red(9)
            ConfigStore.Mportscolor.blue(I) = ConfigStore.Mportscolor.blue(9)
            ConfigStore.Mportscolor.intensity(I) = ConfigStore.Mportscolor.intensity(9)
            ConfigStore.Mportscolor.White(I) = ConfigStore.Mportscolor.White(9)
            ConfigStore.Mportscolor.amber(I) = ConfigStore.Mportscolor.amber(9)
            ' Each "m" field of slots 0 to 8 gets MyPort, which is 5 at this point.
            ConfigStore.Mportscolor.greenm(I) = ConfigStore.MyPort
            ConfigStore.Mportscolor.redm(I) = ConfigStore.MyPort
            ConfigStore.Mportscolor.bluem(I) = ConfigStore.MyPort
            ConfigStore.Mportscolor.intensitym(I) = ConfigStore.MyPort
            ConfigStore.Mportscolor.whitem(I) = ConfigStore.MyPort
            ConfigStore.Mportscolor.amberm(I) = ConfigStore.MyPort
        Next
    End Sub

    Private Sub ClearLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearLabel.Click
        ConfigStore.MyPalette = 0
        ' The port texts are rebuilt while the palette is already 0, so they show the cleared
        ' state before the setting is saved.
        ConfigStore.RefreshPortTexts()
        SaveSetting(My.Application.Info.Title, "Settings", "Style", CStr(ConfigStore.MyPalette))
        ' Gray (&H808080) marks palette 0. Every non-zero palette handler sets yellow instead.
        ClearLabel.BackColor = System.Drawing.ColorTranslator.FromOle(&H808080)
    End Sub

    Private Sub CloseLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseLabel.Click
        ' The flag is cleared before hiding so that other code checking it sees the panel as
        ' closed. Hide keeps the form instance and its control values for the next time it is
        ' shown.
        AppSettings.HardwareConfigVisible = False
        Me.Hide()
    End Sub

    Private Sub IdentifyPortsLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IdentifyPortsLabel.Click
        ConfigStore.MyPalette = 1
        ClearLabel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
    End Sub

    Private Sub ProfilesHeaderLabel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ProfilesHeaderLabel.MouseDown
        ' MouseButtons flags sit above bit 20, so integer division maps Left (&H100000) to 1 and
        ' Right (&H200000) to 2. Only a left press starts a drag.
        Dim Button As Short = eventArgs.Button \ &H100000
        ' The label holds mouse capture after the press, so it is released first. Then the window
        ' is sent the standard Win32 non-client button-down message (161) with the caption
        ' hit-test code (2), and Windows moves the borderless form as if its title bar were
        ' dragged.
        If Button = 1 Then
            NativeMethods.ReleaseCapture()
            NativeMethods.SendMessage(Me.Handle.ToInt32(), 161, 2, IntPtr.Zero)
        End If
    End Sub

    Private Sub PortsRefreshTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PortsRefreshTimer.Tick
        ' Or checks both flags, and a refresh runs only when neither is set. The timer keeps
        ' ticking either way, so refreshing resumes on its own once both flags are False.
        If AppSettings.IsClosing Or AppSettings.IsPaused Then Exit Sub
        ConfigStore.RefreshPorts()
    End Sub

    Private Sub ConfigAsrLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConfigAsrLabel.Click
        ' Only delegates to ScreenSampler. This form keeps no state about the docked panel.
        ScreenSampler.ToggleDockedPanel()
    End Sub

    Private Sub SetDefaultLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetDefaultLabel.Click
        Try
            ' The dialog belongs to MainForm and is shared, so its title, folder, extension,
            ' filter and file name are all reset here. Otherwise values from its last use would
            ' carry over.
            My.Forms.MainForm._openFileDialog.Title = "Save Default Hardware Configuration"
            My.Forms.MainForm._openFileDialog.InitialDirectory = AppSettings.LastPath
            My.Forms.MainForm._openFileDialog.DefaultExt = "hwx"
            My.Forms.MainForm._openFileDialog.Filter = "(*.hwx)|*.hwx"
            My.Forms.MainForm._openFileDialog.FileName = String.Empty
            ' On Cancel the method leaves before anything is saved or shown.
            If My.Forms.MainForm._openFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim tmpHWConfigFile As String = My.Forms.MainForm._openFileDialog.FileName
            ' Only the last three characters are checked, ignoring case. "C:\cfg\Main.HWX" passes,
            ' and so does any name ending in those letters.
            If (LCase(Microsoft.VisualBasic.Right(tmpHWConfigFile, 3))) = "hwx" Then
                ' The full path is saved to the settings store before the display copy is
                ' shortened.
                SaveSetting(My.Application.Info.Title, "Settings", "CurrentHardwareConfigurationFile", tmpHWConfigFile)
                ' Long paths keep their last 35 characters after "...". A 50-character path is
                ' shown as "..." plus its final 35 characters, 38 characters in all.
                If Len(tmpHWConfigFile) > 35 Then tmpHWConfigFile = "..." & Microsoft.VisualBasic.Right(tmpHWConfigFile, 35)
                DefaultConfigFileLabel.Text = tmpHWConfigFile
            Else
                Announcer.Report("The file """ & My.Forms.MainForm._openFileDialog.FileName & """ is not a Hardware Configuration file.")
                MsgBox("You cannot save this file, please select a Hardware Configuration file ""*.hwx""")
            End If
        Catch myException As System.Exception
            ' The dialog's FileName is read again here, so the message shows whatever path the
            ' dialog held when the failure happened.
            Announcer.Report("MyDefaultHardwareConfigFile could not be saved as requested.(" & My.Forms.MainForm._openFileDialog.FileName & vbNewLine & myException.Message)
        End Try
    End Sub

    Private Sub SaveConfigLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveConfigLabel.Click
        Try
            ' This uses MainForm's separate save dialog, set up again for the same reason as the
            ' open dialog above.
            My.Forms.MainForm._saveFileDialog.Title = "Save Default Hardware Configuration"
            My.Forms.MainForm._saveFileDialog.InitialDirectory = AppSettings.LastPath
            My.Forms.MainForm._saveFileDialog.DefaultExt = "hwx"
            My.Forms.MainForm._saveFileDialog.Filter = "(*.hwx)|*.hwx"
            My.Forms.MainForm._saveFileDialog.FileName = String.Empty
            If My.Forms.MainForm._saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If (LCase(Microsoft.VisualBasic.Right(My.Forms.MainForm._saveFileDialog.FileName, 3))) = "hwx" Then
                ' Writing the file is left to ConfigStore; this handler only picks the path and
                ' checks the extension.
                ConfigStore.SaveHWConfig(My.Forms.MainForm._saveFileDialog.FileName)
            Else
                Announcer.Report("The file """ & My.Forms.MainForm._saveFileDialog.FileName & """ is not a Hardware Configuration file.")
                MsgBox("You cannot save this file, please select a Hardware Configuration file ""*.hwx""")
            End If
        Catch myException As System.Exception
            Announcer.Report("MyDefaultHardwareConfigFile could not be saved as requested.(" & My.Forms.MainForm._saveFileDialog.FileName & vbNewLine & myException.Message)
        End Try
    End Sub

    Private Sub LoadConfigLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadConfigLabel.Click
        Try
            My.Forms.MainForm._openFileDialog.Title = "Load Default Hardware Configuration"
            My.Forms.MainForm._openFileDialog.InitialDirectory = AppSettings.LastPath
            My.Forms.MainForm._openFileDialog.DefaultExt = "hwx"
            My.Forms.MainForm._openFileDialog.Filter = "(*.hwx)|*.hwx"
            My.Forms.MainForm._openFileDialog.FileName = String.Empty
            ' Cancel leaves before the refresh calls below, so nothing is redrawn or reapplied.
            If My.Forms.MainForm._openFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If (LCase(Microsoft.VisualBasic.Right(My.Forms.MainForm._openFileDialog.FileName, 3))) = "hwx" Then
                ' Loading replaces the HWConfig contents from the chosen file through ConfigStore.
                ConfigStore.ResetHWConfig(My.Forms.MainForm._openFileDialog.FileName)
            Else
                Announcer.Report("The file """ & My.Forms.MainForm._openFileDialog.FileName & """ is not a Hardware Configuration file.")
                MsgBox("You cannot save this file, please select a Hardware Configuration file ""*.hwx""")
            End If
            ' These two calls sit outside the If, so they run after a rejected extension as well
            ' as after a load. They are skipped only on Cancel or when an exception is thrown.
            ConfigStore.RefreshPortTexts()
            ConfigStore.UpdateHardwareConfigurations()
        Catch myException As System.Exception
            Announcer.Report("MyDefaultHardwareConfigFile could not be saved as requested.(" & My.Forms.MainForm._openFileDialog.FileName & vbNewLine & myException.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every wire combo follows the same three steps. The selected item's text is mapped to a
    ''' channel value by ChannelFromName and stored at the wire's index in Channel1 or Channel2. The
    ''' port texts are then rebuilt, and one bridge cycle runs so the hardware uses the new mapping
    ''' at once. Storing must come first, or the cycle would send the old value.
    ''' </summary>
    Private Sub Wire0Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire0Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(0) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire0Channel1Combo, Wire0Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' The second combo of each wire writes Channel2 at the same index that the first combo writes
    ''' in Channel1.
    ''' </summary>
    Private Sub Wire0Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire0Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(0) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire0Channel2Combo, Wire0Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' Wire 1 maps to index 1, and so on up to wire 9 at index 9. The combo number must match the
    ''' array index, or a change would land on another wire.
    ''' </summary>
    Private Sub Wire1Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire1Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(1) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire1Channel1Combo, Wire1Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire1Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire1Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(1) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire1Channel2Combo, Wire1Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' A selection change made while InitializingPorts is True is dropped completely, not queued
    ''' for later.
    ''' </summary>
    Private Sub Wire2Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire2Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(2) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire2Channel1Combo, Wire2Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire2Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire2Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(2) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire2Channel2Combo, Wire2Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire3Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire3Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(3) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire3Channel1Combo, Wire3Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire3Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire3Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(3) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire3Channel2Combo, Wire3Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' The early return also skips the hardware cycle, so setting combo items in code never
    ''' triggers one.
    ''' </summary>
    Private Sub Wire4Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire4Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(4) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire4Channel1Combo, Wire4Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire4Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire4Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(4) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire4Channel2Combo, Wire4Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire5Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire5Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(5) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire5Channel1Combo, Wire5Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire5Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire5Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(5) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire5Channel2Combo, Wire5Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' RefreshPortTexts runs before RunCycle in every handler, so the on-screen text is updated
    ''' even if the cycle fails.
    ''' </summary>
    Private Sub Wire6Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire6Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(6) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire6Channel1Combo, Wire6Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire6Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire6Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(6) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire6Channel2Combo, Wire6Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire7Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire7Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(7) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire7Channel1Combo, Wire7Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire7Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire7Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(7) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire7Channel2Combo, Wire7Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' Each handler rereads the combo's current item text, so two changes in a row simply leave the
    ''' last one stored.
    ''' </summary>
    Private Sub Wire8Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire8Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(8) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire8Channel1Combo, Wire8Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    Private Sub Wire8Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire8Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(8) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire8Channel2Combo, Wire8Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' Wire 9 is the last pair. Its handlers write index 9 of Channel1 and Channel2, the highest
    ''' index these handlers use.
    ''' </summary>
    Private Sub Wire9Channel1Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire9Channel1Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel1(9) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire9Channel1Combo, Wire9Channel1Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

    ''' <summary>
    ''' This is the final slot for the second channel, and it follows the same store, refresh and
    ''' cycle order as the other nineteen handlers.
    ''' </summary>
    Private Sub Wire9Channel2Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Wire9Channel2Combo.SelectedIndexChanged
        If InitializingPorts Then Exit Sub
        ConfigStore.HWConfig.Channel2(9) = ConfigStore.ChannelFromName(VB6.GetItemString(Wire9Channel2Combo, Wire9Channel2Combo.SelectedIndex))
        ConfigStore.RefreshPortTexts()
        FtdiBridge.RunCycle()
    End Sub

End Class
