' Plain stand-in for the web browser that DefaultBrowserLauncher starts, a host program that is not
' rebuilt: it shows nothing, and appends each address it is given to addresses.txt beside it.
Module Browser
    Sub Main(ByVal args() As String)
        System.IO.File.AppendAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "addresses.txt"), String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
