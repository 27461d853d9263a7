''' <summary>
''' Windows calls that the borderless forms use to start a caption drag, and the pause used between
''' device calls.
''' </summary>
Module NativeMethods

    Public Declare Function ReleaseCapture Lib "user32" () As Integer
    Public Declare Function SendMessage Lib "user32" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As IntPtr) As Integer

    Public Sub Sleep(ByVal milliseconds As Integer)
        System.Threading.Thread.Sleep(milliseconds)
    End Sub

End Module
