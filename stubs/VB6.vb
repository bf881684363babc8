' Stand-in for Microsoft.VisualBasic.Compatibility.VB6: twips <-> pixels at the screen's DPI.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Module Support
        ' Twips per pixel: 1440 twips to the inch over the screen's dots per inch (15 at 96 dpi).
        Private Function TwipsPerPixel(ByVal horizontal As Boolean) As Double
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
                Return 1440 / If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixel(True)
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixel(False)
        End Function

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixel(True)
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixel(False)
        End Function
    End Module
End Namespace
