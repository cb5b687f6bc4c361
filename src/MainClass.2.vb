#Region " Imports "
Imports XComponent.SliderBar
#End Region

Partial Public Class MainClass
    Inherits Form

#Region " Controls "

    Friend WithEvents FirstOptionRadio As RadioButton
    Friend WithEvents AlarmTimeTextBox As TextBox
    Friend WithEvents SecondOptionRadio As RadioButton
    Friend WithEvents ThirdOptionRadio As RadioButton
    Friend WithEvents FourthOptionRadio As RadioButton
    Friend WithEvents FifthOptionRadio As RadioButton
    Friend WithEvents OptionsGroupBox As GroupBox
    Friend WithEvents SoundOptionRadio As RadioButton
    Friend WithEvents CurrencyHelpPicture As PictureBox
    Friend WithEvents RefreshIntervalCombo As ComboBox
    Friend WithEvents ImpactHelpPicture As PictureBox
    Friend WithEvents ApplyPicture As PictureBox
    Friend WithEvents ClosePicture As PictureBox
    Friend WithEvents NewsWebBrowser As WebBrowser
    Friend WithEvents ChartPanel As Panel
    Friend WithEvents CurrencyEurCheck As CheckBox
    Friend WithEvents CurrencyUsdCheck As CheckBox
    Friend WithEvents CurrencyChfCheck As CheckBox
    Friend WithEvents CurrencyJpyCheck As CheckBox
    Friend WithEvents CurrencyGbpCheck As CheckBox
    Friend WithEvents SummaryCheck As CheckBox
    Friend WithEvents ReloadPicture As PictureBox
    Friend WithEvents CurrencySekCheck As CheckBox
    Friend WithEvents CurrencyCadCheck As CheckBox
    Friend WithEvents CurrencyNzdCheck As CheckBox
    Friend WithEvents CurrencyAudCheck As CheckBox
    Friend WithEvents FilterPicture As PictureBox
    Friend WithEvents ImpactLowCheck As CheckBox
    Friend WithEvents ImpactHighCheck As CheckBox
    Friend WithEvents ImpactMediumCheck As CheckBox
    Friend WithEvents ImpactHolidayCheck As CheckBox
    Friend WithEvents AutoRefreshCheck As CheckBox
    Friend WithEvents SoundIconPicture As PictureBox
    Friend WithEvents StatusLabel As Label
    Friend WithEvents SubmitButton As Button
    Friend WithEvents SettingsPicture As PictureBox
    Friend WithEvents VolumeSlider As MACTrackBar
    Friend WithEvents TimeLabel As Label
    Friend WithEvents CountLabel As Label
    Friend WithEvents LogoPicture As PictureBox
    Friend WithEvents HeaderPicture As PictureBox
    Friend WithEvents NewYorkPicture As PictureBox
    Friend WithEvents LondonPicture As PictureBox
    Friend WithEvents AlertPicture As PictureBox
    Friend WithEvents AboutPicture As PictureBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer

#End Region

#Region " Properties "

    ''' <summary>
    ''' Adds two window style bits and then clears one. The clear runs after the OR, so that bit
    ''' stays off even when the base style had it set.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style Or &H80000 Or &H20000
            cp.Style = (cp.Style And (Not &H10000))
            Return cp
        End Get
    End Property

    Public ReadOnly Property GetUserAlarmTime() As String
        Get
            Return CStr(_alarmThresholdMinutes)
        End Get
    End Property

    Public ReadOnly Property GetNumberOfEventsAtSameTime() As Integer
        Get
            Return _alarmMinutes
        End Get
    End Property

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Must run after the controls are created, or the arrays would hold Nothing. The currency
    ''' array needs at least 9 slots and the impact array at least 4, or these assignments throw
    ''' IndexOutOfRangeException. Code that indexes these arrays depends on this exact slot order:
    ''' USD first, SEK last; High, Medium, Low, then Holiday.
    ''' </summary>
    Private Sub InitializeCheckBoxArrays()
        m_currencyCheckBoxArray(0) = CurrencyUsdCheck
        m_currencyCheckBoxArray(1) = CurrencyEurCheck
        m_currencyCheckBoxArray(2) = CurrencyGbpCheck
        m_currencyCheckBoxArray(3) = CurrencyJpyCheck
        m_currencyCheckBoxArray(4) = CurrencyChfCheck
        m_currencyCheckBoxArray(5) = CurrencyAudCheck
        m_currencyCheckBoxArray(6) = CurrencyCadCheck
        m_currencyCheckBoxArray(7) = CurrencyNzdCheck
        m_currencyCheckBoxArray(8) = CurrencySekCheck

        m_impactCheckBoxArray(0) = ImpactHighCheck
        m_impactCheckBoxArray(1) = ImpactMediumCheck
        m_impactCheckBoxArray(2) = ImpactLowCheck
        m_impactCheckBoxArray(3) = ImpactHolidayCheck
    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The feed is loaded before the view is built, so the view reads the newly loaded data rather
    ''' than the previous set.
    ''' </summary>
    Public Sub LoadAndDisplayData()
        _eventFeed.LoadData()
        InitializeView()
    End Sub

#End Region

End Class
