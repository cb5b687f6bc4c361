' Plain stand-in for the web browser that DefaultBrowserLauncher starts, a host program that is not
' rebuilt: it shows nothing, and appends each address it is given to addresses.txt beside it.
' "browser.exe --register" registers it as the http handler in Mono's registry; the launcher
' lowercases the path it reads there, so the stand-in must lie at a lowercase path.
Module Browser
    Sub Main(ByVal args() As String)
        Dim self As String = Reflection.Assembly.GetExecutingAssembly().Location
        If args.Length = 1 AndAlso args(0) = "--register" Then
            Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("http\shell\open\command").SetValue("", self)
        Else
            System.IO.File.AppendAllText(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(self), "addresses.txt"), String.Join(" ", args) & Environment.NewLine)
        End If
    End Sub
End Module
