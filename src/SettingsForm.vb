''' <summary>
''' Edits the user's time-zone and daylight-saving choices. The constructor loads a comma-separated
''' list of offsets and preselects the saved list index and DST flag. The change handlers hold the
''' choices in private fields until Apply copies them to My.Settings, saves them, reloads the main
''' form's data and closes the form. Close discards them.
''' </summary>
Public Class SettingsForm
    Private TimeZoneArray() As String
    Private SettingDST As Integer = 0
    Private SettingUserTimeZone As Double = 0
    Private SettingTimeZoneListIndex As Integer = 0

    Sub New()
        InitializeComponent()
        SetTimeZoneArray()
        ' Selecting the item raises TimezoneList_SelectedIndexChanged, so the pending index and
        ' offset are filled before the user does anything.
        TimezoneList.SetSelected(My.Settings.TZListSetting, True)
        ' Stored values other than 0 or 1 leave the checkbox as it is.
        If My.Settings.DSTSetting = 0 Then DstCheckBox.Checked = False
        If My.Settings.DSTSetting = 1 Then DstCheckBox.Checked = True
    End Sub
    Private Sub SetTimeZoneArray()
        Dim sLine As String = StringTable.GetString(1812507658)
        TimeZoneArray = sLine.Split(CType(",", Char))
    End Sub
    Private Sub SettingsForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub TimezoneList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimezoneList.SelectedIndexChanged
        SettingTimeZoneListIndex = TimezoneList.SelectedIndex
        ' The offset is read at the list's own index, so list position 3 reads the fourth
        ' comma-separated entry.
        SettingUserTimeZone = CDbl(TimeZoneArray(TimezoneList.SelectedIndex))
    End Sub
    Private Sub DstCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DstCheckBox.CheckedChanged
        If DstCheckBox.Checked = True Then
            SettingDST = 1
        Else
            SettingDST = 0
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click, CloseLabel.Click
        Me.Close()
    End Sub
    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click, ApplyLabel.Click
        My.Settings.DSTSetting = SettingDST
        My.Settings.TZListSetting = SettingTimeZoneListIndex
        My.Settings.UserTimeZoneSetting = SettingUserTimeZone
        ' Saving comes before the reload so the main form reads the new values.
        My.Settings.Save()
        My.Forms.MainClass.LoadAndDisplayData() 'refresh to load new TZ settings
        Me.Close()
    End Sub
End Class
