' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' on this machine: only the members that the program calls, written from their callers.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Conversions
        Private Const TwipsPerInch As Single = 1440

        Private Function Dpi(ByVal horizontal As Boolean) As Single
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
                Return If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal twips As Double) As Double
            Return twips * Dpi(True) / TwipsPerInch
        End Function

        Public Function TwipsToPixelsY(ByVal twips As Double) As Double
            Return twips * Dpi(False) / TwipsPerInch
        End Function

        Public Function PixelsToTwipsX(ByVal pixels As Double) As Double
            Return pixels * TwipsPerInch / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(ByVal pixels As Double) As Double
            Return pixels * TwipsPerInch / Dpi(False)
        End Function

        ''' <summary>The text of item index of a list or combo box; empty for no item.</summary>
        Public Function GetItemString(ByVal box As System.Windows.Forms.ListControl, ByVal index As Integer) As String
            Dim items As System.Collections.IList = If(TypeOf box Is System.Windows.Forms.ComboBox, CType(CType(box, System.Windows.Forms.ComboBox).Items, System.Collections.IList), CType(CType(box, System.Windows.Forms.ListBox).Items, System.Collections.IList))
            If index < 0 OrElse index >= items.Count Then Return String.Empty
            Return box.GetItemText(items(index))
        End Function
    End Module

    ''' <summary>A string that always holds exactly its declared number of characters.</summary>
    Public Class FixedLengthString
        Private ReadOnly _length As Integer
        Private _value As String

        Public Sub New(ByVal length As Integer)
            _length = length
            Value = String.Empty
        End Sub

        Public Property Value() As String
            Get
                Return _value
            End Get
            Set(ByVal text As String)
                If text Is Nothing Then text = String.Empty
                _value = If(text.Length >= _length, text.Substring(0, _length), text.PadRight(_length))
            End Set
        End Property
    End Class

End Namespace
