Imports VBA = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The key state that ValidateActivationCode checks: the derived code, the four entered key parts
''' and whether the functions are disabled.
''' </summary>
Partial Module ActivationValidator

    ''' <summary>The code derived from the serial, compared with the four key parts.</summary>
    Public awi As String
    Public awk As New VBA.FixedLengthString(4)
    Public awl As New VBA.FixedLengthString(4)
    Public awm As New VBA.FixedLengthString(4)
    Public awn As New VBA.FixedLengthString(4)
    ''' <summary>True while the functions are disabled; only an accepted key clears it.</summary>
    Public awj As Boolean = True

    ''' <summary>Keeps the accepted key in the settings.</summary>
    Public Sub aws()
        SaveSetting(My.Application.Info.Title, "Settings", "Key", awk.Value & awl.Value & awm.Value & awn.Value)
    End Sub

    Public Sub Invalidate()
        awj = True
    End Sub

End Module
