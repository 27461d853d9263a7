Imports System.IO

''' <summary>
''' Log lines, status line and announcements. The log goes to App.log in the application's data
''' folder, beside its settings, and to the main window's log view.
''' </summary>
Module Announcer

    Private ReadOnly LogFile As String = Path.Combine(Application.LocalUserAppDataPath, "App.log")

    Public Sub Report(ByVal text As String)
        Try
            File.AppendAllText(LogFile, Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & text & vbCrLf)
        Catch ex As IOException
        End Try
        Dim main As MainForm = MainWindow()
        If main IsNot Nothing Then main.lstReleaseInfo.AppendText(text & vbCrLf)
    End Sub

    ''' <summary>The main window once it is open; it may still be under construction, so it is not created from here.</summary>
    Private Function MainWindow() As MainForm
        Return Application.OpenForms.OfType(Of MainForm)().FirstOrDefault()
    End Function

    Public Function FormatValue(ByVal value As Object, ByVal digits As Integer) As String
        Return FormatNumber(value, digits, TriState.True, TriState.False, TriState.False)
    End Function

    Public Sub DisplayStatusMessage(ByVal text As String)
        Dim main As MainForm = MainWindow()
        If main IsNot Nothing Then main.lblLog.Text = text
        Report(text)
    End Sub

    ''' <summary>Style 1 shows a message box; any other style puts the message on the status line.</summary>
    Public Sub Announce(Optional ByVal message As String = "", Optional ByVal style As Integer = 0)
        If style = 1 Then
            Report(message)
            MsgBox(message)
        Else
            DisplayStatusMessage(message)
        End If
    End Sub

End Module
