Public Class SmokeTests
    <Fact>
    Public Sub BuildConfigStringFrame()
        AppSettings.ChannelCount = 20
        Dim frame As String = FtdiBridge.BuildConfigString()
        Assert.Equal(25, frame.Length)
    End Sub
End Class
