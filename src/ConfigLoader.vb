' Loads two delimited text tables of 256 rows each into AppSettings: a follow table in Patch that
' names, for each channel, the channel it copies, and an override table in ChannelOverrides that
' holds a fixed value and an on/off flag. Both loaders report the file path and then discard the
' header fields. Each one clamps every row and reports the rows that differ from the default
' through Announcer. Both can raise AppSettings.HighestFilterChannel. Any read or open error jumps
' to a recovery block that closes the file and resets the table. BuildConfigString in FtdiBridge
' reads both tables when it builds a frame.
Option Explicit On
Imports System
Imports System.IO

Module ConfigLoader


    Public Sub LoadChannelConfig(ByRef filePath As String)

        Dim rowNumber As Integer, index As Integer
        Dim label As String

        Dim message As String = ":: reading filters"
        Announcer.Report(message)
        message = ":: " + filePath
        Announcer.Report(message)

        ' A missing file, a bad field, or a file with fewer than 256 rows all jump to label 1,
        ' because reading past the end of the file raises an error.
        On Error GoTo 1
        label = String.Empty
        FileOpen(2, filePath, OpenMode.Input)
        ' Input reads one comma- or line-delimited field, so these three calls skip three fields,
        ' which are not necessarily three lines.
        Input(2, label) ' heading
        Input(2, label) ' column headings
        Input(2, label) ' filter  # | default follower   | filter type

        index = 1
        Do
            ' The row number is read and ignored: rows are placed by their position in the file,
            ' and the second field goes straight into Patch(index).
            Input(2, rowNumber)
            Input(2, AppSettings.Patch(index))
            Input(2, label)


            ' check values are valid
            If AppSettings.Patch(index) <= 0 Then AppSettings.Patch(index) = 1
            ' With both clamps, 0 or -5 becomes 1 and 300 becomes 256, which keeps Patch a valid
            ' index for the levels array in BuildConfigString.
            If AppSettings.Patch(index) > 256 Then AppSettings.Patch(index) = 256

            ' look for non-unity values

            If AppSettings.Patch(index) <> index Then

                ' The report lists the followed channel, then this channel, then the label,
                ' separated by semicolons.
                message = ";" + Announcer.FormatValue(AppSettings.Patch(index), 0) + ";" + Announcer.FormatValue(index, 0) + ";" + label
                Announcer.Report(message)

                ' HighestFilterChannel is only raised here, never lowered.
                If AppSettings.Patch(index) > AppSettings.HighestFilterChannel Then AppSettings.HighestFilterChannel = AppSettings.Patch(index)

            End If

            index = index + 1

        Loop Until index > 256

        FileClose(2)
        Exit Sub

1:      On Error Resume Next
        ' The preceding On Error Resume Next lets the reset run even when FileClose fails because
        ' FileOpen never succeeded.
        FileClose(2)
        message = ":: valid filter file not found"
        Announcer.Report(message)

        ' Rows already read are overwritten too, and every channel then follows itself.
        For index = 1 To 256
            AppSettings.Patch(index) = index
        Next index

    End Sub

    Public Sub LoadBlockConfig(ByRef filePath As String)

        Dim rowNumber As Integer, index As Integer, label As String, kind As String

        Dim message As String = ":: reading OD & fixed filters"
        Announcer.Report(message)
        message = ":: " + filePath
        Announcer.Report(message)

        On Error GoTo 1

        FileOpen(11, filePath, OpenMode.Input)

        kind = String.Empty
        label = String.Empty

        ' The variable kind is reused as scratch to discard four header fields.
        Input(11, kind) ' single dye
        Input(11, kind) ' odsd
        Input(11, kind) ' fw A
        Input(11, kind) ' for
        index = 1

        Do

            ' Each row has four fields: an ignored row number, the kind, the override value, and a
            ' label.
            Input(11, rowNumber)
            Input(11, kind)
            Input(11, AppSettings.ChannelOverrides(index).Value)
            Input(11, label)

            ' check values are valid
            If AppSettings.ChannelOverrides(index).Value < 0 Then AppSettings.ChannelOverrides(index).Value = 0
            ' For example, -3 is stored as 0 and 400 as 255, so the value fits the byte that
            ' BuildConfigString emits with Chr.
            If AppSettings.ChannelOverrides(index).Value > 255 Then AppSettings.ChannelOverrides(index).Value = 255

            ' LCase makes the match case-insensitive, so "ODSD" also enables the override. Any
            ' other kind disables it, but the value read stays in Value.
            If LCase(kind) = "odsd" Then


                AppSettings.ChannelOverrides(index).Enabled = True

                message = ";" + Announcer.FormatValue(index, 0) + ";" + Announcer.FormatValue(AppSettings.ChannelOverrides(index).Value, 0) + ";" + label
                Announcer.Report(message)

                ' Unlike LoadChannelConfig, which raises HighestFilterChannel to the followed
                ' channel, this raises it to the overridden channel's own number.
                If index > AppSettings.HighestFilterChannel Then AppSettings.HighestFilterChannel = index

            Else

                AppSettings.ChannelOverrides(index).Enabled = False

            End If

            index = index + 1

        Loop Until index > 256

        FileClose(11)
        Exit Sub

1:      On Error Resume Next
        FileClose(11)
        message = ":: valid OD & fixed filter file not found"
        Announcer.Report(message)
        ' Only the flags are cleared; values already read into Value stay.
        For index = 1 To 256
            AppSettings.ChannelOverrides(index).Enabled = False
        Next index

    End Sub


End Module
