''' <summary>
''' Draws six-bar charts of color and gray levels for a base row and two stages, taking all values
''' from the shared AppSettings, and shows the matching counts in labels and tooltips. Outside code
''' must call RefreshBars to redraw. It reads AppSettings and also writes
''' AppSettings.mixCountPercentColor back to it. ToggleButton flips BarsHidden. While BarsHidden is
''' set, RefreshBars returns at once, so bars, labels and tooltips keep their last drawn values.
''' </summary>
Friend NotInheritable Class IntensityForm
    ''' <summary>
    ''' Starts as False, so refreshes run until the toggle button is first clicked.
    ''' </summary>
    Dim BarsHidden As Boolean

    ''' <summary>
    ''' Applies the same steps to six groups of six bars: pick each height from a level array or
    ''' zero, then align the bar to the baseline. After that it computes the color percentage, fills
    ''' the labels, and sets each bar's tooltip to its final height.
    ''' </summary>
    Public Sub RefreshBars()

        ' Returns before any control or AppSettings.mixCountPercentColor is touched, so the
        ' percentage stays stale while bars are hidden.
        If BarsHidden = True Then Exit Sub
        'Set Bar Heights

        If AppSettings.mixCountColor > 0 Then
            ' The first index selects the bar, 1 to 6. The base row reads slot 1 of both trailing
            ' indexes.
            ColorBar1.Height = AppSettings.ColorLevels(1, 1, 1)
            ColorBar2.Height = AppSettings.ColorLevels(2, 1, 1)
            ColorBar3.Height = AppSettings.ColorLevels(3, 1, 1)
            ColorBar4.Height = AppSettings.ColorLevels(4, 1, 1)
            ColorBar5.Height = AppSettings.ColorLevels(5, 1, 1)
            ColorBar6.Height = AppSettings.ColorLevels(6, 1, 1)
        Else
            ' With no color samples counted, the bars are forced flat rather than showing whatever
            ' is left in ColorLevels.
            ColorBar1.Height = 0
            ColorBar2.Height = 0
            ColorBar3.Height = 0
            ColorBar4.Height = 0
            ColorBar5.Height = 0
            ColorBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        ColorBar1.Top = 108 - ColorBar1.Height
        ' Example: a height of 30 gives Top 78, so the bar spans rows 78 to 108. A height above
        ' 108 gives a negative Top, and the bar starts above the container's top edge.
        ColorBar2.Top = 108 - ColorBar2.Height
        ColorBar3.Top = 108 - ColorBar3.Height
        ColorBar4.Top = 108 - ColorBar4.Height
        ColorBar5.Top = 108 - ColorBar5.Height
        ColorBar6.Top = 108 - ColorBar6.Height

        ' Gray bars depend only on mixCountWhite, so one set can be flat while the other shows
        ' levels.
        If AppSettings.mixCountWhite > 0 Then
            GrayBar1.Height = AppSettings.GrayLevels(1, 1, 1)
            GrayBar2.Height = AppSettings.GrayLevels(2, 1, 1)
            GrayBar3.Height = AppSettings.GrayLevels(3, 1, 1)
            GrayBar4.Height = AppSettings.GrayLevels(4, 1, 1)
            GrayBar5.Height = AppSettings.GrayLevels(5, 1, 1)
            GrayBar6.Height = AppSettings.GrayLevels(6, 1, 1)
        Else
            ' Zeroing here also makes the gray tooltips below read 0.
            GrayBar1.Height = 0
            GrayBar2.Height = 0
            GrayBar3.Height = 0
            GrayBar4.Height = 0
            GrayBar5.Height = 0
            GrayBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        GrayBar1.Top = 108 - GrayBar1.Height
        GrayBar2.Top = 108 - GrayBar2.Height
        GrayBar3.Top = 108 - GrayBar3.Height
        GrayBar4.Top = 108 - GrayBar4.Height
        GrayBar5.Top = 108 - GrayBar5.Height
        GrayBar6.Top = 108 - GrayBar6.Height

        ' Uses the same color-count test as the base row, so all three color rows are either drawn
        ' together or flattened together.
        If AppSettings.mixCountColor > 0 Then
            ' Stage1 uses the second slot of both trailing indexes of ColorLevels.
            Stage1ColorBar1.Height = AppSettings.ColorLevels(1, 2, 2)
            Stage1ColorBar2.Height = AppSettings.ColorLevels(2, 2, 2)
            Stage1ColorBar3.Height = AppSettings.ColorLevels(3, 2, 2)
            Stage1ColorBar4.Height = AppSettings.ColorLevels(4, 2, 2)
            Stage1ColorBar5.Height = AppSettings.ColorLevels(5, 2, 2)
            Stage1ColorBar6.Height = AppSettings.ColorLevels(6, 2, 2)
        Else
            Stage1ColorBar1.Height = 0
            Stage1ColorBar2.Height = 0
            Stage1ColorBar3.Height = 0
            Stage1ColorBar4.Height = 0
            Stage1ColorBar5.Height = 0
            Stage1ColorBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        Stage1ColorBar1.Top = 108 - Stage1ColorBar1.Height
        Stage1ColorBar2.Top = 108 - Stage1ColorBar2.Height
        Stage1ColorBar3.Top = 108 - Stage1ColorBar3.Height
        Stage1ColorBar4.Top = 108 - Stage1ColorBar4.Height
        Stage1ColorBar5.Top = 108 - Stage1ColorBar5.Height
        Stage1ColorBar6.Top = 108 - Stage1ColorBar6.Height

        ' Uses the same white-count test as the base gray row.
        If AppSettings.mixCountWhite > 0 Then
            ' Stage1 uses the second slot of both trailing indexes of GrayLevels.
            Stage1GrayBar1.Height = AppSettings.GrayLevels(1, 2, 2)
            Stage1GrayBar2.Height = AppSettings.GrayLevels(2, 2, 2)
            Stage1GrayBar3.Height = AppSettings.GrayLevels(3, 2, 2)
            Stage1GrayBar4.Height = AppSettings.GrayLevels(4, 2, 2)
            Stage1GrayBar5.Height = AppSettings.GrayLevels(5, 2, 2)
            Stage1GrayBar6.Height = AppSettings.GrayLevels(6, 2, 2)
        Else
            Stage1GrayBar1.Height = 0
            Stage1GrayBar2.Height = 0
            Stage1GrayBar3.Height = 0
            Stage1GrayBar4.Height = 0
            Stage1GrayBar5.Height = 0
            Stage1GrayBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        Stage1GrayBar1.Top = 108 - Stage1GrayBar1.Height
        Stage1GrayBar2.Top = 108 - Stage1GrayBar2.Height
        Stage1GrayBar3.Top = 108 - Stage1GrayBar3.Height
        Stage1GrayBar4.Top = 108 - Stage1GrayBar4.Height
        Stage1GrayBar5.Top = 108 - Stage1GrayBar5.Height
        Stage1GrayBar6.Top = 108 - Stage1GrayBar6.Height

        ' Stage2 color bars follow the same zero-or-level rule as the other color rows.
        If AppSettings.mixCountColor > 0 Then
            ' Stage2 uses the third slot of both trailing indexes of ColorLevels.
            Stage2ColorBar1.Height = AppSettings.ColorLevels(1, 3, 3)
            Stage2ColorBar2.Height = AppSettings.ColorLevels(2, 3, 3)
            Stage2ColorBar3.Height = AppSettings.ColorLevels(3, 3, 3)
            Stage2ColorBar4.Height = AppSettings.ColorLevels(4, 3, 3)
            Stage2ColorBar5.Height = AppSettings.ColorLevels(5, 3, 3)
            Stage2ColorBar6.Height = AppSettings.ColorLevels(6, 3, 3)
        Else
            Stage2ColorBar1.Height = 0
            Stage2ColorBar2.Height = 0
            Stage2ColorBar3.Height = 0
            Stage2ColorBar4.Height = 0
            Stage2ColorBar5.Height = 0
            Stage2ColorBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        Stage2ColorBar1.Top = 108 - Stage2ColorBar1.Height
        Stage2ColorBar2.Top = 108 - Stage2ColorBar2.Height
        Stage2ColorBar3.Top = 108 - Stage2ColorBar3.Height
        Stage2ColorBar4.Top = 108 - Stage2ColorBar4.Height
        Stage2ColorBar5.Top = 108 - Stage2ColorBar5.Height
        Stage2ColorBar6.Top = 108 - Stage2ColorBar6.Height

        ' Stage2 gray bars follow the same zero-or-level rule as the other gray rows.
        If AppSettings.mixCountWhite > 0 Then
            ' Stage2 uses the third slot of both trailing indexes of GrayLevels.
            Stage2GrayBar1.Height = AppSettings.GrayLevels(1, 3, 3)
            Stage2GrayBar2.Height = AppSettings.GrayLevels(2, 3, 3)
            Stage2GrayBar3.Height = AppSettings.GrayLevels(3, 3, 3)
            Stage2GrayBar4.Height = AppSettings.GrayLevels(4, 3, 3)
            Stage2GrayBar5.Height = AppSettings.GrayLevels(5, 3, 3)
            Stage2GrayBar6.Height = AppSettings.GrayLevels(6, 3, 3)
        Else
            Stage2GrayBar1.Height = 0
            Stage2GrayBar2.Height = 0
            Stage2GrayBar3.Height = 0
            Stage2GrayBar4.Height = 0
            Stage2GrayBar5.Height = 0
            Stage2GrayBar6.Height = 0
        End If

        'offset top so Bars grow from bottom of picture
        Stage2GrayBar1.Top = 108 - Stage2GrayBar1.Height
        ' All 36 bars share the same baseline of 108, so every row lines up at the bottom.
        Stage2GrayBar2.Top = 108 - Stage2GrayBar2.Height
        Stage2GrayBar3.Top = 108 - Stage2GrayBar3.Height
        Stage2GrayBar4.Top = 108 - Stage2GrayBar4.Height
        Stage2GrayBar5.Top = 108 - Stage2GrayBar5.Height
        Stage2GrayBar6.Top = 108 - Stage2GrayBar6.Height

        ' Integer division truncates. Example: with mixCountColor 7 and rawCount 9, 700 \ 9 = 77.
        ' A rawCount of 0 gives 0 and avoids dividing by zero.
        If AppSettings.rawCount > 0 Then AppSettings.mixCountPercentColor = (AppSettings.mixCountColor * 100) \ AppSettings.rawCount Else AppSettings.mixCountPercentColor = 0

        'Update Labels with detected stream information
        ColorValue.Text = AppSettings.mixCountColor & " <-> " & AppSettings.mixCountPercentColor & "% "
        ' The white percentage is the remainder of the color percentage, not a value computed from
        ' mixCountWhite. In the example above it shows 23%, and with rawCount 0 it shows 100%.
        WhitesValue.Text = AppSettings.mixCountWhite & " <-> " & (100 - AppSettings.mixCountPercentColor) & "% "
        ' The counts are turned into label text by implicit conversion.
        TotalValue.Text = AppSettings.rawCount
        ElectricityValue.Text = AppSettings.mixCountElectricity
        FireValue.Text = AppSettings.mixCountFire
        SmokeValue.Text = AppSettings.mixCountSmoke
        HeatValue.Text = AppSettings.mixCountHeat

        'Show height for tooltip
        HelpToolTip.SetToolTip(ColorBar1, ColorBar1.Height)
        HelpToolTip.SetToolTip(ColorBar2, ColorBar2.Height)
        HelpToolTip.SetToolTip(ColorBar3, ColorBar3.Height)
        HelpToolTip.SetToolTip(ColorBar4, ColorBar4.Height)
        HelpToolTip.SetToolTip(ColorBar5, ColorBar5.Height)
        HelpToolTip.SetToolTip(ColorBar6, ColorBar6.Height)

        HelpToolTip.SetToolTip(GrayBar1, GrayBar1.Height)
        HelpToolTip.SetToolTip(GrayBar2, GrayBar2.Height)
        HelpToolTip.SetToolTip(GrayBar3, GrayBar3.Height)
        HelpToolTip.SetToolTip(GrayBar4, GrayBar4.Height)
        HelpToolTip.SetToolTip(GrayBar5, GrayBar5.Height)
        HelpToolTip.SetToolTip(GrayBar6, GrayBar6.Height)

        HelpToolTip.SetToolTip(Stage1ColorBar1, Stage1ColorBar1.Height)
        HelpToolTip.SetToolTip(Stage1ColorBar2, Stage1ColorBar2.Height)
        HelpToolTip.SetToolTip(Stage1ColorBar3, Stage1ColorBar3.Height)
        HelpToolTip.SetToolTip(Stage1ColorBar4, Stage1ColorBar4.Height)
        HelpToolTip.SetToolTip(Stage1ColorBar5, Stage1ColorBar5.Height)
        HelpToolTip.SetToolTip(Stage1ColorBar6, Stage1ColorBar6.Height)

        HelpToolTip.SetToolTip(Stage1GrayBar1, Stage1GrayBar1.Height)
        HelpToolTip.SetToolTip(Stage1GrayBar2, Stage1GrayBar2.Height)
        HelpToolTip.SetToolTip(Stage1GrayBar3, Stage1GrayBar3.Height)
        HelpToolTip.SetToolTip(Stage1GrayBar4, Stage1GrayBar4.Height)
        HelpToolTip.SetToolTip(Stage1GrayBar5, Stage1GrayBar5.Height)
        HelpToolTip.SetToolTip(Stage1GrayBar6, Stage1GrayBar6.Height)

        HelpToolTip.SetToolTip(Stage2ColorBar1, Stage2ColorBar1.Height)
        HelpToolTip.SetToolTip(Stage2ColorBar2, Stage2ColorBar2.Height)
        HelpToolTip.SetToolTip(Stage2ColorBar3, Stage2ColorBar3.Height)
        HelpToolTip.SetToolTip(Stage2ColorBar4, Stage2ColorBar4.Height)
        HelpToolTip.SetToolTip(Stage2ColorBar5, Stage2ColorBar5.Height)
        HelpToolTip.SetToolTip(Stage2ColorBar6, Stage2ColorBar6.Height)

        HelpToolTip.SetToolTip(Stage2GrayBar1, Stage2GrayBar1.Height)
        HelpToolTip.SetToolTip(Stage2GrayBar2, Stage2GrayBar2.Height)
        HelpToolTip.SetToolTip(Stage2GrayBar3, Stage2GrayBar3.Height)
        HelpToolTip.SetToolTip(Stage2GrayBar4, Stage2GrayBar4.Height)
        HelpToolTip.SetToolTip(Stage2GrayBar5, Stage2GrayBar5.Height)
        HelpToolTip.SetToolTip(Stage2GrayBar6, Stage2GrayBar6.Height)
    End Sub

    ''' <summary>
    ''' Only flips the flag and the caption. It does not call RefreshBars, so the change takes
    ''' effect on the next outside call to RefreshBars.
    ''' </summary>
    Private Sub ToggleButton_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToggleButton.Click
        ' When hidden, clearing the flag lets the next refresh redraw everything from current
        ' AppSettings values.
        If BarsHidden = True Then
            BarsHidden = False
            ToggleButton.Text = "Hide Bars"
        Else
            ' When shown, setting the flag makes later refreshes return early. The bars are not
            ' made invisible; they stop updating.
            BarsHidden = True
            ToggleButton.Text = "Show Bars"
        End If
    End Sub

    Private Sub IntensityForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FtdiBridge.IsActive = False Then
        End If
    End Sub

End Class
