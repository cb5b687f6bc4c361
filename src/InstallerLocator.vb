''' <summary>
''' Reads what the installer and the product's web site provide: the date text the licence check
''' compares, the sound alert switch, the update address and the news sites.
''' </summary>
Public NotInheritable Class InstallerLocator

    ''' <summary>
    ''' The text at InternetDateLocationSetting, or an empty string when it cannot be read.
    ''' </summary>
    Public Function GetInternetDate() As String
        Try
            Using client As New Net.WebClient()
                Return client.DownloadString(My.Settings.InternetDateLocationSetting)
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The EnableSoundAlerts value the installer leaves under the product's key of the current
    ''' user, or an empty string when there is none.
    ''' </summary>
    Public Function RetrieveEnableSoundAlerts() As String
        Using productKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & gstrPRODUCTNAME, False)
            If productKey Is Nothing Then Return String.Empty
            Return CStr(productKey.GetValue("EnableSoundAlerts", String.Empty))
        End Using
    End Function

    Public Function GetUpdateLink() As String
        Return "http://product-page.example/update/"
    End Function

    Public Function getWebsiteArray() As String()
        Return New String() {"Latest News | http://www.forexfactory.com/news.php", _
                             "Latest News | http://www.dailyfx.com/forex-market-news", _
                             "Latest News | http://www.fxstreet.com/news", _
                             "Latest News | http://www.reuters.com/markets/currencies", _
                             "Latest News | http://www.bloomberg.com/markets/currencies", _
                             "Latest News | http://www.investing.com/news/forex-news"}
    End Function
End Class
