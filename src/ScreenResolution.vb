Namespace Autodesk.Common

    Public Class ScreenResolution

        Public Enum DIR
            DIR_X
            DIR_Y
        End Enum

        ' The screen's resolution on that axis over the 96 DPI that the layouts are designed for.
        Public Shared Function GetDpiFactor(ByVal direction As DIR) As Double
            Using screen As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(direction = DIR.DIR_X, screen.DpiX, screen.DpiY) / 96.0#
            End Using
        End Function

    End Class

End Namespace
