''' <summary>
''' Values DefaultBrowserLauncher reads: the browser used when none is registered for http, and the
''' lowercase extension a registered browser's path ends in.
''' </summary>
Public NotInheritable Class CommonParams
    Public Const INTERNET_EXPLORER_PATH As String = "C:\Program Files\Internet Explorer\iexplore.exe"
    Public Const EXE_EXT As String = ".exe"
End Class
