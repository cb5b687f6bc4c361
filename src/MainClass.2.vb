' Holds the main window's controls and the logic that loads the event data, fills its two grids
' and runs the alarm. On load, the window rebuilds its helper objects, places the checkbox arrays,
' fills the grids through LoadAndDisplayData and InitializeView, and starts the timers. The grids
' draw on one shared event store: LevelsGrid shows the selected week range, and NewsGrid holds
' today's coming events as copied rows. On each AlarmTimer tick, TriggerAlarm reads the event time
' from NewsGrid's first row to count down and fire the sound and mail, so any change to that
' grid's rows or column order changes what the alarm tracks.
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
    Friend WithEvents SoundPicture As PictureBox
    Friend WithEvents RefreshIntervalCombo As ComboBox
    Friend WithEvents DeleteEventPicture As PictureBox
    Friend WithEvents RefreshPicture As PictureBox
    Friend WithEvents AlarmSettingsPicture As PictureBox
    Friend WithEvents NewsWebBrowser As WebBrowser
    Friend WithEvents ChartPanel As Panel
    Friend WithEvents CurrencyEurCheck As CheckBox
    Friend WithEvents CurrencyUsdCheck As CheckBox
    Friend WithEvents CurrencyChfCheck As CheckBox
    Friend WithEvents CurrencyJpyCheck As CheckBox
    Friend WithEvents CurrencyGbpCheck As CheckBox
    Friend WithEvents CurrencySummaryCheck As CheckBox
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
    Friend WithEvents ImpactSummaryCheck As CheckBox
    Friend WithEvents SoundIconPicture As PictureBox
    Friend WithEvents FilterCloseLabel As Label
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
    Friend WithEvents MarkerTimer As System.Windows.Forms.Timer
    Friend WithEvents AlarmBackPicture As PictureBox
    Friend WithEvents AlarmDigitLabel As Label
    Friend WithEvents AlarmDotPicture As PictureBox
    Friend WithEvents AlarmGroupBox As GroupBox
    Friend WithEvents AlarmTextLabel As Label
    Friend WithEvents BannerPicture As PictureBox
    Friend WithEvents BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents BottomBorderPicture As PictureBox
    Friend WithEvents ExitPicture As PictureBox
    Friend WithEvents ClearButton As Button
    Friend WithEvents ClockBackPicture As PictureBox
    Friend WithEvents ClockLabel As Label
    Friend WithEvents BannerTimer As System.Windows.Forms.Timer
    Friend WithEvents FirstCaptionLabel As Label
    Friend WithEvents FirstValueLabel As Label
    Friend WithEvents HomePicture As PictureBox
    Friend WithEvents GoldLinePicture As PictureBox
    Friend WithEvents InfoPicture As PictureBox
    Friend WithEvents LeftBorderPicture As PictureBox
    Friend WithEvents LegendFirstBox As PictureBox
    Friend WithEvents LegendFirstLabel As Label
    Friend WithEvents LegendGroupBox As GroupBox
    Friend WithEvents LegendSecondBox As PictureBox
    Friend WithEvents LegendSecondLabel As Label
    Friend WithEvents LegendThirdBox As PictureBox
    Friend WithEvents LegendThirdLabel As Label
    Friend WithEvents LevelsFirstRadio As RadioButton
    Friend WithEvents LevelsGrid As DataGridView
    Friend WithEvents LevelsGroupBox As GroupBox
    Friend WithEvents LevelsSecondRadio As RadioButton
    Friend WithEvents LevelsThirdRadio As RadioButton
    Friend WithEvents LimeLinePicture As PictureBox
    Friend WithEvents MainGroupBox As GroupBox
    Friend WithEvents MainToolTip As ToolTip
    Friend WithEvents FilterPanelPicture As PictureBox
    Friend WithEvents ModeCheck As CheckBox
    Friend WithEvents ModeFirstRadio As RadioButton
    Friend WithEvents ModeGroupBox As GroupBox
    Friend WithEvents ModeSecondRadio As RadioButton
    Friend WithEvents ModeThirdRadio As RadioButton
    Friend WithEvents NewsGrid As DataGridView
    Friend WithEvents MinimizePicture As PictureBox
    Friend WithEvents RightBorderPicture As PictureBox
    Friend WithEvents SecondCaptionLabel As Label
    Friend WithEvents SecondValueLabel As Label
    Friend WithEvents SeparatorPicture As PictureBox
    Friend WithEvents MuteCheck As CheckBox
    Friend WithEvents SettingsGroupBox As GroupBox
    Friend WithEvents SliderValueLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents TitleLabel As Label
    Friend WithEvents TitlePicture As PictureBox
    Friend WithEvents ToolButton As Button
    Friend WithEvents TopBarPicture As PictureBox
    Friend WithEvents TopBorderPicture As PictureBox
    Friend WithEvents SavePicture As PictureBox
    Friend WithEvents AlarmTimer As System.Windows.Forms.Timer
    Friend WithEvents VersionLabel As Label

#End Region

#Region " Properties "

    ''' <summary>
    ''' Starts from the base window parameters, sets two style bits and then clears a third with a
    ''' bitwise And Not, so the cleared bit is off whatever the base or the first step left in it.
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
            ' Gives the same minute threshold that TriggerAlarm compares against, as text.
            Return CStr(_alarmThresholdMinutes)
        End Get
    End Property

    Public ReadOnly Property GetNumberOfEventsAtSameTime() As Integer
        Get
            Return _sameTimeEventCount
        End Get
    End Property

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Needs both arrays to be allocated first, with at least 9 and 4 slots. The load handler
    ''' creates them just before calling this. The slot order fixes which index means which currency
    ''' or impact for any code that walks the arrays.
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

    ''' <summary>
    ''' Makes what the fields and handlers need, shows the data and starts the timers. The window goes
    ''' back where it was dragged to last.
    ''' </summary>
    Private Sub MainClass_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' An empty stored point, meaning (0, 0), counts as never saved, and the form keeps its
        ' default start position.
        If Not My.Settings.FormLocationSetting.IsEmpty Then
            StartPosition = FormStartPosition.Manual
            Location = My.Settings.FormLocationSetting
        End If
        ' VB array bounds are upper indexes, so these give 9 and 4 slots, matching indexes 0–8 and
        ' 0–3 above.
        m_currencyCheckBoxArray = New CheckBox(8) {}
        m_impactCheckBoxArray = New CheckBox(3) {}
        InitializeCheckBoxArrays()
        _filterSettings = New FilterSettings()
        ' The filter settings must exist before this line, because the store is built around them.
        _eventFeed = New DataStore(_filterSettings)
        _soundSettings = New SoundSettings()
        _alertMailer = New AlertMailer()
        _soundAlertScheduler = New SoundAlertScheduler()
        _newsLoader = New NewsLoader()
        ' The alarm settings go into the controls before the first load, so the grids and the
        ' threshold start from the saved values.
        ApplyAlarmSettingsToControls()
        LoadAndDisplayData()
        ShowSlideshowImage()
        CheckForUpdates()
        AlarmTimer.Start()
        MarkerTimer.Start()
        ' Set only after every step above has run, including the first data load and timer start.
        _formReady = True
    End Sub

    ''' <summary>
    ''' Fills the week grid as the checked week radio asks and today's grid with the events still to
    ''' come, and shows the week's count.
    ''' </summary>
    Private Sub InitializeView()
        ' Raises the matching radio's click handler directly, so the week grid is filled as if the
        ' user had clicked the checked range. The all-week view is the fallback when neither other
        ' radio is checked.
        If LevelsSecondRadio.Checked Then
            OnTodayClick(LevelsSecondRadio, EventArgs.Empty)
        ElseIf LevelsThirdRadio.Checked Then
            OnTomorrowClick(LevelsThirdRadio, EventArgs.Empty)
        Else
            OnAllWeekClick(LevelsFirstRadio, EventArgs.Empty)
        End If
        ' Today's events are copied in rather than bound, so that a removed row leaves the grid.
        Dim comingEvents As DataTable = _eventFeed.LoadTodaysComingEvents()
        ' Rows are cleared before columns, and the columns are rebuilt from the table each time,
        ' so the grid's shape always follows what LoadTodaysComingEvents returns.
        NewsGrid.Rows.Clear()
        NewsGrid.Columns.Clear()
        For Each column As DataColumn In comingEvents.Columns
            NewsGrid.Columns.Add(column.ColumnName, column.ColumnName)
        Next
        ' The table must have at least seven columns. Index 6 stays hidden but is still read:
        ' TriggerAlarm converts that cell to a date to count the minutes to the event.
        NewsGrid.Columns(6).Visible = False
        For Each comingEvent As DataRow In comingEvents.Rows
            NewsGrid.Rows.Add(comingEvent.ItemArray)
        Next
        ' Counts the rows the store returns for the week view. The count is not taken from
        ' LevelsGrid.
        FirstValueLabel.Text = _eventFeed.LoadFxStreetNewsFeedDataToGrid.Rows.Count.ToString
        ShowActiveState()
    End Sub

    ''' <summary>
    ''' Every column is sized to its content except index 3, which takes the remaining width, so the
    ''' grid needs at least four columns.
    ''' </summary>
    Private Sub StyleMainGrid()
        LevelsGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        LevelsGrid.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ColorRowsByStatus(LevelsGrid)
    End Sub

    ''' <summary>
    ''' Colours the rows by impact, then sets them back to white with today's leading same-time
    ''' events highlighted, and shows today's count.
    ''' </summary>
    Private Sub ShowActiveState()
        ColorRowsByStatus(NewsGrid)
        ResetRowColors(NewsGrid)
        ' RowCount is read after any removal, so the label tracks the rows left in the grid.
        SecondValueLabel.Text = NewsGrid.RowCount.ToString
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed. If that is row 0, TriggerAlarm's countdown moves on
    ''' to the next row at its next tick.
    ''' </summary>
    Private Sub RemoveEvent()
        If NewsGrid.SelectedRows.Count > 0 Then
            NewsGrid.Rows.RemoveAt(NewsGrid.SelectedRows(0).Index)
            ShowActiveState()
        End If
    End Sub

    ''' <summary>
    ''' Plays the chosen alarm sound at the chosen volume, unless the alarm is muted.
    ''' </summary>
    Private Sub PlayAlarmSound()
        If MuteCheck.Checked Then Return
        ' "N/A" marks that no user file was chosen. The default sound is then looked up from the
        ' saved radio choice.
        Dim soundFile As String = My.Settings.UserSoundFileLocationSetting
        If soundFile = "N/A" Then soundFile = _soundSettings.GetDefaultSoundLocRadioBtn(My.Settings.ChosenDefaultSoundRdBtnSetting)
        _soundSettings.PlaySoundWithMediaPlayer(soundFile, My.Settings.VolumeSetting)
    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The store must be reloaded before InitializeView, which reads both grids' contents and
    ''' counts from it.
    ''' </summary>
    Public Sub LoadAndDisplayData()
        _eventFeed.LoadData()
        InitializeView()
    End Sub

    ''' <summary>
    ''' Sounds once at the close of each candle of CandleAlarmSetting minutes while the candle alarm
    ''' is on, shows the minutes left to the next event, and within the lead time sounds the alarm and
    ''' mails the event.
    ''' </summary>
    Public Sub TriggerAlarm() Handles AlarmTimer.Tick
        Dim userNow As Date = DataStore.UserTime(Date.UtcNow)
        ' Cuts the user's local time down to the whole minute: 14:37:42 becomes 14:37. This is the
        ' value the candle check and its repeat guard work on.
        Dim thisMinute As Date = userNow.Date.AddMinutes(Math.Floor(userNow.TimeOfDay.TotalMinutes))
        Dim candleMinutes As Integer = My.Settings.CandleAlarmSetting
        ' With a 15-minute candle, 14:45 is 885 minutes into the day, and 885 Mod 15 = 0, so the
        ' alarm sounds. AndAlso stops the chain when candleMinutes is 0, so Mod never divides by
        ' zero. Comparing with _lastCandleClose keeps later ticks in the same minute from sounding
        ' again.
        If ModeCheck.Checked AndAlso candleMinutes > 0 AndAlso thisMinute <> _lastCandleClose AndAlso _
           CInt(thisMinute.TimeOfDay.TotalMinutes) Mod candleMinutes = 0 Then
            _lastCandleClose = thisMinute
            PlayAlarmSound()
        End If
        ' With no coming events left, the countdown label keeps its last text and no event alarm
        ' fires.
        If NewsGrid.RowCount = 0 Then Return
        ' The event time in hidden column 6 of the first row, minus now and rounded up. For an
        ' event at 15:00 at 14:37:42, that is 22.3 minutes, which becomes 23. Up to a minute after
        ' the event, Ceiling gives 0, so the event still counts as due.
        Dim minutesLeft As Integer = CInt(Math.Ceiling((CDate(NewsGrid(6, 0).Value) - userNow).TotalMinutes))
        AlarmDigitLabel.Text = minutesLeft.ToString
        ' On each tick while the count is between 0 and the threshold inclusive, the sound plays
        ' and the mail is sent again. Once the count goes negative, both stop.
        If minutesLeft >= 0 AndAlso minutesLeft <= _alarmThresholdMinutes Then
            PlayAlarmSound()
            SendAlertMail()
        End If
    End Sub

#End Region

End Class
