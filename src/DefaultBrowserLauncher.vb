' Opens a URL in a browser by reading the command registered for http under HKEY_CLASSES_ROOT,
' trimming it to an executable path and starting that path with the URL as its argument. When the
' registry yields an empty path, CommonParams.INTERNET_EXPLORER_PATH is used. Open clears
' _errorThrown and tries that route, then calls Process.Start on the URL itself only when the
' first route raised an exception.
Imports Microsoft.Win32

Public NotInheritable Class DefaultBrowserLauncher

#Region "Declarations"
    ''' <summary>
    ''' Set by OpenUrlShellExecute's handler and read by Open to decide on the fallback.
    ''' </summary>
    Private _errorThrown As Boolean
#End Region

#Region "Constructors"
    Public Sub New()
        _errorThrown = False
    End Sub

#End Region

#Region "Public Methods"
    Public Sub Open(ByVal url As String)
        ' Reset on each call so that an earlier failure does not force the fallback.
        Me._errorThrown = False
        Me.OpenUrlShellExecute(url)
        If Me._errorThrown Then
            Me.OpenUrlProcessStart(url)
        End If
    End Sub

#End Region

#Region "Private Methods"
    Private Sub OpenUrlShellExecute(ByVal url As String)
        Dim theProcess As New Process

        Try
            Dim strBrowserExePath As String = Me.GetDefaultWebBrowserPath()
            If strBrowserExePath = String.Empty Then
                strBrowserExePath = CommonParams.INTERNET_EXPLORER_PATH
            End If

            theProcess.StartInfo.FileName = strBrowserExePath
            theProcess.StartInfo.Arguments = url
            theProcess.Start()

        Catch ex As Exception
            ' The message box still appears even when the fallback then succeeds.
            Me._errorThrown = True
            MsgBox(My.Resources.webRedirect1 + ex.Message)
        End Try
    End Sub

    Private Sub OpenUrlProcessStart(ByVal url As String)
        ' Exceptions here are not caught and reach the caller of Open.
        System.Diagnostics.Process.Start(url) 'uses local default browser
    End Sub

    '' Retrieves the path of the default web browser installed on the user system.
    ''
    '' Returns a string containing the user's default browser's path.
    '' Returns an empty string if no path is registered.
    ''
    Private Function GetDefaultWebBrowserPath() As String
        Dim strDefaultBrowserPath As String = String.Empty
        Dim theBrowserRegKey As RegistryKey = Nothing
        ' This placeholder contains no letters, so it still matches after ToLower.
        Dim string_to_replace As String = """%1"" %*"

        Try
            ' If the key is missing this returns Nothing, and the GetValue call then throws; that
            ' exception lands in OpenUrlShellExecute's handler and triggers the fallback.
            theBrowserRegKey = My.Computer.Registry.ClassesRoot.OpenSubKey("http\shell\open\command", False)

            '' Retrieve the user default browser from the windows registry
            strDefaultBrowserPath = theBrowserRegKey.GetValue(Nothing).ToString.ToLower.Replace(string_to_replace, String.Empty)

            If strDefaultBrowserPath = String.Empty Then Return strDefaultBrowserPath

            If Not strDefaultBrowserPath.EndsWith(CommonParams.EXE_EXT) Then
                ' Keeps text up to the last EXE_EXT occurrence, so text such as a quoted path
                ' followed by switches loses the switches but keeps any leading quote; without
                ' EXE_EXT, LastIndexOf gives -1 and Substring throws.
                strDefaultBrowserPath = strDefaultBrowserPath.Substring(0, strDefaultBrowserPath.LastIndexOf(CommonParams.EXE_EXT)) & CommonParams.EXE_EXT
            End If
        Finally
            If Not theBrowserRegKey Is Nothing Then
                theBrowserRegKey.Close()
            End If
        End Try

        Return strDefaultBrowserPath
    End Function
#End Region

End Class
