''' <summary>
''' Moves AlertPicture across the day's chart and plays the alarm when the marker's x reaches one of
''' _soundPlayColumn.
''' </summary>
Public NotInheritable Class SoundAlertScheduler

#Region "Declarations"
    Private _soundSettings As FXNewsAlert.SoundSettings
    Private _timeOffset As Integer
    Private _chartLeftBoundary As Integer
    ''' <summary>
    ''' Last x position at which the alarm played; it starts at 0, which is below every play column.
    ''' </summary>
    Private _soundPlayedPoint As Integer
    ''' <summary>
    ''' Hour strings compared with the first two characters of the formatted time; index i pairs
    ''' with _columnOffset(i).
    ''' </summary>
    Private _columnHours() As String
    ''' <summary>
    ''' Each hour column is 10 pixels wide.
    ''' </summary>
    Private _columnOffset() As Integer
    Private _soundPlayColumn() As Integer
#End Region

#Region "Constructors"
    Public Sub New()
        Me._soundSettings = New FXNewsAlert.SoundSettings()
        Me._columnHours = New String() {My.Resources.fxRatesTime_00, My.Resources.fxRatesTime_01, _
                                        My.Resources.fxRatesTime_02, My.Resources.fxRatesTime_03, _
                                        My.Resources.fxRatesTime_04, My.Resources.fxRatesTime_05, _
                                        My.Resources.fxRatesTime_06, My.Resources.fxRatesTime_07, _
                                        My.Resources.fxRatesTime_08, My.Resources.fxRatesTime_09, _
                                        My.Resources.fxRatesTime_10, My.Resources.fxRatesTime_11, _
                                        My.Resources.fxRatesTime_12, My.Resources.fxRatesTime_13, _
                                        My.Resources.fxRatesTime_14, My.Resources.fxRatesTime_15, _
                                        My.Resources.fxRatesTime_16, My.Resources.fxRatesTime_17, _
                                        My.Resources.fxRatesTime_18, My.Resources.fxRatesTime_19, _
                                        My.Resources.fxRatesTime_20, My.Resources.fxRatesTime_21, _
                                        My.Resources.fxRatesTime_22, My.Resources.fxRatesTime_23}

        Me._columnOffset = New Integer() {0, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100, _
                                          110, 120, 130, 140, 150, 160, 170, 180, 190, _
                                          200, 210, 220, 230}
        ' These are absolute x positions, including the 300 pixel left edge in
        ' _chartLeftBoundary.
        Me._soundPlayColumn = New Integer() { _
            300, _
            320, _
            390, _
            400, _
            410, _
            450, _
            490, _
            540 _
        }

        Me._timeOffset = 2200
        Me._chartLeftBoundary = 300
        Me._soundPlayedPoint = 0
    End Sub
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Puts the marker at x = 300 + hour offset + minutes / 6 rounded down, so one pixel is six
    ''' minutes; for example, a time of 13:27 whose hour matches index 13 gives 300 + 130 + 4 = 434.
    ''' </summary>
    Public Sub UpdateMarker()
        Dim actualDateTime = Date.Now
        ' Subtracts the setting's hours, so with a setting of 2, a local time of 14:00 becomes
        ' 12:00.
        actualDateTime = actualDateTime.AddHours(My.Settings.UserTimeZoneSetting * -1)

        Dim timeZoneString = actualDateTime.ToString(My.Resources.strdateShortTime)
        Dim offset = 0
        ' Assumes the format puts two-digit minutes at characters 3 and 4, as in HH:mm; any other
        ' layout misreads the value or throws.
        Dim minutes = CType(Math.Floor(CType(timeZoneString.Substring(3, 2), Double) / 6), Integer)

        ' If no hour string matches, offset stays 0 and the marker sits in the first column.
        For i As Integer = 0 To Me._columnHours.Length - 1
            If timeZoneString.Substring(0, 2) = Me._columnHours(i) Then
                offset = Me._columnOffset(i)
            End If
        Next

        Dim newSoundPlayedPoint = Me._chartLeftBoundary + offset + minutes

        'set play bar location
        My.Forms.MainClass.AlertPicture.Location = New System.Drawing.Point(newSoundPlayedPoint, 4)

        'test if recently played or not
        If Me._soundPlayedPoint <> newSoundPlayedPoint Then
            For i As Integer = 0 To Me._soundPlayColumn.Length - 1
                If newSoundPlayedPoint = Me._soundPlayColumn(i) Then
                    Me.playAlarmSound()
                    Me._soundPlayedPoint = newSoundPlayedPoint
                End If
            Next
        End If

    End Sub
#End Region

#Region "Private Methods"
    Private Sub playAlarmSound()
        Try
            Dim soundPathFile As String = My.Resources.error_sound_file
            ' GetFullPath resolves any relative parts of sound_root_dir against the startup folder
            ' before the file name is appended.
            Dim fullSoundPath = System.IO.Path.GetFullPath(System.Windows.Forms.Application.StartupPath + My.Resources.sound_root_dir) + soundPathFile

            Me._soundSettings.PlaySoundWithMediaPlayer(fullSoundPath, 100)

        Catch ex As Exception
            ' A playback failure turns off My.Forms.MainClass.AlarmTimer before showing the
            ' message.
            My.Forms.MainClass.AlarmTimer.Enabled = False
            MsgBox(My.Resources.check_upcomingnews + ex.Message)
        End Try
    End Sub
#End Region

End Class
