Option Strict On

Imports System.Media

Partial Public NotInheritable Class NewsLoader
    ' Variables
    Private m_logoImagesArray() As Image = Nothing
    Private m_logoLinksArray() As String
    Private m_logoIndexInt As Integer = 0
    Private m_logoLengthInt As Integer = 0
    Private m_welcomeSound As SoundPlayer

    ' Description:	<p>Constructor, reads the banners and plays the welcome sound when sound alerts are enabled.</p>
    Public Sub New()
        LoadBanners()
        ' Failures are shown in a message box and not rethrown, so construction always completes.
        Try
            Dim enableSoundAlerts As String

            ' Access helper class
            Dim helperClass As New InstallerLocator
            ' Only the exact text "1" turns sound on. Any other value leaves it off.
            enableSoundAlerts = helperClass.RetrieveEnableSoundAlerts()
            helperClass = Nothing

            ' Check for Enable sound alerts property
            If enableSoundAlerts = "1" Then PlaySoundMusicSongs()

        Catch ex As Exception
            ' Display error message
            MsgBox("SoundAlertClass.New - Sound alerts constructor failed. " & ex.Message)
        End Try
    End Sub

    Public ReadOnly Property LogoImages() As Image()
        Get
            Return m_logoImagesArray
        End Get
    End Property

    Public ReadOnly Property LogoLinks() As String()
        Get
            Return m_logoLinksArray
        End Get
    End Property

    Public Property LogoIndex() As Integer
        Get
            Return m_logoIndexInt
        End Get
        Set(ByVal value As Integer)
            m_logoIndexInt = value
        End Set
    End Property

    ''' <summary>
    ''' The index of the last banner.
    ''' </summary>
    Public ReadOnly Property LastLogoIndex() As Integer
        Get
            Return m_logoLengthInt
        End Get
    End Property

    ' Description:	<p>Reads the banners beside the program: the images in assets/banners in name order,
    '               and the address each opens, on the same line of links.txt there.</p>
    Private Sub LoadBanners()
        Dim bannerFolder As String = IO.Path.Combine(Application.StartupPath, "assets", "banners")
        If Not IO.Directory.Exists(bannerFolder) Then Return
        Dim imageFiles() As String = IO.Directory.GetFiles(bannerFolder, "*.png")
        If imageFiles.Length = 0 Then Return
        Array.Sort(imageFiles)
        m_logoImagesArray = Array.ConvertAll(imageFiles, Function(imageFile) Image.FromFile(imageFile))
        m_logoLinksArray = IO.File.ReadAllLines(IO.Path.Combine(bannerFolder, "links.txt"))
        m_logoLengthInt = imageFiles.Length - 1
    End Sub

    ' Description:	<p>Plays the welcome sound beside the program; the player is kept while it plays.</p>
    Private Sub PlaySoundMusicSongs()
        m_welcomeSound = New SoundPlayer(IO.Path.Combine(Application.StartupPath, "assets", "sounds", "welcome.wav"))
        m_welcomeSound.Play()
    End Sub
End Class
