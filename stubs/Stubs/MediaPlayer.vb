' Stand-in for Windows Media Player (WMPLib and its ActiveX control AxWMPLib), a device that
' can't be had here: it keeps the URL, volume and play state as the program reads them and
' writes a line to standard output for each play, pause and stop instead of sounding.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class WindowsMediaPlayer
        Public Property URL As String
        Public Property playState As WMPPlayState = WMPPlayState.wmppsUndefined
        Public ReadOnly Property settings As New Settings()
        Public ReadOnly Property controls As Controls

        Public Sub New()
            controls = New Controls(Me)
        End Sub

        Friend Sub Report(ByVal action As String, ByVal state As WMPPlayState)
            playState = state
            Console.WriteLine("[player] " & action & " " & URL & " at volume " & settings.volume)
        End Sub
    End Class

    Public Class WindowsMediaPlayerClass
        Inherits WindowsMediaPlayer
    End Class

    Public Class Settings
        Public Property volume As Integer = 50
    End Class

    Public Class Controls
        Private ReadOnly Player As WindowsMediaPlayer

        Friend Sub New(ByVal owner As WindowsMediaPlayer)
            Player = owner
        End Sub

        Public Sub play()
            Player.Report("play", WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            Player.Report("pause", WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            Player.Report("stop", WMPPlayState.wmppsStopped)
        End Sub
    End Class

End Namespace

Namespace AxWMPLib

    ''' <summary>The player's control form: the same player, placed on a form.</summary>
    Public Class AxWindowsMediaPlayer
        Inherits Control

        Private ReadOnly Player As New WMPLib.WindowsMediaPlayer()

        Public Property URL As String
            Get
                Return Player.URL
            End Get
            Set(ByVal value As String)
                Player.URL = value
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.Controls
            Get
                Return Player.controls
            End Get
        End Property

        Public ReadOnly Property settings As WMPLib.Settings
            Get
                Return Player.settings
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return Player.playState
            End Get
        End Property
    End Class

End Namespace
