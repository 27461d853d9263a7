''' <summary>Mode 0 (cosmics): the port colours are painted on the main window instead of sent to a device.</summary>
Module ColorDisplay

    Public Sub PaintPorts()
        For port As Integer = 0 To 9
            PortBox(port).BackColor = Color.FromArgb(ConfigStore.Mportscolor.red(port), ConfigStore.Mportscolor.green(port), ConfigStore.Mportscolor.blue(port))
        Next port
    End Sub

    ''' <summary>Turns the display off when mode 0 ends.</summary>
    Public Sub ResetDisplay()
        For port As Integer = 0 To 9
            PortBox(port).BackColor = Color.Black
        Next port
    End Sub

    Private Function PortBox(ByVal port As Integer) As Control
        Return My.Forms.MainForm.Controls.Find("pictureBox" & (port + 1), True)(0)
    End Function

End Module
