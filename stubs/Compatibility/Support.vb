' Stand-in for the VB6 compatibility library's conversions: twips and a form's user scale.
Public Module Support

    ' Twips per pixel at the screen's resolution: 15 at 96 dpi.
    Private Function TwipsPerPixel(ByVal horizontal As Boolean) As Double
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
            Return 1440 / If(horizontal, g.DpiX, g.DpiY)
        End Using
    End Function

    Public Function TwipsToPixelsX(ByVal X As Double) As Double
        Return X / TwipsPerPixel(True)
    End Function

    Public Function TwipsToPixelsY(ByVal Y As Double) As Double
        Return Y / TwipsPerPixel(False)
    End Function

    Public Function PixelsToTwipsX(ByVal X As Double) As Double
        Return X * TwipsPerPixel(True)
    End Function

    Public Function PixelsToTwipsY(ByVal Y As Double) As Double
        Return Y * TwipsPerPixel(False)
    End Function

    ' A user scale maps ScaleWidth units onto OriginalWidthInPixels pixels, starting at ScaleLeft.
    Public Function FromPixelsUserWidth(ByVal Width As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
        Return Width * ScaleWidth / OriginalWidthInPixels
    End Function

    Public Function FromPixelsUserHeight(ByVal Height As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
        Return Height * ScaleHeight / OriginalHeightInPixels
    End Function

    Public Function ToPixelsUserWidth(ByVal Width As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
        Return Width * OriginalWidthInPixels / ScaleWidth
    End Function

    Public Function ToPixelsUserHeight(ByVal Height As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
        Return Height * OriginalHeightInPixels / ScaleHeight
    End Function

    Public Function ToPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
        Return ToPixelsUserWidth(X - ScaleLeft, ScaleWidth, OriginalWidthInPixels)
    End Function

    Public Function ToPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
        Return ToPixelsUserHeight(Y - ScaleTop, ScaleHeight, OriginalHeightInPixels)
    End Function

End Module
