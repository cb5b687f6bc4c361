' Shows event and news tables in two grids, colours their rows, and runs the window's buttons,
' hover images, filter panel and alarm options. The grid loaders bind a table to LevelsGrid and
' then hand styling to StyleMainGrid. ResetRowColors turns rows white and, for NewsGrid, calls
' HighlightFirstRow, which also sets _sameTimeEventCount. Dragging the borderless window shares
' _isDragging and _dragOffset across the mouse down, move and up handlers, and each move stores
' the location in My.Settings. Alarm choices go from My.Settings into the controls in
' ApplyAlarmSettingsToControls, and from the radio buttons or text box back through SetUserAlarm.
Partial Public Class MainClass
    Inherits System.Windows.Forms.Form


#Region "Functions"
    ' coloring
    Private Sub ResetRowColors(ByVal grid As DataGridView)
        ' Any failure while colouring is shown in a message box rather than passed to the caller,
        ' so a bad grid never stops the event that asked for the reset.
        Try
            ' Only BackColor is reset here. ForeColor keeps whatever value an earlier pass set.
            For i As Integer = 0 To grid.Rows.Count - 1
                grid.Rows(i).DefaultCellStyle.BackColor = Color.White
            Next
            'highlight the first row - latest record
            If grid Is NewsGrid Then HighlightFirstRow(grid)
        Catch ex As Exception
            MsgBox("Error in highlighting data grid view: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts and highlights the run of leading rows whose column 2 timestamp equals row 0's,
    ''' stopping at the first different value. Timestamps are compared as strings. For example,
    ''' 08:30, 08:30, 10:00 makes rows 0 and 1 green and leaves _sameTimeEventCount at 2.
    ''' </summary>
    Private Sub HighlightFirstRow(ByVal grid As DataGridView)
        ' Reset first so the count covers only the rows matched on this pass. An empty grid leaves
        ' it at 0.
        _sameTimeEventCount = 0
        Dim rowPairCount As Integer
        If NewsGrid.RowCount > 0 Then
            grid.ClearSelection()
            ' Row 0 is the reference value, so row 0 always matches and is always coloured when
            ' the grid has rows.
            Dim matchTimeStamp As String = grid.Item(2, 0).Value
            Dim rowPairTimeStamp As String
            rowPairCount = grid.RowCount - 1
            For i As Integer = 0 To rowPairCount
                'get pair timestamp
                rowPairTimeStamp = grid.Item(2, i).Value
                If rowPairTimeStamp = matchTimeStamp Then
                    grid.Rows(i).DefaultCellStyle.BackColor = Color.LawnGreen
                    grid.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    _sameTimeEventCount += 1
                Else
                    ' Leaving at the first row that differs means later rows with the same
                    ' timestamp are neither coloured nor counted.
                    Return
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The impact column differs per grid: column 4 in LevelsGrid and column 3 in
    ''' NewsGrid. For any other grid, value stays empty and no row is coloured. Rows whose
    ''' value is not exactly High, Medium or Low keep their current colour.
    ''' </summary>
    Private Sub ColorRowsByStatus(ByVal grid As DataGridView)
        Dim value As String = String.Empty
        Dim rowCount As Integer = grid.Rows.Count

        ' Clearing the selection stops a selected row's selection colour from hiding the colour
        ' set below.
        grid.ClearSelection()
        For i As Integer = 0 To rowCount - 1
            If grid Is LevelsGrid Then
                value = grid.Item(4, i).Value
            End If
            If grid Is NewsGrid Then
                value = grid.Item(3, i).Value
            End If
            ' Values are compared case-sensitively, so "high" or "High " would leave the row's
            ' colour unchanged.
            Select Case value
                Case "High"
                    grid.Rows(i).DefaultCellStyle.BackColor = Color.Red
                Case "Medium"
                    grid.Rows(i).DefaultCellStyle.BackColor = Color.Orange
                Case "Low"
                    grid.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
            End Select
        Next
    End Sub

#End Region
#Region "Events"
    ' Main Form Buttons
    Private Sub OnAllWeekClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelsFirstRadio.Click
        Try
            ' Unbinding first clears the rows from the previous source. If the new table is empty,
            ' the grid stays empty and StyleMainGrid is not called.
            LevelsGrid.DataSource = Nothing
            ' The loader property is read twice: once here to check the row count, and again on
            ' the next line to bind.
            If _eventFeed.LoadFxStreetNewsFeedDataToGrid.Rows.Count > 0 Then
                LevelsGrid.DataSource = _eventFeed.LoadFxStreetNewsFeedDataToGrid
                StyleMainGrid()
            End If
        Catch ex As Exception
            MsgBox("Error loading data from Forex Factory to grid view: " & ex.Message)
        End Try
    End Sub

    Private Sub OnTodayClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelsSecondRadio.Click
        Try
            LevelsGrid.DataSource = Nothing
            ' Follows the same unbind, check, bind and style order as the first loader, but uses a
            ' different feed property.
            If _eventFeed.LoadAmFxNewsFeedDataToGrid.Rows.Count > 0 Then
                LevelsGrid.DataSource = _eventFeed.LoadAmFxNewsFeedDataToGrid
                StyleMainGrid()
            End If
        Catch ex As Exception
            MsgBox("Error loading data from AmeriTrade to grid view: " & ex.Message)
        End Try
    End Sub

    Private Sub OnTomorrowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelsThirdRadio.Click
        Try
            LevelsGrid.DataSource = Nothing
            ' Follows the same pattern again. Any exception from the load or from StyleMainGrid
            ' ends in the message box below.
            If _eventFeed.LoadMyCalDataToGrid.Rows.Count > 0 Then
                LevelsGrid.DataSource = _eventFeed.LoadMyCalDataToGrid
                StyleMainGrid()
            End If
        Catch ex As Exception
            MsgBox("Error loading data from MyCal to grid view: " & ex.Message)
        End Try
    End Sub

    Private Sub OnHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoPicture.Click
        Dim h As New DefaultBrowserLauncher
        ' Opens a fixed calendar page in the default browser. The launcher is a local object that
        ' is not kept after this call.
        h.Open("http://www.forexfactory.com/calendar.php?view=trading")
        h = Nothing
    End Sub

    Private Sub OnFormMouseDown(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, TopBarPicture.MouseDown
        Try
            ' Only the left button starts a drag. _dragOffset records where, inside the control,
            ' the press happened.
            If e.Button = MouseButtons.Left Then
                _isDragging = True
                _dragOffset = e.Location
            End If
        Catch ex As Exception
            MsgBox("Error allowing form mouse down: " & ex.Message)
        End Try
    End Sub

    Private Sub OnFormMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, TopBarPicture.MouseUp
        ' Releasing the left button ends the drag. Other buttons do not change the flag.
        If e.Button = MouseButtons.Left Then _isDragging = False
    End Sub
    Private Sub OnFormMouseMove(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, TopBarPicture.MouseMove
        Try
            If _isDragging Then
                ' Moves the window by how far the pointer has moved from its press point. For
                ' example, a press at (10,5) followed by the pointer at (14,8) shifts Location by
                ' (4,3). Because the window moves with the pointer, the offset stays correct
                ' throughout the drag.
                Location = New Point(Location + (e.Location - _dragOffset))
                ' The location is stored on every move, but it is only written to disk when
                ' My.Settings.Save runs in SaveSettingsAndClose.
                My.Settings.FormLocationSetting = Location
            End If
        Catch ex As Exception
            MsgBox("Error allowing form mouse move: " & ex.Message)
        End Try
    End Sub

    Private Sub OnLowerPanelToggleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeparatorPicture.Click
        ' Expanding moves the lower controls down by 234 pixels (356 to 590, 363 to 597, 416 to
        ' 648). The bottom border and the window height both grow by 232 (435 to 667, 436 to 668),
        ' and the width stays 864.
        If LevelsGroupBox.Visible = False Then
            LevelsGroupBox.Visible = True
            HomePicture.Location = New Point(12, 590)
            SavePicture.Location = New Point(806, 597)
            BottomBorderPicture.Location = New Point(0, 667)
            VersionLabel.Location = New Point(612, 648)
            Size = New System.Drawing.Size(864, 668)
            SeparatorPicture.Image = ImageResources.GetBitmap04()
        Else
            ' HideLowerPanel holds the reverse coordinates. Any change to the layout here must be
            ' mirrored there.
            HideLowerPanel()
        End If
    End Sub
    ''' <summary>
    ''' Also called by ReturnToHomeWindow, so the window always comes back with the lower panel
    ''' collapsed.
    ''' </summary>
    Private Sub HideLowerPanel()
        LevelsGroupBox.Visible = False
        HomePicture.Location = New Point(12, 356)
        SavePicture.Location = New Point(806, 363)
        BottomBorderPicture.Location = New Point(0, 435)
        VersionLabel.Location = New Point(612, 416)
        Size = New System.Drawing.Size(864, 436)
        SeparatorPicture.Image = ImageResources.GetBitmap11()
    End Sub

    Private Sub CheckForUpdates()
        Dim _updates As New StartupValidator
        ' The update form is opened only when IsLicensed returns False. Otherwise nothing is
        ' shown.
        Dim updateAvailable As Boolean = _updates.IsLicensed()
        If updateAvailable = False Then
            Dim MyForm As New UpdateForm
            MyForm.Show()
        End If
    End Sub
    'images 
    Private Sub ShowSlideshowImage()
        'Ensure we found any images
        If _newsLoader.LogoImages IsNot Nothing Then
            ' The first image is shown at once. The timer is started only when there is more than
            ' one image, so a single image never rotates.
            BannerPicture.Image = _newsLoader.LogoImages(0)
            If _newsLoader.LastLogoIndex > 0 Then
                BannerTimer.Enabled = True
            End If
            BannerPicture.Visible = True
        End If
    End Sub

    Private Sub OnSlideshowTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerTimer.Tick
        ' The index runs from 0 through LastLogoIndex inclusive. On the tick after that it is
        ' reset without changing the image, so wrapping takes one extra tick. With LastLogoIndex 2
        ' the ticks show 0, 1, 2, then pause, then 0.
        If _newsLoader.LogoIndex > _newsLoader.LastLogoIndex Then
            ' Resetting the index does not change the image, so the last image stays on screen for
            ' one more tick.
            _newsLoader.LogoIndex = 0
        Else
            BannerPicture.Image = _newsLoader.LogoImages(_newsLoader.LogoIndex)
            _newsLoader.LogoIndex += 1
        End If
    End Sub

    Private Sub OnBannerClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerPicture.Click
        Dim myHyperLink As New DefaultBrowserLauncher
        ' With several images the article on screen is the one whose image the banner shows: the
        ' index is 0 both before the first tick and on the pause after the last image.
        If _newsLoader.LastLogoIndex > 0 Then
            ' Looks up the link by finding the displayed image's position in LogoImages, so the
            ' link always matches the picture on screen whatever value LogoIndex holds.
            myHyperLink.Open(_newsLoader.LogoLinks(Array.IndexOf(_newsLoader.LogoImages, BannerPicture.Image)))
        Else
            ' With one image the timer is never started by ShowSlideshowImage, so the index is not
            ' advanced by the tick handler.
            myHyperLink.Open(_newsLoader.LogoLinks(_newsLoader.LogoIndex))
        End If
    End Sub

    'Form Exit and Settings
    Private Sub OnSaveButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePicture.Click
        SaveSettingsAndClose()
    End Sub

    Private Sub OnExitHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitPicture.MouseEnter
        ' Each hover pair swaps in one bitmap on enter and restores the other on leave. The leave
        ' image is the one the control shows at rest.
        ExitPicture.Image = ImageResources.GetBitmap16()
    End Sub

    Private Sub OnExitHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitPicture.MouseLeave
        ExitPicture.Image = ImageResources.GetBitmap15()
    End Sub

    Private Sub OnMinimizeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimizePicture.Click
        ' Minimising is done through WindowState because the borderless window has no caption
        ' buttons of its own.
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub OnMinimizeHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimizePicture.MouseEnter
        MinimizePicture.Image = ImageResources.GetBitmap18()
    End Sub

    Private Sub OnMinimizeHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimizePicture.MouseLeave
        MinimizePicture.Image = ImageResources.GetBitmap17()
    End Sub

    Private Sub OnSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsPicture.Click
        ' A new SettingsForm is created on each click and shown modelessly, so repeated clicks
        ' open separate windows. OnAboutClick, by contrast, reuses the default UpdateForm
        ' instance.
        Dim frmSettings As New SettingsForm
        frmSettings.Show()
    End Sub

#Region "Wave and Alarm button events"
    Private Sub OnSoundHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundPicture.MouseEnter
        SoundPicture.Image = ImageResources.GetBitmap31()
    End Sub

    Private Sub OnSoundHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundPicture.MouseLeave
        SoundPicture.Image = ImageResources.GetBitmap30()
    End Sub

    Private Sub OnSoundClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundPicture.Click
        ' A sound that is still playing is stopped before the sound form opens. This handler
        ' builds a new SoundSettings instance, while OnAlarmSettingsClick shows the default
        ' instance.
        If _soundSettings.MediaPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then _
            _soundSettings.StopUserSound()
        Dim MySound As New SoundSettings
        MySound.Show()
    End Sub

    Private Sub OnAlarmSettingsHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmSettingsPicture.MouseEnter
        AlarmSettingsPicture.Image = ImageResources.GetBitmap33()
    End Sub

    Private Sub OnAlarmSettingsHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmSettingsPicture.MouseLeave
        AlarmSettingsPicture.Image = ImageResources.GetBitmap32()
    End Sub

    Private Sub OnFilterPanelOpenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterPanelPicture.Click
        ' Opening the panel calls SaveState. Closing it through the label calls LoadSavedState,
        ' and applying it calls RestoreSettings after the reload.
        ChartPanel.Visible = True
        _filterSettings.SaveState()
    End Sub

    Private Sub OnFilterHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterPanelPicture.MouseEnter
        FilterPanelPicture.Image = ImageResources.GetBitmap29()
    End Sub

    Private Sub OnFilterHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterPanelPicture.MouseLeave
        FilterPanelPicture.Image = ImageResources.GetBitmap28()
    End Sub

    Private Sub OnFilterPanelCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterCloseLabel.Click
        ' Closing without applying hides the panel and calls LoadSavedState. No data is reloaded.
        ChartPanel.Visible = False
        _filterSettings.LoadSavedState()
    End Sub
#End Region
    Private Sub OnHomeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomePicture.Click
        ReturnToHomeWindow()
    End Sub
    Private Sub ReturnToHomeWindow()
        HideLowerPanel()
        Hide()
        ' The window is hidden rather than closed, so its grids and fields are still in place when
        ' it is shown again. FXNewsSites is shown through its default form instance.
        My.Forms.FXNewsSites.Show()
    End Sub
    Private Sub OnSettingsHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsPicture.MouseEnter
        SettingsPicture.Image = ImageResources.GetBitmap35()
    End Sub
    Private Sub OnSettingsHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsPicture.MouseLeave
        SettingsPicture.Image = ImageResources.GetBitmap34()
    End Sub
    Private Sub OnAboutClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitlePicture.Click
        ' Uses the default UpdateForm instance, so repeated clicks show the same window.
        My.Forms.UpdateForm.Show()
    End Sub

    Private Sub OnHelpHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoPicture.MouseEnter
        InfoPicture.Image = ImageResources.GetBitmap27()
    End Sub

    Private Sub OnHelpHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoPicture.MouseLeave
        InfoPicture.Image = ImageResources.GetBitmap26()
    End Sub

#Region "Menu Item Events"
    ' candle
    Private Sub SendAlertMail()
        Try
            ' Sends row 0 of NewsGrid as column 2 and column 1 on separate lines, and
            ' fails into the catch when the grid is empty.
            Dim candleInfo As String = NewsGrid.Item(2, 0).Value + ControlChars.NewLine + _
                                       NewsGrid.Item(1, 0).Value
            _alertMailer.SendAlert(candleInfo)
        Catch ex As Exception
            MsgBox("Error sending email with candle info: " & ex.Message)
        End Try
    End Sub

    Public Sub SetUserEmail(ByVal userEmail As String)
        ' Public so other forms can pass in the address. It is forwarded unchanged to the mailer.
        _alertMailer.SetRecipients(userEmail)
    End Sub

#End Region
#Region "menu item events"
    ''' <summary>
    ''' These filter handlers use Click rather than CheckedChanged, so setting Checked from code
    ''' does not run them.
    ''' </summary>
    Private Sub OnAllCurrenciesCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrencySummaryCheck.Click
        If CurrencySummaryCheck.Checked Then
            _filterSettings.CheckAllCurrencies()
        Else
            _filterSettings.UncheckAllCurrencies()
        End If
    End Sub
    Private Sub OnCurrencyCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrencyUsdCheck.Click, CurrencyEurCheck.Click, CurrencyGbpCheck.Click, CurrencyJpyCheck.Click, CurrencyChfCheck.Click, CurrencyAudCheck.Click, CurrencyCadCheck.Click, CurrencyNzdCheck.Click, CurrencySekCheck.Click
        Dim filterCheck As CheckBox = CType(sender, CheckBox)
        ' The filter key is the control's Name with its first six characters removed.
        ' SetCurrencyChecked must accept keys in that form, and renaming a checkbox changes its
        ' key.
        Dim filterKey As String = filterCheck.Name.Substring(6)
        _filterSettings.SetCurrencyChecked(filterKey, filterCheck.Checked)
    End Sub

    Private Sub OnAllImpactsCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpactSummaryCheck.Click
        If ImpactSummaryCheck.Checked Then
            _filterSettings.CheckAllImpacts()
        Else
            _filterSettings.UncheckAllImpacts()
        End If
    End Sub
    Private Sub OnImpactCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpactHighCheck.Click, ImpactMediumCheck.Click, ImpactLowCheck.Click, ImpactHolidayCheck.Click
        Dim filterCheck As CheckBox = CType(sender, CheckBox)
        ' The impact boxes use the same rule: the Name minus its first six characters is passed to
        ' SetImpactChecked.
        Dim filterKey As String = filterCheck.Name.Substring(6)
        _filterSettings.SetImpactChecked(filterKey, filterCheck.Checked)
    End Sub
    Private Sub OnFilterApplyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitButton.Click
        ' The data is reloaded first and RestoreSettings is called afterwards. Then the panel is
        ' hidden.
        LoadAndDisplayData()
        _filterSettings.RestoreSettings()
        ChartPanel.Visible = False
    End Sub
    Private Sub OnAlarmSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmSettingsPicture.Click
        Try
            My.Forms.SoundSettings.Show()
        Catch ex As Exception
            MsgBox("Error dislaying alarm setting form: " & ex.Message)
        End Try
    End Sub
#End Region

    Private Sub OnHomeHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomePicture.MouseEnter
        HomePicture.Image = ImageResources.GetBitmap13()
    End Sub

    Private Sub OnHomeHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomePicture.MouseLeave
        HomePicture.Image = ImageResources.GetBitmap14()
    End Sub
    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitPicture.Click
        SaveSettingsAndClose()
    End Sub
    Private Sub SaveSettingsAndClose()
        Try
            ' Settings are saved before Close. If Save throws, the window stays open and a message
            ' is shown.
            My.Settings.Save()
            Close()
        Catch ex As Exception
            MsgBox("Error saving settings: " & ex.Message)
        End Try
    End Sub
    Private Sub ApplyAlarmSettingsToControls()
        Try
            ' ModeCheck starts checked. Only a stored value of 0 unchecks it and disables the
            ' three mode radios. Any value other than 0, 15, 30 or 60 leaves the radios as they
            ' are.
            ModeCheck.Checked = True
            Select Case My.Settings.CandleAlarmSetting
                Case 0
                    ModeFirstRadio.Enabled = False
                    ModeSecondRadio.Enabled = False
                    ModeThirdRadio.Enabled = False
                    ModeCheck.Checked = False
                Case 15
                    ModeFirstRadio.Checked = True
                Case 30
                    ModeSecondRadio.Checked = True
                Case 60
                    ModeThirdRadio.Checked = True
            End Select
            ' Preset minutes map to fixed radios: 1 to First, 2 to Fifth, 5 to Fourth, 15 to Third
            ' and 30 to Second. Any other value is shown as a raw number with the custom radio
            ' selected and the text box enabled for editing.
            Select Case My.Settings.UserAlarmTimeSetting
                Case 1
                    AlarmTimeTextBox.Text = "A Minute"
                    FirstOptionRadio.Checked = True
                Case 2
                    AlarmTimeTextBox.Text = "2 Minutes"
                    FifthOptionRadio.Checked = True
                Case 5
                    AlarmTimeTextBox.Text = "5 Minutes"
                    FourthOptionRadio.Checked = True
                Case 15
                    AlarmTimeTextBox.Text = "15 Minutes"
                    ThirdOptionRadio.Checked = True
                Case 30
                    AlarmTimeTextBox.Text = "30 Minutes"
                    SecondOptionRadio.Checked = True
                Case Else
                    AlarmTimeTextBox.Text = My.Settings.UserAlarmTimeSetting.ToString
                    SoundOptionRadio.Checked = True
                    AlarmTimeTextBox.Enabled = True
            End Select
            ' The threshold always takes the stored minutes, including custom values.
            _alarmThresholdMinutes = My.Settings.UserAlarmTimeSetting
            ' The repeat setting is in seconds, so 30 becomes 30000 ms. A value below 1 makes
            ' Timer.Interval throw, which ends in the message box.
            AlarmTimer.Interval = My.Settings.AlarmRepeatSetting * 1000
        Catch ex As Exception
            MsgBox("Error setting default alarm settings: " & ex.Message)
        End Try
    End Sub
    Private Sub OnCandleAlarm15Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeFirstRadio.Click
        ' Saving is guarded by _formReady, so clicks that arrive before the form is ready do not
        ' change the stored setting.
        If _formReady Then My.Settings.CandleAlarmSetting = 15
    End Sub

    Private Sub OnCandleAlarm30Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeSecondRadio.Click
        My.Settings.CandleAlarmSetting = 30
    End Sub

    Private Sub OnCandleAlarm60Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeThirdRadio.Click
        My.Settings.CandleAlarmSetting = 60
    End Sub

    Private Sub OnAlarmRadioClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstOptionRadio.Click, FifthOptionRadio.Click, FourthOptionRadio.Click, ThirdOptionRadio.Click, SecondOptionRadio.Click
        Dim lastChars, alarmTimeInt As Integer

        Dim setting As RadioButton = CType(sender, RadioButton)

        ' The minutes are taken as the two characters that start five from the end of the radio's
        ' Name. They are assigned to an Integer by implicit conversion, which has no Try around
        ' it, and the value defaults to 1 when the Name is empty.
        lastChars = Len(setting.Name)
        alarmTimeInt = 1
        If setting.Name <> String.Empty Then
            alarmTimeInt = setting.Name.Substring(lastChars - 5, 2)
        End If
        ' Picking a preset locks the custom text box again, because only the custom radio enables
        ' it.
        AlarmTimeTextBox.Enabled = False
        SetUserAlarm(alarmTimeInt)
    End Sub

    ''' <summary>
    ''' Public so other forms can set the minutes. The field, the text box and the setting are all
    ''' updated before TriggerAlarm runs, so anything it reads from them already holds the new
    ''' value.
    ''' </summary>
    Public Sub SetUserAlarm(ByVal userMinutes As Integer)
        Try
            _alarmThresholdMinutes = userMinutes
            AlarmTimeTextBox.Text = userMinutes.ToString
            My.Settings.UserAlarmTimeSetting = userMinutes
            TriggerAlarm()
        Catch ex As Exception
            MsgBox("Error setting user alarm times: " & ex.Message)
        End Try
    End Sub
    Private Sub OnCustomAlarmEnabled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundOptionRadio.Click
        AlarmTimeTextBox.Enabled = True
    End Sub

    Private Sub OnCustomAlarmLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmTimeTextBox.Leave
        Try
            If _formReady Then
                ' Integer.Parse is called only to validate the text. Text that is empty or not a
                ' number throws into the catch before SetUserAlarm runs.
                Integer.Parse(AlarmTimeTextBox.Text)
                SetUserAlarm(AlarmTimeTextBox.Text)
            End If
        Catch ex As Exception
            ' Empty input brings back the one-minute label without changing the stored setting.
            ' Any other text that fails to parse only shows a message.
            If AlarmTimeTextBox.Text = String.Empty Then
                AlarmTimeTextBox.Text = "A Minute"
            Else
                MessageBox.Show("Please only enter positive numbers or use the selection of pre-set alarm radio buttons")
            End If
        End Try
    End Sub

    ' remove row item in data grid view
    Private Sub OnRemoveEventClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEventPicture.Click
        RemoveEvent()
    End Sub
    Private Sub OnDeleteHoverEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteEventPicture.MouseEnter
        DeleteEventPicture.Image = ImageResources.GetBitmap08()
    End Sub
    Private Sub OnDeleteHoverLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteEventPicture.MouseLeave
        DeleteEventPicture.Image = ImageResources.GetBitmap07()
    End Sub
    Private Sub OnRefreshDataClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshPicture.Click
        LoadAndDisplayData()
    End Sub
#End Region
#Region "Mouse Click Action"
    Private Sub OnGridMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewsGrid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The hit test uses NewsGrid's coordinates, so this handler expects mouse
            ' events from that grid.
            Dim hti As DataGridView.HitTestInfo = NewsGrid.HitTest(e.X, e.Y)
            ' Only right-clicks on a cell remove a row. Clicks on headers or empty space are
            ' ignored.
            If hti.Type = DataGridViewHitTestType.Cell Then
                ' get the row the user clicked on
                Dim cellIndex As Integer = hti.RowIndex
                'remove the row from the data grid view - doesn't update the database
                NewsGrid.Rows.RemoveAt(NewsGrid.Rows.Item(cellIndex).Index)
                ' ShowActiveState runs after the removal so that it works on the reduced row list.
                ShowActiveState()
            End If
        End If
    End Sub
#End Region
    Private Sub OnMarkerTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkerTimer.Tick
        ' Each tick passes straight to the scheduler. How often it runs is set by MarkerTimer's
        ' Interval.
        _soundAlertScheduler.UpdateMarker()
    End Sub
End Class
