Imports System.IO

''' <summary>
''' The hardware configuration: which colour of its port each wire's two channels carry, the port
''' colours of the current palette, and the .hwx files that keep the wiring.
''' </summary>
Module ConfigStore

    ''' <summary>Channel codes of the colour fields, in the order ChannelFromName knows them.</summary>
    Private ReadOnly ChannelNames() As String = {"red", "green", "blue", "intensity", "white", "amber"}

    Public HWConfig As New WireConfiguration
    Public Mportscolor As New PortColours
    ''' <summary>0 clear, 1 each port its own colour, 2 all white, 4 chaotic.</summary>
    Public MyPalette As Integer
    Public MyPort As Integer
    Public MxinPort As Integer
    Private loaded As Boolean

    Public Class WireConfiguration
        Public Channel1(9) As Integer
        Public Channel2(9) As Integer
    End Class

    ''' <summary>Six colour levels per port (slot 9 is the template) and their m-fields.</summary>
    Public Class PortColours
        Public red(9), green(9), blue(9), intensity(9), White(9), amber(9) As Integer
        Public redm(9), greenm(9), bluem(9), intensitym(9), whitem(9), amberm(9) As Integer
    End Class

    ''' <summary>The code of a colour name; a name it does not know gives the first code.</summary>
    Public Function ChannelFromName(ByVal name As String) As Integer
        Return Math.Max(Array.IndexOf(ChannelNames, LCase(Trim(name))), 0)
    End Function

    Private Function PortLevel(ByVal port As Integer, ByVal channel As Integer) As Integer
        Select Case channel
            Case 0 : Return Mportscolor.red(port)
            Case 1 : Return Mportscolor.green(port)
            Case 2 : Return Mportscolor.blue(port)
            Case 3 : Return Mportscolor.intensity(port)
            Case 4 : Return Mportscolor.White(port)
            Case Else : Return Mportscolor.amber(port)
        End Select
    End Function

    ''' <summary>
    ''' Turns the port colours through HWConfig into the levels of channels 2w+1 and 2w+2 of wire w,
    ''' and into the frame of slot w, laid out as BuildConfigString lays out the single dye frame.
    ''' </summary>
    Public Sub ApplyPortColours()
        Dim wire As Integer
        For wire = 0 To 9
            AppSettings.DmxValues(2 * wire + 1) = PortLevel(wire, HWConfig.Channel1(wire))
            AppSettings.DmxValues(2 * wire + 2) = PortLevel(wire, HWConfig.Channel2(wire))
            DmxController.Buffers.Frames(wire) = ";" + Chr(3) + vbCr + vbCr + Chr(AppSettings.DmxValues(2 * wire + 1)) + Chr(AppSettings.DmxValues(2 * wire + 2)) + Chr(231)
        Next wire
    End Sub

    ''' <summary>Sets the port colours of the current palette, then the levels; palette 4 keeps its colours.</summary>
    Public Sub RefreshPorts()
        Dim port, colour As Integer
        For port = 0 To 9
            Select Case MyPalette
                Case 0
                    SetPort(port, 0, 0, 0, 0, 0, 0)
                Case 1
                    colour = QBColor(port + 1)
                    SetPort(port, colour And &HFF, (colour \ &H100) And &HFF, (colour \ &H10000) And &HFF, 255, 0, 0)
                Case 2
                    SetPort(port, 255, 255, 255, 255, 255, 0)
            End Select
        Next port
        ApplyPortColours()
    End Sub

    Public Sub SetPort(ByVal port As Integer, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer, ByVal intensity As Integer, ByVal white As Integer, ByVal amber As Integer)
        Mportscolor.red(port) = red
        Mportscolor.green(port) = green
        Mportscolor.blue(port) = blue
        Mportscolor.intensity(port) = intensity
        Mportscolor.White(port) = white
        Mportscolor.amber(port) = amber
    End Sub

    ''' <summary>Each port's text on the panel: its two channel numbers and their levels.</summary>
    Public Sub RefreshPortTexts()
        Dim wire As Integer
        For wire = 0 To 9
            My.Forms.HardwareConfigForm.Controls.Find("PortTextBox" & wire, True)(0).Text = (2 * wire + 1) & ": " & AppSettings.DmxValues(2 * wire + 1) & "   " & (2 * wire + 2) & ": " & AppSettings.DmxValues(2 * wire + 2)
        Next wire
    End Sub

    ''' <summary>Shows HWConfig in the wire combos and the scanned controllers in the serial boxes.</summary>
    Public Sub UpdateHardwareConfigurations()
        Dim wire As Integer
        Dim panel As HardwareConfigForm = My.Forms.HardwareConfigForm
        For wire = 0 To 9
            CType(panel.Controls.Find("Wire" & wire & "Channel1Combo", True)(0), ComboBox).SelectedIndex = HWConfig.Channel1(wire)
            CType(panel.Controls.Find("Wire" & wire & "Channel2Combo", True)(0), ComboBox).SelectedIndex = HWConfig.Channel2(wire)
            panel.Controls.Find("SerialBox" & wire, True)(0).Text = DmxController.Buffers.Labels(wire)
        Next wire
    End Sub

    ''' <summary>Writes the wiring as plain text: one line "wire,channel1,channel2" a wire.</summary>
    Public Sub SaveHWConfig(ByVal filePath As String)
        Dim fileNumber As Integer = FreeFile()
        FileOpen(fileNumber, filePath, OpenMode.Output)
        For wire As Integer = 0 To 9
            WriteLine(fileNumber, wire, HWConfig.Channel1(wire), HWConfig.Channel2(wire))
        Next wire
        FileClose(fileNumber)
        Announcer.Report(":: hardware configuration saved to " & filePath)
    End Sub

    ''' <summary>Replaces the wiring with the file's; a missing or short file keeps the current one.</summary>
    Public Sub ResetHWConfig(ByVal filePath As String)
        Dim fileNumber As Integer = FreeFile()
        Dim wire, channel1, channel2 As Integer
        Dim read As New WireConfiguration
        Try
            FileOpen(fileNumber, filePath, OpenMode.Input)
            For line As Integer = 0 To 9
                Input(fileNumber, wire)
                Input(fileNumber, channel1)
                Input(fileNumber, channel2)
                read.Channel1(wire) = channel1
                read.Channel2(wire) = channel2
            Next line
            HWConfig = read
            loaded = True
            Announcer.Report(":: hardware configuration " & filePath)
        Catch ex As Exception
            Announcer.Report(":: valid hardware configuration not found: " & filePath)
        Finally
            FileClose(fileNumber)
        End Try
    End Sub

    ''' <summary>Keeps the current wiring in the default hardware configuration file.</summary>
    Public Sub Save()
        SaveHWConfig(DefaultFile())
    End Sub

    Public Function DefaultFile() As String
        Return GetSetting(My.Application.Info.Title, "Settings", "CurrentHardwareConfigurationFile", Path.Combine(AppSettings.LastPath, "Default.hwx"))
    End Function

    Public Function IsLoaded() As Boolean
        Return loaded
    End Function

End Module
