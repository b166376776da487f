' Stand-in for user32.dll's ReleaseCapture and SendMessage, which SkinSingleForm calls to let
' a drag on its painted title bar move the window. user32.dll does not exist under Mono; here the
' window manager moves windows, so both calls only answer as the real ones do.
Friend Module User32
    Friend Function ReleaseCapture() As Boolean
        Return True
    End Function

    Friend Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function
End Module
