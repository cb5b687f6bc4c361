' Plain stand-in for the Windows Media Player control (AxWMPLib / WMPLib), a device that is not
' rebuilt: it plays nothing, and records each file it is asked to play, with the volume set at that
' moment, in Played and on the console, so that a run can see it.
Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
    End Enum

    Public Class Settings
        Public Property volume As Integer
    End Class

    Public Class Controls
        Private ReadOnly _player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            _player = player
        End Sub

        Public Sub [stop]()
            _player.playState = WMPPlayState.wmppsStopped
        End Sub
    End Class
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public Shared ReadOnly Played As New List(Of String)

        Private _url As String = String.Empty

        Public Sub New()
            Ctlcontrols = New WMPLib.Controls(Me)
        End Sub

        Public ReadOnly Property settings As New WMPLib.Settings
        Public ReadOnly Property Ctlcontrols As WMPLib.Controls
        Public Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Public Property OcxState As AxHost.State

        ' Setting URL starts playing it, as the real control does.
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = value
                playState = WMPLib.WMPPlayState.wmppsPlaying
                SyncLock Played
                    Played.Add(value & "|" & settings.volume)
                End SyncLock
                Console.WriteLine("media player stand-in: play " & value & " at volume " & settings.volume)
            End Set
        End Property

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
