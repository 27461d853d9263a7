' Holds the power options panel: check boxes that each mirror one AppSettings flag, and two combos
' that set the hours when lights go on and off. Each handler follows one path. It returns at once
' while initializing is True. Otherwise it updates the AppSettings field, writes the value with
' SaveSetting under the application title's "Settings" section, and reports it through
' Announcer.DisplayStatusMessage. The time combos also turn their text into a 24-hour number and
' then call ScreenSampler.UpdateScheduleState. Load places the panel beside MainForm and copies
' AppSettings into the controls, while closing or hiding clears AppSettings.PowerScheduleVisible.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend NotInheritable Class PowerScheduleForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' While True, every change handler below returns before touching AppSettings, the registry or
    ''' the status message, so controls can be set from code without being saved again or announced;
    ''' handlers act only when it is False.
    ''' </summary>
    Private initializing As Boolean = True

    ''' <summary>
    ''' Clearing the flag here as well as in HideForm keeps PowerScheduleVisible False whichever way
    ''' the panel goes away.
    ''' </summary>
    Private Sub PowerScheduleForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        AppSettings.PowerScheduleVisible = False
    End Sub

    ''' <summary>
    ''' Hide keeps this instance and its control states alive, unlike a close; only the visibility
    ''' flag and the window's visibility change.
    ''' </summary>
    Private Sub HideForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseLabel.Click
        AppSettings.PowerScheduleVisible = False
        Me.Hide()
    End Sub

    Private Sub PowerHeaderLabel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PowerHeaderLabel.MouseDown
        ' MouseButtons.Left is &H100000, so integer division maps it to 1; Right (&H200000) gives
        ' 2 and Middle (&H400000) gives 4, so only a left press starts the drag.
        Dim Button As Short = eventArgs.Button \ &H100000
        If Button = 1 Then
            NativeMethods.ReleaseCapture()
            ' After releasing capture, this sends WM_NCLBUTTONDOWN with HTCAPTION, so Windows
            ' drags the form by the header label as if it were a title bar.
            NativeMethods.SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
        End If
    End Sub
    Private Sub OffOnSuspendCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnSuspendCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        ' Indeterminate is not Checked and falls to the Else branch, saving "0". Values are stored
        ' as the strings "1" and "0" under key "chkOFFonSuspend", and a changed key would leave an
        ' earlier stored value unread.
        If OffOnSuspendCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonSuspend = True
            SaveSetting(My.Application.Info.Title, "Settings", "chkOFFonSuspend", "1")
            Announcer.DisplayStatusMessage("OFF on Suspend (ON)")
        Else
            AppSettings.PWOFFonSuspend = False
            SaveSetting(My.Application.Info.Title, "Settings", "chkOFFonSuspend", "0")
            Announcer.DisplayStatusMessage("OFF on Suspend (OFF)")
        End If
    End Sub

    Private Sub OffOnLogoffCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnLogoffCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub
        If OffOnLogoffCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonLogoff = True
            ' The key contains spaces ("OFF on Logoff") and differs from the naming of the Suspend
            ' key; keys must stay exactly as written to match what was saved before.
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Logoff", "1")

            Announcer.DisplayStatusMessage("OFF on Logoff (ON)")
        Else
            AppSettings.PWOFFonLogoff = False
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Logoff", "0")
            Announcer.DisplayStatusMessage("OFF on Logoff (OFF)")
        End If
    End Sub
    Private Sub OffOnExitCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnExitCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        If OffOnExitCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonExit = True
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Exit", "1")
            Announcer.DisplayStatusMessage("OFF on Exit (ON)")
        Else
            AppSettings.PWOFFonExit = False
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Exit", "0")
            Announcer.DisplayStatusMessage("OFF on Exit (OFF)")
        End If
    End Sub
    Private Sub OffOnShutdownCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnShutdownCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        If OffOnShutdownCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonShutdown = True
            ' The key says "Hibernate or Standby" while the message says "Hibernate, Standby";
            ' only the key string decides where the value is stored.
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Shutdown, Hibernate or Standby", "1")
            Announcer.DisplayStatusMessage("OFF on Shutdown, Hibernate, Standby (ON)")
        Else
            AppSettings.PWOFFonShutdown = False
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Shutdown, Hibernate or Standby", "0")
            Announcer.DisplayStatusMessage("OFF on Shutdown, Hibernate, Standby (OFF)")
        End If
    End Sub
    Private Sub AlwaysOnCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AlwaysOnCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        If AlwaysOnCheck.CheckState = System.Windows.Forms.CheckState.Checked Then

            AppSettings.PWAlwaysON = True
            ' When Always ON is set, the schedule group, both labels and both time combos are
            ' disabled, so the on and off times can't be changed; the Else branch re-enables the
            ' same five controls.
            Me.ScheduleGroup.Enabled = False
            Me.OnAfterLabel.Enabled = False
            Me.OffAfterLabel.Enabled = False
            Me.OnAfterCombo.Enabled = False
            Me.OffAfterCombo.Enabled = False
            SaveSetting(My.Application.Info.Title, "Settings", "Always ON", "1")

            Announcer.DisplayStatusMessage("Always ON (ON)")

        Else
            AppSettings.PWAlwaysON = False

            Me.ScheduleGroup.Enabled = True
            Me.OnAfterLabel.Enabled = True
            Me.OffAfterLabel.Enabled = True
            Me.OnAfterCombo.Enabled = True
            Me.OffAfterCombo.Enabled = True


            SaveSetting(My.Application.Info.Title, "Settings", "Always ON", "0")
            Announcer.DisplayStatusMessage("Always ON (OFF)")
        End If
    End Sub
    Private Sub OffOnSwitchUserCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnSwitchUserCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        If OffOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonSwitchUser = True
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Switch User", "1")
            Announcer.DisplayStatusMessage("OFF on Switch User is ON")
        Else
            AppSettings.PWOFFonSwitchUser = False
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Switch User", "0")
            Announcer.DisplayStatusMessage("OFF on Switch User is OFF")
        End If

    End Sub
    Private Sub CloseUsbOnSwitchUserCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseUsbOnSwitchUserCheck.CheckStateChanged
        If Me.initializing = True Then Exit Sub

        If CloseUsbOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWCloseUSBonSwitchUser = True
            SaveSetting(My.Application.Info.Title, "Settings", "chkCloseUSBonSwitchUser", "1")
            Announcer.DisplayStatusMessage("Close USB on Switch User (ON)")
        Else
            AppSettings.PWCloseUSBonSwitchUser = False
            SaveSetting(My.Application.Info.Title, "Settings", "chkCloseUSBonSwitchUser", "0")
            Announcer.DisplayStatusMessage("Close USB on Switch User (OFF)")
        End If

    End Sub
    Private Sub OnAfterCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OnAfterCombo.SelectedIndexChanged
        If Me.initializing = True Then Exit Sub

        AppSettings.ONafter = OnAfterCombo.Text
        ' If the second character is ":", the hour is one digit, otherwise it is two; Val gives 0
        ' for non-numeric text. Example: "9:00 PM" gives Left 1 = "9", so 9, and "12:00 AM" gives
        ' Left 2 = "12", so 12.
        If Mid(AppSettings.ONafter, 2, 1) = ":" Then
            AppSettings.LightsOnAfter = CInt(Val(VB.Left(AppSettings.ONafter, 1)))
        Else
            AppSettings.LightsOnAfter = CInt(Val(VB.Left(AppSettings.ONafter, 2)))
        End If

        ' Converts to 24-hour form: a PM hour below 12 gains 12 ("9:00 PM" becomes 21, "12:00 PM"
        ' stays 12), and any text not ending in "PM" is treated as AM, where 12 becomes 0 ("12:00
        ' AM" becomes 0).
        If VB.Right(AppSettings.ONafter, 2) = "PM" Then
            If AppSettings.LightsOnAfter < 12 Then AppSettings.LightsOnAfter = AppSettings.LightsOnAfter + 12
        Else
            If AppSettings.LightsOnAfter = 12 Then AppSettings.LightsOnAfter = 0
        End If
        ' The raw combo text is saved, not the computed hour, so the hour must be worked out again
        ' from this text wherever it is restored.
        SaveSetting(My.Application.Info.Title, "Settings", "cmbLightsONafter", AppSettings.ONafter)
        Announcer.DisplayStatusMessage("Lights ON After: " & AppSettings.ONafter)

        ' Called only after LightsOnAfter has been updated, so the schedule state is worked out
        ' again from the new hour.
        ScreenSampler.UpdateScheduleState()

    End Sub
    Private Sub OffAfterCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffAfterCombo.SelectedIndexChanged
        If Me.initializing = True Then Exit Sub

        AppSettings.OFFafter = OffAfterCombo.Text

        ' Same parsing as the ON combo: "12:30 AM" gives 12, then 0, and "1:15 PM" gives 1, then
        ' 13.
        If Mid(AppSettings.OFFafter, 2, 1) = ":" Then
            AppSettings.LightsOffAfter = CInt(Val(VB.Left(AppSettings.OFFafter, 1)))
        Else
            AppSettings.LightsOffAfter = CInt(Val(VB.Left(AppSettings.OFFafter, 2)))
        End If

        If VB.Right(AppSettings.OFFafter, 2) = "PM" Then
            If AppSettings.LightsOffAfter < 12 Then AppSettings.LightsOffAfter = AppSettings.LightsOffAfter + 12
        Else
            If AppSettings.LightsOffAfter = 12 Then AppSettings.LightsOffAfter = 0
        End If
        SaveSetting(My.Application.Info.Title, "Settings", "cmbLightsOFFafter", AppSettings.OFFafter)
        Announcer.DisplayStatusMessage("Lights OFF After: " & AppSettings.OFFafter)

        ' As with the ON combo, this runs after LightsOffAfter is set, so the new off hour is
        ' used.
        ScreenSampler.UpdateScheduleState()

    End Sub
    Private Sub PowerScheduleForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Places the panel against the right edge of MainForm. lblPower.Top is
        ' multiplied by 15, taken as twips per pixel, before the sum is converted back to pixels.
        Me.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MainForm.Left) + VB6.PixelsToTwipsX(MainForm.Width)), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MainForm.Top) + MainForm.lblPower.Top * 15), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

        ' By now initializing is False. A state that differs from its designer default, which is
        ' checked, raises CheckStateChanged, and that handler saves the value and shows its
        ' message.
        If AppSettings.PWAlwaysON Then
            AlwaysOnCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.AlwaysOnCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWOFFonExit Then
            OffOnExitCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnExitCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWOFFonSuspend Then
            OffOnSuspendCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnSuspendCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWOFFonLogoff Then
            OffOnLogoffCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnLogoffCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWOFFonShutdown Then
            OffOnShutdownCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnShutdownCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWOFFonSwitchUser Then
            Me.OffOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' The screensaver box is set like the others, but its handler listens to CheckedChanged
        ' instead of CheckStateChanged.
        If AppSettings.PWOFFonScreenSaver Then
            Me.OffOnScreensaverCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.OffOnScreensaverCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If AppSettings.PWCloseUSBonSwitchUser Then
            Me.CloseUsbOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.CloseUsbOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Only the saved text is put back here; LightsOnAfter and LightsOffAfter are not
        ' recalculated in Load, which leaves that to the combo handlers.
        OnAfterCombo.Text = AppSettings.ONafter
        OffAfterCombo.Text = AppSettings.OFFafter

        ' The Always ON handler, which disables these controls, returns early while initializing
        ' is True, so Load repeats the same disabling to match the restored setting.
        If AppSettings.PWAlwaysON Then
            Me.ScheduleGroup.Enabled = False
            Me.OnAfterLabel.Enabled = False
            Me.OffAfterLabel.Enabled = False
            Me.OnAfterCombo.Enabled = False
            Me.OffAfterCombo.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Wired to CheckedChanged, unlike the other boxes, yet it tests CheckState, so any state other
    ''' than Checked saves "0" under "OFF on Screensaver On".
    ''' </summary>
    Private Sub OffOnScreensaverCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OffOnScreensaverCheck.CheckedChanged
        If Me.initializing = True Then Exit Sub

        If OffOnScreensaverCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AppSettings.PWOFFonScreenSaver = True
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Screensaver On", "1")
            Announcer.DisplayStatusMessage("OFF on Screensaver On (ON)")
        Else
            AppSettings.PWOFFonScreenSaver = False
            SaveSetting(My.Application.Info.Title, "Settings", "OFF on Screensaver On", "0")
            Announcer.DisplayStatusMessage("OFF on Screensaver On (OFF)")
        End If

    End Sub

End Class
