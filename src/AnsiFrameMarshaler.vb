Imports System.Runtime.InteropServices

''' <summary>
''' Hands a frame to the device driver as an ANSI buffer, one byte a character, zero levels
''' included. Mono marshals ANSI strings as UTF-8 and ends them at the first zero level, which
''' would change the bytes sent.
''' </summary>
Public Class AnsiFrameMarshaler
    Implements ICustomMarshaler

    Public Shared Function GetInstance(ByVal cookie As String) As ICustomMarshaler
        Return New AnsiFrameMarshaler
    End Function

    Public Function MarshalManagedToNative(ByVal managed As Object) As IntPtr Implements ICustomMarshaler.MarshalManagedToNative
        Dim frame As String = CStr(managed)
        Dim buffer As IntPtr = Marshal.AllocHGlobal(frame.Length + 1)
        For index As Integer = 0 To frame.Length - 1
            Marshal.WriteByte(buffer, index, CByte(Asc(frame(index)) And &HFF))
        Next
        Marshal.WriteByte(buffer, frame.Length, 0)
        Return buffer
    End Function

    Public Sub CleanUpNativeData(ByVal native As IntPtr) Implements ICustomMarshaler.CleanUpNativeData
        Marshal.FreeHGlobal(native)
    End Sub

    Public Function MarshalNativeToManaged(ByVal native As IntPtr) As Object Implements ICustomMarshaler.MarshalNativeToManaged
        Throw New NotSupportedException()
    End Function

    Public Sub CleanUpManagedData(ByVal managed As Object) Implements ICustomMarshaler.CleanUpManagedData
    End Sub

    Public Function GetNativeDataSize() As Integer Implements ICustomMarshaler.GetNativeDataSize
        Return -1
    End Function

End Class
