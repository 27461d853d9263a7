' Lets the user pick one of several operating modes, previews each mode with an image taken from
' ProductSelectionForm, and launches the chosen mode. Load restores the radio from
' AppSettings.SelectType. GoLabel_Click shuts down the hardware of the stored mode, saves the new
' mode in AppSettings and in the LastScreen setting, closes this form and then calls
' ScreenSampler.LoadApplicationState. Two flags control the previews: IsLoading suppresses
' CheckedChanged, and SelectAlreadyChecked stops MouseDown from changing the preview. The form can
' be dragged by its body, header label and preview panel.
Partial Friend NotInheritable Class LauncherForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts True; while it is True, each CheckedChanged handler returns without touching the
    ''' preview.
    ''' </summary>
    Dim IsLoading As Boolean = True
    ''' <summary>
    ''' Set by a CheckedChanged handler that sees its radio checked; once set, the MouseDown
    ''' handlers stop changing the preview.
    ''' </summary>
    Dim SelectAlreadyChecked As Boolean

    Private Sub LauncherForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The designer checks ModeZeroRadio, so its preview comes first; restoring another mode
        ' replaces it through that radio's CheckedChanged.
        PreviewPicture.Image = My.Forms.ProductSelectionForm.DemoPreview.Image
        ' Maps the stored mode number back to a radio. ModeOneAltRadio is never chosen here
        ' because it also saves as 1. Any other value, for example 7, falls to Case Else and
        ' checks ModeOneRadio.
        Select Case AppSettings.SelectType
            Case 1
                ModeOneRadio.Checked = True
            Case 2
                ModeTwoRadio.Checked = True
            Case 3
                ModeThreeRadio.Checked = True
            Case 0
                ModeZeroRadio.Checked = True
            Case 4
                ModeFourRadio.Checked = True
            Case Else
                ModeOneRadio.Checked = True
        End Select

        ' Appends to the designer text, so a title T turns the label into its original text
        ' followed by ":T: in Quick Guide".
        ExitLabel.Text = ExitLabel.Text + ":" + My.Forms.MainForm.TitleLabel.Text + ": in Quick Guide"
        ' Keeps the launcher above windows that are not topmost.
        Me.TopMost = True
    End Sub

    Private Sub LauncherForm_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' MouseButtons flags start at &H100000, so integer division gives 1 for Left (&H100000), 2
        ' for Right (&H200000) and 4 for Middle (&H400000).
        Dim Button As Short = eventArgs.Button \ &H100000
        If Button = 1 Then
            ' Releasing capture and then sending a non-client left-button-down on the caption
            ' (&HA1 with hit-test 2) makes Windows start a normal window drag, as if the title bar
            ' were held.
            NativeMethods.ReleaseCapture()
            'UPGRADE_WARNING: SendMessage has a new behavior.
            NativeMethods.SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
        End If
    End Sub

    Private Sub CloseLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseLabel.Click
        ' Blocks the UI thread for 500 ms before closing. GoLabel_Click also calls this handler,
        ' so launching waits as well.
        NativeMethods.Sleep(500)
        Close()
    End Sub

    ''' <summary>
    ''' Same drag logic, but takes a button code already divided down to the 1/2/4 scheme; it
    ''' handles no event itself.
    ''' </summary>
    Private Sub LauncherForm_MouseDown(ByRef Button As Short)
        If Button = 1 Then
            NativeMethods.ReleaseCapture()
            'UPGRADE_WARNING: SendMessage has a new behavior.
            NativeMethods.SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
        End If
    End Sub

    Private Sub ContactSupportLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContactSupportLabel.Click
        Announcer.Announce()
    End Sub

    Private Sub ExitLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitLabel.Click
        ' Channels are closed before MainForm's exit handler runs, with Nothing passed as the
        ' sender.
        FtdiBridge.CloseChannels()
        My.Forms.MainForm.ExitMenuItem_Click(Nothing, New System.EventArgs())
    End Sub

    Private Sub GoLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GoLabel.Click
        Announcer.Announce("CloseAppl")
        ' Shuts down the hardware of the mode stored before this launch, not the one now selected;
        ' mode 4 and any unlisted value do nothing.
        Select Case AppSettings.SelectType
            Case 1, 2
                DmxController.ResetChannels()
            Case 3
                DmxDriver.ShutdownDevice()
            Case 0
                ColorDisplay.ResetDisplay()
            Case 4
                'Do nothing
        End Select
        ' Hides the secondary forms and empties the search list before the new mode starts.
        My.Forms.DistributionsForm.Hide()
        My.Forms.ItemsForm.Hide()
        My.Forms.SearchForm.Hide()
        My.Forms.SearchStringForm.SearchStringList.Items.Clear()
        ' The first checked radio wins. Each branch saves a screen name under the application
        ' title, sets the matching SelectType and clears SwitchView. ModeOneAltRadio stores 1, the
        ' same as ModeOneRadio, so on the next load the two cannot be told apart.
        If ModeOneRadio.Checked = True Then
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWPurchases")
            AppSettings.SelectType = 1
            AppSettings.SwitchView = False
        ElseIf ModeOneAltRadio.Checked = True Then
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWPurchases")
            AppSettings.SelectType = 1
            AppSettings.SwitchView = False
        ElseIf ModeTwoRadio.Checked = True Then
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWPurchases")
            AppSettings.SelectType = 2
            AppSettings.SwitchView = False
        ElseIf ModeThreeRadio.Checked = True Then
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWContacts")
            AppSettings.SelectType = 3
            AppSettings.SwitchView = False
        ElseIf ModeZeroRadio.Checked = True Then
            ' Modes 0 and 4 also close the FTDI channels, on top of the stored-mode shutdown
            ' above.
            FtdiBridge.CloseChannels()
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWArticle")
            AppSettings.SelectType = 0
            AppSettings.SwitchView = False
        ElseIf ModeFourRadio.Checked = True Then
            FtdiBridge.CloseChannels()
            Announcer.Announce("Show")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWQuotes")
            AppSettings.SelectType = 4
            AppSettings.SwitchView = False
        Else
            ' Reached only when no radio is checked: falls back to mode 0 and announces CloseAppl
            ' instead of Show.
            FtdiBridge.CloseChannels()
            Announcer.Announce("CloseAppl")
            SaveSetting(My.Application.Info.Title, "LastScreen", "Screen", "frmWArticle")
            AppSettings.SelectType = 0
            AppSettings.SwitchView = False
        End If
        ' Closes this form, including the 500 ms wait, before the new state is loaded.
        ' LoadApplicationState runs after SelectType and SwitchView are set, so any read of them
        ' there sees the new mode.
        CloseLabel_Click(CloseLabel, New System.EventArgs())
        My.Forms.CloseForm.Hide()
        ScreenSampler.LoadApplicationState()
    End Sub

    Private Sub HeaderLabel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles HeaderLabel.MouseDown
        ' Same button decoding and caption drag as the form's MouseDown, so the header label also
        ' drags the window.
        Dim Button As Short = eventArgs.Button \ &H100000
        If Button = 1 Then
            NativeMethods.ReleaseCapture()
            'UPGRADE_WARNING: SendMessage has a new behavior.
            NativeMethods.SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
        End If
    End Sub

    Private Sub QuickGuideLabel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QuickGuideLabel.Click
        ' Builds the guide path from the application directory, sending it first inside a Show
        ' message and then with the extra argument 1.
        Announcer.Announce("Show " + My.Application.Info.DirectoryPath + "\QuickGuide.pdf")
        Announcer.Announce(My.Application.Info.DirectoryPath + "\QuickGuide.pdf", 1)
    End Sub

    Private Sub ModeOneRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeOneRadio.CheckedChanged
        ' Acts only when this radio becomes checked; the event raised for the radio losing its
        ' check is ignored. eventSender.Checked is resolved by late binding.
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.DiyOemImage.Image
        End If
    End Sub
    Private Sub ModeOneRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeOneRadio.MouseDown
        ' Previews on a press only until some CheckedChanged has set the flag; after that, only
        ' CheckedChanged changes the preview.
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.DiyOemImage.Image

    End Sub
    ''' <summary>
    ''' The alternative mode-one radio has its own preview image but launches as SelectType 1.
    ''' </summary>
    Private Sub ModeOneAltRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeOneAltRadio.CheckedChanged
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.BasicImage.Image
        End If
    End Sub
    Private Sub ModeOneAltRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeOneAltRadio.MouseDown
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.BasicImage.Image

    End Sub
    Private Sub ModeTwoRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeTwoRadio.CheckedChanged
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.DmxProImage.Image
        End If
    End Sub
    Private Sub ModeTwoRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeTwoRadio.MouseDown
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.DmxProImage.Image

    End Sub
    Private Sub ModeThreeRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeThreeRadio.CheckedChanged
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.DmxAllImage.Image
        End If
    End Sub
    Private Sub ModeThreeRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeThreeRadio.MouseDown
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.DmxAllImage.Image

    End Sub
    ''' <summary>
    ''' Mode 0 uses DemoPreview, the same image Load shows first.
    ''' </summary>
    Private Sub ModeZeroRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeZeroRadio.CheckedChanged
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.DemoPreview.Image
        End If
    End Sub
    Private Sub ModeZeroRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeZeroRadio.MouseDown
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.DemoPreview.Image

    End Sub
    ''' <summary>
    ''' Mode 4 previews DemoImage, not the DemoPreview image used by mode 0.
    ''' </summary>
    Private Sub ModeFourRadio_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles ModeFourRadio.CheckedChanged
        If IsLoading Then Exit Sub
        If eventSender.Checked Then
            SelectAlreadyChecked = True
            PreviewPicture.Image = My.Forms.ProductSelectionForm.DemoImage.Image
        End If
    End Sub
    Private Sub ModeFourRadio_MouseDown(eventSender As Object, eventArgs As System.Windows.Forms.MouseEventArgs) Handles ModeFourRadio.MouseDown
        If SelectAlreadyChecked Then Exit Sub

        PreviewPicture.Image = My.Forms.ProductSelectionForm.DemoImage.Image

    End Sub
    Private Sub PreviewPanel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PreviewPanel.MouseDown
        ' Lets the preview panel drag the window too, with the same button decoding as the form's
        ' MouseDown.
        Dim Button As Short = eventArgs.Button \ &H100000
        If Button = 1 Then
            NativeMethods.ReleaseCapture()
            'UPGRADE_WARNING: SendMessage has a new behavior.
            NativeMethods.SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
        End If
    End Sub
End Class
