''' <summary>
''' Addresses the program opens: help, update and details in the stand-in browser registered for
''' http, the banner slideshow, and the news sites form.
''' </summary>
Public Class LinkTests
    Private Shared ReadOnly addresses As String = Path.Combine(Folder, "addresses.txt")
    ' The stand-in browser, at a lowercase path as the launcher lowercases what it reads.
    Private Shared ReadOnly browser As String = Path.Combine(Folder, "browser.exe")

    Shared Sub New()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "browser.exe"), browser, True)
        Using command = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("http\shell\open\command")
            command.SetValue("", browser)
        End Using
    End Sub

    ''' <summary>
    ''' Polls until the address file holds at least count lines or ten seconds pass, pumping between
    ''' reads, then returns every line so far; on timeout it returns fewer lines, or an empty array
    ''' if the file never appeared, so the caller's assertion fails showing what was opened.
    ''' </summary>
    Private Shared Function Opened(ByVal count As Integer) As String()
        Dim until As Date = Date.Now.AddSeconds(10)
        Do
            Pump(100)
            If File.Exists(addresses) AndAlso File.ReadAllLines(addresses).Length >= count Then Exit Do
        Loop While Date.Now < until
        Return If(File.Exists(addresses), File.ReadAllLines(addresses), New String() {})
    End Function

    ''' <summary>
    ''' Reads a non-public instance field by reflection; a name GetField does not find gives
    ''' Nothing, and GetValue then throws a NullReferenceException.
    ''' </summary>
    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner)
    End Function

    <Fact>
    Public Sub HelpUpdateAndDetailsOpenTheirAddresses()
        WriteFeed()
        ' File.Delete does nothing when the file is missing, so the counts below start from zero
        ' either way.
        File.Delete(addresses)
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Click(main.InfoPicture)
                 Assert.Equal({"http://www.forexfactory.com/calendar.php?view=trading"}, Opened(1))

                 ' Single fails if more than one update notice is open, so the one shown at start
                 ' must be the only one.
                 Dim notice As UpdateForm = Application.OpenForms.OfType(Of UpdateForm)().Single()
                 Assert.Equal("FX News alert - 5550100100", notice.Text)
                 Assert.Equal("Current version: ", notice.lblLatestVersion.Text)
                 Click(notice.lblDetails)
                 ' The file keeps earlier addresses, so Last picks the one opened by this click.
                 Assert.Equal("http://product-page.example/", Opened(2).Last())
                 Click(notice.btnUpdate)
                 Assert.True(notice.IsDisposed)
                 Assert.Equal("http://product-page.example/update/", Opened(3).Last())
                 Assert.Equal("No", notice.lblClose.Text)

                 ' A browser registered with arguments after its path is started all the same.
                 Using command = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("http\shell\open\command")
                     ' The plain path is put back right after the click, so later clicks and tests
                     ' see the value the shared constructor set.
                     command.SetValue("", browser & " -new-window")
                     Click(main.InfoPicture)
                     command.SetValue("", browser)
                 End Using
                 Assert.Equal("http://www.forexfactory.com/calendar.php?view=trading", Opened(4).Last())
                 ' None of the four opens may have recorded a message.
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub BannersRotateAndAClickOpensTheBannerShown()
        WriteFeed()
        File.Delete(addresses)
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Assert.True(main.BannerPicture.Visible)
                 Assert.True(main.BannerTimer.Enabled)
                 ' Before the first tick, after two, on the pause after the last banner, and after the next.
                 Dim expected As String() = {"http://banner-one.example/", "http://banner-two.example/", "http://banner-two.example/", "http://banner-one.example/"}
                 ' Clicks are counted so each Opened call waits for exactly that many addresses
                 ' before more ticks are raised, which keeps the file in click order.
                 Dim clicks As Integer = 0
                 ' Each entry is the number of ticks raised before the next click, so the clicks
                 ' fall after 0, 2, 3 and 4 ticks in all.
                 For Each ticks As Integer In {0, 2, 1, 1}
                     For tick As Integer = 1 To ticks
                         Raise(main.BannerTimer, "OnTick")
                     Next
                     Click(main.BannerPicture)
                     clicks += 1
                     Opened(clicks)
                 Next
                 Assert.Equal(expected, Opened(4))
             End Sub)
    End Sub

    <Fact>
    Public Sub NoBannersShowNoBannerAndNoError()
        WriteFeed()
        Dim banners As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "assets", "banners")
        ' Moving the folder aside removes the banners for this test only; the Finally below moves
        ' it back even when an assertion fails, so other tests still find them.
        Directory.Move(banners, banners & ".away")
        Try
            OnUi(Sub()
                     Dim main As MainClass = Start()
                     Assert.False(main.BannerPicture.Visible)
                     Assert.False(main.BannerTimer.Enabled)
                     Assert.Empty(Messages)
                 End Sub)
        Finally
            Directory.Move(banners & ".away", banners)
        End Try
    End Sub

    <Fact>
    Public Sub NewsSitesNavigateSaveAndRestoreTheChoiceAndReturnToTheMainWindow()
        WriteFeed()
        ' A window manager iconifies a hidden window shown again unless it is activated.
        StartUnderWindowManager(Sub(main)
                                    Click(main.HomePicture)
                                    Assert.False(main.Visible)
                                    Dim sites As FXNewsSites = Forms.FXNewsSites
                                    Assert.Equal("http://www.forexfactory.com/news.php", Field(sites, "m_navigatedWebsite"))
                                    sites.CustomUrlTextBox.Text = "http://desk.example/news"
                                    ' Enter in the custom box must store choice 6 and the typed
                                    ' address in the settings before Refresh is pressed.
                                    Raise(sites.CustomUrlTextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                    Assert.Equal({"6", "http://desk.example/news"}, {Settings.WebsiteRdBtnSetting.ToString(), Settings.UserWebsiteSetting})
                                    Click(sites.RefreshButton)
                                    Assert.Equal("http://desk.example/news", Field(sites, "m_navigatedWebsite"))

                                    sites.Close()
                                    ' Pumping gives the window manager time to show the main
                                    ' window again before its visibility and state are checked.
                                    Pump(2000)
                                    Assert.True(main.Visible)
                                    Assert.Equal(FormWindowState.Normal, main.WindowState)
                                    Click(main.HomePicture)
                                    sites = Forms.FXNewsSites
                                    ' Reopening reads the stored choice back: button 6 is checked
                                    ' and the custom address is navigated to.
                                    Assert.True(sites.Link06Button.Checked)
                                    Assert.Equal("http://desk.example/news", Field(sites, "m_navigatedWebsite"))
                                    Click(sites.Link03Button)
                                    Assert.Equal("http://www.reuters.com/markets/currencies", Field(sites, "m_navigatedWebsite"))

                                    sites.Close()
                                    Assert.True(main.Visible)
                                    ' Exiting and then reloading shows the choice reached the
                                    ' stored settings and not only memory; the new launch must
                                    ' restore button 3 and keep the custom text typed earlier.
                                    Click(main.ExitPicture)
                                    Settings.Reload()
                                    Click(Launch().HomePicture)
                                    sites = Forms.FXNewsSites
                                    Assert.True(sites.Link03Button.Checked)
                                    Assert.Equal(3, Settings.WebsiteRdBtnSetting)
                                    Assert.Equal("http://desk.example/news", sites.CustomUrlTextBox.Text)
                                    Assert.Equal("http://www.reuters.com/markets/currencies", Field(sites, "m_navigatedWebsite"))
                                    Assert.Empty(Messages)
                                End Sub)
    End Sub
End Class
