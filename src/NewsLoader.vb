Option Strict On

Imports System.Media

Partial Public NotInheritable Class NewsLoader
    ' Variables
    Private m_logoImagesArray() As Image = Nothing
    Private m_logoAudioString() As String
    Private m_logoIndexInt As Integer = 0
    Private m_logoLengthInt As Integer = 0

    ' Description:	<p>Constructor, plays the welcome sound when sound alerts are enabled.</p>
    Public Sub New()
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
End Class
