' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support (the VB6 compatibility library is not to be had here):
' the twips/pixels conversions, FontChangeName and MouseButtonConstants that the suite calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Enum MouseButtonConstants
        LeftButton = 1
        RightButton = 2
        MiddleButton = 4
    End Enum

    Public Module Support
        Private Const TwipsPerInch As Double = 1440

        Private Function Dpi(horizontal As Boolean) As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(x As Double) As Double
            Return x * Dpi(True) / TwipsPerInch
        End Function

        Public Function TwipsToPixelsY(y As Double) As Double
            Return y * Dpi(False) / TwipsPerInch
        End Function

        Public Function PixelsToTwipsX(x As Double) As Double
            Return x * TwipsPerInch / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(y As Double) As Double
            Return y * TwipsPerInch / Dpi(False)
        End Function

        Public Function FontChangeName(currentFont As Font, name As String) As Font
            Return New Font(name, currentFont.Size, currentFont.Style, currentFont.Unit)
        End Function
    End Module

End Namespace
