''' <summary>
''' Brightens coloured pixels in PixelBuffer in place: MarkWhitePixels flags near-gray pixels in
''' aix, and AddWhiteBalance reads those flags and lifts only the unflagged ones, so marking must
''' run first.
''' </summary>
Module ShadingFilter
#Region "Autocorrect"
#Region "White Balance"
    ''' <summary>
    ''' aix becomes 1 only when no two of aio, aip and aiq differ by more than xf; with xf 10,
    ''' channels 120, 125 and 128 give 1.
    ''' </summary>
    Private Sub MarkWhitePixels()
        Dim ii As Long
        For ii = PixelBuffer.xt To PixelBuffer.xu
            If (Math.Abs(PixelBuffer.xs(ii).aio - PixelBuffer.xs(ii).aip) > PixelBuffer.xf Or Math.Abs(PixelBuffer.xs(ii).aio - PixelBuffer.xs(ii).aiq) > PixelBuffer.xf Or Math.Abs(PixelBuffer.xs(ii).aip - PixelBuffer.xs(ii).aiq) > PixelBuffer.xf) Then
                PixelBuffer.xs(ii).aix = 0
            Else
                PixelBuffer.xs(ii).aix = 1
                Debug.Print("White:" & ii & PixelBuffer.xs(ii).aix)
            End If
        Next
    End Sub
    Private Sub AddWhiteBalance()
        Dim ii As Integer
        ' With xc zero every offset would be zero.
        If PixelBuffer.xc = 0 Then Exit Sub
        For ii = PixelBuffer.xt To PixelBuffer.xu

            If PixelBuffer.xs(ii).aix <> 0 Then
                Debug.Print("Skip:" & ii)
            Else
                Dim tmp As Integer
                'если subtract white rgb для R - тогда для G B то же самое, тогда будет прибавлено серое.
                If PixelBuffer.xs(ii).aio > PixelBuffer.xs(ii).aip Then
                    If PixelBuffer.xs(ii).aio > PixelBuffer.xs(ii).aiq Then
                        'если r>g и r>b то прибавляется серый
                        tmp = CInt((255 - PixelBuffer.xs(ii).aio) * PixelBuffer.xc)
                    Else
                        tmp = CInt((255 - PixelBuffer.xs(ii).aiq) * PixelBuffer.xc)
                    End If
                Else
                    If PixelBuffer.xs(ii).aip > PixelBuffer.xs(ii).aiq Then
                        tmp = CInt((255 - PixelBuffer.xs(ii).aip) * PixelBuffer.xc)
                    Else
                        tmp = CInt((255 - PixelBuffer.xs(ii).aiq) * PixelBuffer.xc)
                    End If
                End If
                ' Each channel gets the same offset, (255 minus the largest channel) times xc;
                ' channels 200, 100 and 50 with xc 0.2 get 11, giving 211, 111 and 61.
                PixelBuffer.xs(ii).aio = PixelBuffer.xs(ii).aio + tmp
                PixelBuffer.xs(ii).aip = PixelBuffer.xs(ii).aip + tmp
                PixelBuffer.xs(ii).aiq = PixelBuffer.xs(ii).aiq + tmp
            End If
        Next
    End Sub
#End Region
#End Region
End Module
