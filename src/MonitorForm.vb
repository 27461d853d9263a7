''' <summary>Channel monitor: the levels last sent, one value a line.</summary>
Friend Class MonitorForm
    Inherits System.Windows.Forms.Form

    Public txt_Channels As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}

    Public Sub New()
        ClientSize = New Size(160, 320)
        Controls.Add(txt_Channels)
    End Sub

End Class
