Imports AxWMPLib

''' <summary>
''' The alarm before the next event, the lead time, the candle alarm, the session marker, the sound
''' settings and the welcome sound. The media player stand-in records what it is asked to play.
''' </summary>
Public Class AlarmTests
    ''' <summary>
    ''' UTC now cut down to the whole minute, e.g. 14:37:42 becomes 14:37:00 today, so that times
    ''' built from it fall on minute boundaries and a little before the real offsets from the actual
    ''' now.
    ''' </summary>
    Private ReadOnly gmtNow As Date = Date.UtcNow.Date.AddMinutes(Math.Floor(Date.UtcNow.TimeOfDay.TotalMinutes))

    ' The program with one event three minutes ahead, on a day that has room for it in the user's
    ' zone, the candle alarm off.
    Private Function StartBeforeAnEvent(Optional ByVal configure As Action = Nothing) As MainClass
        ' The single event lies between two and three minutes after the real moment of the test,
        ' since gmtNow has dropped the seconds.
        WriteFeed(FeedEvent("Retail Sales", "USD", gmtNow.AddMinutes(3), "High"))
        Dim main As MainClass = Start(Sub()
                                          ' Offsetting the zone by the GMT hour puts the user's
                                          ' clock at 12:mm, e.g. GMT 14:37 gives a zone of -2 and
                                          ' 12:37, so the event three minutes on stays on the
                                          ' user's same day.
                                          Settings.UserTimeZoneSetting = 12 - gmtNow.Hour
                                          If configure IsNot Nothing Then configure()
                                      End Sub)
        main.ModeCheck.Checked = False
        ' Played is shared across every player and every test, so anything played while starting
        ' is dropped here and the assertions count only what the test itself causes.
        AxWindowsMediaPlayer.Played.Clear()
        Return main
    End Function

    ' The user's zone set so that the user's clock now reads the given time of day.
    Private Shared Sub SetUserClock(ByVal timeOfDay As TimeSpan)
        ' Fractional hours between now and the wanted time today, e.g. now 09:40 UTC and a target
        ' of 12:15:20 give about +2.59.
        Settings.UserTimeZoneSetting = (Date.UtcNow.Date.Add(timeOfDay) - Date.UtcNow).TotalHours
    End Sub

    <Fact>
    Public Sub AlarmSoundsWithinTheLeadTimeUnlessMuted()
        OnUi(Sub()
                 Dim main As MainClass = StartBeforeAnEvent(Sub()
                                                                Settings.VolumeSetting = 35
                                                                Settings.ChosenDefaultSoundRdBtnSetting = 3
                                                            End Sub)
                 ' With the lead time as the reset settings leave it, the test expects the
                 ' countdown digit 3 and no sound yet.
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Equal("3", main.AlarmDigitLabel.Text)
                 Assert.Empty(AxWindowsMediaPlayer.Played)

                 ' Raising the lead time to five minutes covers the event, and the test expects
                 ' both the saved setting and one sound at once, played from the third default
                 ' sound at the configured volume 35.
                 main.SetUserAlarm(5)
                 Assert.Equal(5, Settings.UserAlarmTimeSetting)
                 Assert.Single(AxWindowsMediaPlayer.Played)
                 Assert.EndsWith("space2.wav|35", AxWindowsMediaPlayer.Played(0))

                 ' Once muted, a further tick must add nothing to Played.
                 main.MuteCheck.Checked = True
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Single(AxWindowsMediaPlayer.Played)
             End Sub)
    End Sub

    <Fact>
    Public Sub AlarmPlaysTheUsersOwnSound()
        OnUi(Sub()
                 ' Only the user's file is configured, so it plays at the volume the reset
                 ' settings give, which the test expects to be 50.
                 Dim main As MainClass = StartBeforeAnEvent(Sub() Settings.UserSoundFileLocationSetting = "/music/bell.mp3")
                 main.SetUserAlarm(5)
                 Assert.Equal({"/music/bell.mp3|50"}, AxWindowsMediaPlayer.Played)
             End Sub)
    End Sub

    <Fact>
    Public Sub LeadTimeBoxSavesANumberAndRefusesText()
        OnUi(Sub()
                 Dim main As MainClass = StartBeforeAnEvent()
                 Click(main.SoundOptionRadio)
                 Assert.True(main.AlarmTimeTextBox.Enabled)
                 main.AlarmTimeTextBox.Text = "5"
                 ' Leaving the box is what commits its text; the five minutes cover the event, so
                 ' one sound is expected.
                 Raise(main.AlarmTimeTextBox, "OnLeave")
                 Assert.Equal(5, Settings.UserAlarmTimeSetting)
                 Assert.Equal("5", main.GetUserAlarmTime)
                 Assert.Single(AxWindowsMediaPlayer.Played)

                 main.AlarmTimeTextBox.Text = "soon"
                 Raise(main.AlarmTimeTextBox, "OnLeave")
                 ' The App timer closes message boxes every 50 ms, so pumping lets it close the
                 ' warning and record its text in Messages.
                 Pump()
                 Assert.Equal({"Please only enter positive numbers or use the selection of pre-set alarm radio buttons"}, Messages)
                 ' Refused text leaves the saved lead time at 5.
                 Assert.Equal(5, Settings.UserAlarmTimeSetting)

                 main.AlarmTimeTextBox.Text = String.Empty
                 Raise(main.AlarmTimeTextBox, "OnLeave")
                 ' An empty box is refilled with the text "A Minute" rather than being refused
                 ' with a message.
                 Assert.Equal("A Minute", main.AlarmTimeTextBox.Text)

                 Click(main.ThirdOptionRadio)
                 Assert.False(main.AlarmTimeTextBox.Enabled)
                 ' A preset radio disables the box, and the time it reports must match the saved
                 ' setting.
                 Assert.Equal(main.GetUserAlarmTime, Settings.UserAlarmTimeSetting.ToString())
             End Sub)
    End Sub

    <Fact>
    Public Sub CandleAlarmSoundsOnceAtACandlesCloseWhenOn()
        ' An empty feed, so any sound in this test can only come from the candle alarm, which
        ' Start leaves on.
        WriteFeed()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 AxWindowsMediaPlayer.Played.Clear()
                 ' 12:15:20 is just past a quarter-hour close; two ticks in the same minute must
                 ' still give one sound.
                 SetUserClock(New TimeSpan(12, 15, 20))
                 Raise(main.AlarmTimer, "OnTick")
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Single(AxWindowsMediaPlayer.Played)

                 ' 12:16:20 is no close, and at 12:30:20 the alarm is switched off, so the count
                 ' stays at one.
                 SetUserClock(New TimeSpan(12, 16, 20))
                 Raise(main.AlarmTimer, "OnTick")
                 SetUserClock(New TimeSpan(12, 30, 20))
                 main.ModeCheck.Checked = False
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Single(AxWindowsMediaPlayer.Played)

                 main.ModeCheck.Checked = True
                 ' The third mode radio sets hourly candles (60), so 12:30 no longer sounds and
                 ' only 13:00:20 adds the second sound.
                 Click(main.ModeThirdRadio)
                 Assert.Equal(60, Settings.CandleAlarmSetting)
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Single(AxWindowsMediaPlayer.Played)
                 SetUserClock(New TimeSpan(13, 0, 20))
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Equal(2, AxWindowsMediaPlayer.Played.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub MarkerMovesWithTheClockAndSoundsOnceAtASessionColumn()
        WriteFeed()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 AxWindowsMediaPlayer.Played.Clear()
                 ' The marker reads the local clock less the user's zone as GMT; the bar starts at 22:00 GMT.
                 Settings.UserTimeZoneSetting = (Date.Now - Date.Today.AddHours(8).AddMinutes(2)).TotalHours
                 ' Two ticks at 08:02 GMT: the marker is expected at x 400, and a single sound,
                 ' default1.wav at volume 100, even though the reset volume elsewhere in these
                 ' tests is 50.
                 Raise(main.MarkerTimer, "OnTick")
                 Raise(main.MarkerTimer, "OnTick")
                 Assert.Equal(New Point(400, 4), main.AlertPicture.Location)
                 Assert.Single(AxWindowsMediaPlayer.Played)
                 Assert.EndsWith("default1.wav|100", AxWindowsMediaPlayer.Played(0))

                 ' At 14:37 GMT the marker is expected at x 466 and no further sound, since no
                 ' session column is reached.
                 Settings.UserTimeZoneSetting = (Date.Now - Date.Today.AddHours(14).AddMinutes(37)).TotalHours
                 Raise(main.MarkerTimer, "OnTick")
                 Assert.Equal(New Point(466, 4), main.AlertPicture.Location)
                 Assert.Single(AxWindowsMediaPlayer.Played)
             End Sub)
    End Sub

    <Fact>
    Public Sub SoundSettingsApplySavesTheChoicesAndCloseDropsThem()
        WriteFeed()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 AxWindowsMediaPlayer.Played.Clear()
                 Dim sounds As SoundSettings = OpenSoundSettings(main)
                 ' While the sound window is open the alarm timer is stopped; Apply restarts it.
                 Assert.False(main.AlarmTimer.Enabled)
                 Click(sounds.WahRadioOne)
                 ' Choosing a sound plays it at once at the current volume.
                 Assert.EndsWith("wah1.wav|50", AxWindowsMediaPlayer.Played.Last())
                 sounds.VolumeSlider.Value = 80
                 sounds.AlarmRepeatBox.Text = "90"
                 ' The label shows the repeat in minutes: 90 seconds divided by 60 gives 1.5.
                 Assert.Equal("Repeat every 1.5 min", sounds.MinutesLabel.Text)
                 sounds.UserFileBox.Text = "/music/bell.mp3"
                 Click(sounds.PlayButton)
                 Assert.Equal("/music/bell.mp3|80", AxWindowsMediaPlayer.Played.Last())
                 Click(sounds.btnApply)
                 Assert.True(sounds.IsDisposed)
                 ' Apply saves volume 80, repeat 90 and sound choice 4, the last expected once a
                 ' user file is set, and the timer interval becomes 90 × 1000 ms.
                 Assert.Equal({80, 90, 4}, {Settings.VolumeSetting, Settings.AlarmRepeatSetting, Settings.ChosenDefaultSoundRdBtnSetting})
                 Assert.Equal("/music/bell.mp3", Settings.UserSoundFileLocationSetting)
                 Assert.Equal(90000, main.AlarmTimer.Interval)
                 Assert.True(main.AlarmTimer.Enabled)

                 sounds = OpenSoundSettings(main)
                 Assert.Equal(80, sounds.VolumeSlider.Value)
                 sounds.VolumeSlider.Value = 10
                 ' Close drops the unsaved volume 10, keeps the saved 80 and still restarts the
                 ' timer.
                 Click(sounds.CloseButton)
                 Assert.True(sounds.IsDisposed)
                 Assert.Equal(80, Settings.VolumeSetting)
                 Assert.True(main.AlarmTimer.Enabled)
             End Sub)
    End Sub

    ''' <summary>
    ''' Clicking the picture opens the window, the newest SoundSettings in OpenForms is taken, and
    ''' Activated is raised as showing it would, before its controls are read.
    ''' </summary>
    Private Shared Function OpenSoundSettings(ByVal main As MainClass) As SoundSettings
        Click(main.SoundPicture)
        Dim sounds As SoundSettings = Application.OpenForms.OfType(Of SoundSettings)().Last()
        Raise(sounds, "OnActivated")
        Return sounds
    End Function

    <Fact>
    Public Sub WelcomeSoundPlaysOnlyWhenSoundAlertsAreOn()
        WriteFeed()
        OnUi(Sub()
                 ' The test writes the EnableSoundAlerts value under this key, then starts the
                 ' program afresh after each change.
                 Using productKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\FX News alert")
                     productKey.SetValue("EnableSoundAlerts", "1")
                     Assert.NotNull(WelcomeSound(Start()))
                     productKey.SetValue("EnableSoundAlerts", "0")
                     Assert.Null(WelcomeSound(Start()))
                 End Using
             End Sub)
    End Sub

    Private Shared Function WelcomeSound(ByVal main As MainClass) As Media.SoundPlayer
        ' Reads two private fields by name; if either is renamed, GetField returns Nothing and the
        ' call fails with a NullReferenceException rather than a clear assertion.
        Dim loader As Object = GetType(MainClass).GetField("_newsLoader", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(main)
        Return CType(loader.GetType().GetField("m_welcomeSound", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(loader), Media.SoundPlayer)
    End Function
End Class
