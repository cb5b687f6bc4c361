Imports System.IO
Imports System.Threading

Public Class SoundSettings

#Region "Internal variables "
    Private soundSettingsActive As Boolean
    Private userSoundFileSel As String
    Private alarmRepeat As Integer
    Private selectedVolume As Integer
    Private radioButtonChosenDefault As Integer
    Private fullFilePathToDefSound As String
    ''' <summary>
    ''' Only slots 0 to 9 are filled by RadioButtons, so a stored ChosenDefaultSoundRdBtnSetting
    ''' outside that range leaves SetSoundForm without a checked button.
    ''' </summary>
    Dim radioButtonArray() As System.Windows.Forms.RadioButton = New System.Windows.Forms.RadioButton(14) {}
#End Region


#Region " Initialize "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        '---------------------------------------
        ' Settings retrieval
        soundSettingsActive = False
        ' The settings are read once per instance, and Close discards any edits that were not
        ' applied.
        userSoundFileSel = My.Settings.UserSoundFileLocationSetting
        alarmRepeat = My.Settings.AlarmRepeatSetting
        selectedVolume = My.Settings.VolumeSetting
        radioButtonChosenDefault = My.Settings.ChosenDefaultSoundRdBtnSetting
        '---------------------------------------
        ' update the label with the repeat time in mins
        MinutesLabel.Text = "Repeat every " + Format(CType(AlarmRepeatBox.Text, Double) / 60, "0.0") + " min"
        ' This must run before SetSoundForm, which indexes the array on first activation.
        RadioButtons()
    End Sub

    Private Sub SetSoundForm()
        ' "N/A" marks that a built-in sound is chosen rather than a user file.
        Try
            ' set default RdBtn
            radioButtonArray(radioButtonChosenDefault).Checked = True
            ' if a user file is stored update the form
            If userSoundFileSel <> "N/A" Then
                UserFileBox.Text = userSoundFileSel
            End If
            ' Update the scrollbar with the setting
            VolumeSlider.Value = selectedVolume
            ' Set the current alarm repeat value
            AlarmRepeatBox.Text = alarmRepeat.ToString
        Catch ex As Exception
            MsgBox("Error occurred with SetSoundForm : " + ex.Message)
        End Try
    End Sub

#End Region

#Region "Sound functions"
    Private Sub RadioBtnDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles DefaultRadioOne.Click, _
    DefaultRadioTwo.Click, _
    SpaceRadioOne.Click, _
    SpaceRadioTwo.Click, _
    WahRadioOne.Click, _
    WahRadioTwo.Click, _
    ToysRadioOne.Click, _
    ToysRadioTwo.Click, _
    DoorbellRadioOne.Click, _
    DoorbellRadioTwo.Click
        Try
            If soundSettingsActive = True Then
                Dim button As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
                ' The index comes from characters 5 and 6 of the control's Name, so
                ' "rdbtn03_space2" gives 3. Renaming a radio button in the designer breaks both
                ' this and the sound file lookup.
                If button.Name <> String.Empty Then
                    ' Get the settings from the array
                    radioButtonChosenDefault = CType(button.Name.Substring(5, 2), Integer)
                    ' play the selected sound
                    PlaySoundWithMediaPlayer(GetDefaultSoundLocRadioBtn(radioButtonChosenDefault), selectedVolume)
                    ' clear the user selected sound
                    UserFileBox.Text = String.Empty
                    ' no user sound file selected
                    userSoundFileSel = "N/A"
                End If
            End If
        Catch ex As Exception
            MsgBox("Selecting default sound error.. : " + ex.Message)
        End Try
    End Sub

    Private Sub RadioButtons()
        Try
            radioButtonArray(0) = DefaultRadioOne
            radioButtonArray(1) = DefaultRadioTwo
            radioButtonArray(2) = SpaceRadioOne
            radioButtonArray(3) = SpaceRadioTwo
            radioButtonArray(4) = WahRadioOne
            radioButtonArray(5) = WahRadioTwo
            radioButtonArray(6) = ToysRadioOne
            radioButtonArray(7) = ToysRadioTwo
            radioButtonArray(8) = DoorbellRadioOne
            radioButtonArray(9) = DoorbellRadioTwo
        Catch ex As Exception
            MsgBox("Initialize radio button array Error : " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Play sounds using the media player
    ''' </summary>
    ''' <param name="soundFileToPlay"></param>
    ''' <remarks></remarks>
    Public Sub PlaySoundWithMediaPlayer(ByVal soundFileToPlay As String, ByVal volumeSetting As Integer)
        Try
            ' Any sound already playing is stopped before the URL is switched, so previews do not
            ' overlap.
            StopUserSound()
            Me.MediaPlayer.settings.volume = volumeSetting
            Me.MediaPlayer.URL = soundFileToPlay
        Catch ex As Exception
            ' A playback failure also leaves the reminder timer off.
            My.Forms.MainClass.AlarmTimer.Enabled = False
            MsgBox("Can not play alarm sounds." & ex.Message)
        End Try
    End Sub

    Public Sub StopUserSound()
        Try
            Me.MediaPlayer.Ctlcontrols.stop()
        Catch ex As Exception
            MsgBox("Stopping alarm sounds : " + ex.Message)
        End Try
    End Sub
#End Region

#Region " additional form events "
    ''' <summary>
    ''' Sets up the form the first time it is activated
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SoundSettings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' The flag is set before SetSoundForm so the TextChanged and ValueChanged handlers act
            ' on the values it writes. Until then, designer defaults such as Value = 50 and "9999"
            ' are not taken as user changes.
            soundSettingsActive = True
            ' initialise only once when the form activates
            Static isInited As Boolean = False
            If Not isInited Then
                SetSoundForm()
                isInited = True
                ' The reminder timer stays off while this window is open. Both Apply and Close
                ' turn it back on.
                My.Forms.MainClass.AlarmTimer.Enabled = False
            End If
        Catch ex As Exception
            MsgBox("Initialising form error " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gets the radiobutton encoding values in the array to pass as text pathnames
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetDefaultSoundLocRadioBtn(ByVal arrayElem As Integer) As String
        Dim tempdefaultSoundFileLoc As String = String.Empty
        Try
            ' Everything after the eighth character of the Name is the file name, so
            ' "rdbtn03_space2" plays StartupPath\assets\sounds\space2.wav. On failure the function
            ' returns an empty string.
            Dim sFile As String = radioButtonArray(arrayElem).Name.Substring(8) + ".wav"
            ' full path from temp
            fullFilePathToDefSound = Path.GetFullPath(Application.StartupPath + "\assets\sounds\") + sFile
            tempdefaultSoundFileLoc = fullFilePathToDefSound
        Catch ex As Exception
            MsgBox("Initialise sound file location from radio button error, " + ex.Message)
        End Try
        Return tempdefaultSoundFileLoc
    End Function


    ''' <summary>
    ''' Browses users file system to get sound file of choice
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileBrowserButton.Click
        Try
            Dim newFile As OpenFileDialog = New OpenFileDialog()
            newFile.Title = "Sound Files"
            newFile.InitialDirectory = Application.StartupPath
            newFile.Filter = "Sound files (*.mp3,*.wma,*.mid,*.wav)|*.mp3;*.wma;*.mid;*.wav"
            newFile.FilterIndex = 2
            newFile.RestoreDirectory = True
            If newFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If newFile.FileName <> String.Empty Then
                    ' temp file object to get valid bytes to destermine real file
                    Dim tempFileTypeObject As System.IO.FileInfo = New System.IO.FileInfo(newFile.FileName)
                    ' if the file is bigger than 5000 bytes it must be real
                    If tempFileTypeObject.Length > 5000 Then
                        ' write data to userSoundFile textbox
                        UserFileBox.Text = newFile.FileName
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Open file dialog.." + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Allows the user to play the selected sound file
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnPlaySound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayButton.Click
        Try
            If UserFileBox.Text <> String.Empty Then
                Me.MediaPlayer.URL = Me.UserFileBox.Text
            End If
        Catch ex As Exception
            MsgBox("Playing sound from file system error.. : " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the users edited alarm repeat setting if there has been one selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AlarmRepeatChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmRepeatBox.TextChanged
        Try
            If soundSettingsActive = True Then
                ' Empty or non-numeric text makes Parse throw, and values below 1 are replaced
                ' with "9999". Writing "9999" re-enters this handler with a valid value. With
                ' MaxLength 5 the value is at most 99999, so it fits in an Integer.
                Dim tempAlarmRepeat = Integer.Parse(AlarmRepeatBox.Text)
                ' The label shows seconds as minutes, so 90 is shown as "Repeat every 1.5 min".
                If CType(AlarmRepeatBox.Text, Integer) < 1 Then
                    AlarmRepeatBox.Text = "9999"
                Else
                    ' update the label with remaining time in mins
                    MinutesLabel.Text = "Repeat every " + Format(CType(AlarmRepeatBox.Text, Double) / 60, "0.0") + " min"
                    alarmRepeat = CType(AlarmRepeatBox.Text, Integer)
                End If
            End If
        Catch exPercentage As Exception
            AlarmRepeatBox.Text = "9999"
        End Try
    End Sub

    ''' <summary>
    ''' Stores the users chosen sound file path
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UserSoundFileChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserFileBox.TextChanged
        Try
            ' Clearing the box in RadioBtnDefault arrives here with an empty string, which is why
            ' that handler sets "N/A" afterwards. Swapping those two lines would store an empty
            ' path.
            userSoundFileSel = UserFileBox.Text
        Catch ex As Exception
            MsgBox("User sound file path validation error.." + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Volume scroll bar set to call function
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VolScrollBarChanged(ByVal sender As Object, ByVal e As Decimal) Handles VolumeSlider.ValueChanged
        Try
            If soundSettingsActive = True Then
                selectedVolume = VolumeSlider.Value
                ' The new volume applies at once to a sound that is already playing.
                Me.MediaPlayer.settings.volume = selectedVolume
                VolumeValueLabel.Text = selectedVolume.ToString
            End If
        Catch ex As Exception
            MsgBox("Update volume error.." + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves state of user form settings and reinitialize timer interval
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click, ApplyCaption.Click
        Try
            'Set the values to the settings
            My.Settings.VolumeSetting = selectedVolume
            My.Settings.AlarmRepeatSetting = alarmRepeat
            My.Settings.UserSoundFileLocationSetting = userSoundFileSel
            My.Settings.ChosenDefaultSoundRdBtnSetting = radioButtonChosenDefault
            ' The setting is in seconds and the timer uses milliseconds, so 90 becomes 90000. The
            ' largest entry, 99999, becomes 99999000, which still fits in an Integer.
            My.Forms.MainClass.AlarmTimer.Interval = alarmRepeat * 1000
            My.Forms.MainClass.AlarmTimer.Enabled = True
            My.Forms.MainClass.TriggerAlarm()
            Me.Close()
        Catch ex As Exception
            MsgBox("Saving settings error.." + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes this window
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click, CloseCaption.Click
        Try
            ' Closing keeps none of the choices made here, although the timer is restarted with
            ' its old interval.
            My.Forms.MainClass.TriggerAlarm()
            My.Forms.MainClass.AlarmTimer.Enabled = True
            Me.Close()
        Catch ex As Exception
            MsgBox("Closing form error ? " + ex.Message)
        End Try
    End Sub

#End Region


End Class
