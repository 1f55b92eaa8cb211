' Stand-in for the Windows Media Player ActiveX control, which needs COM and can't be had here.
' It decodes and shows no video: it keeps the URL, play state and uiMode it is given, and paints
' them on one line unless uiMode is "invisible".
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class PlayerControls
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        ' Plays the URL last set: a file that exists and is not empty plays, any other stops.
        Public Sub play()
            If player.URL = "" Then Exit Sub
            Dim bestand As New IO.FileInfo(player.URL)
            player.SetState(If(bestand.Exists AndAlso bestand.Length > 0, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsStopped))
        End Sub

        Public Sub pause()
            If player.playState = WMPPlayState.wmppsPlaying Then player.SetState(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            player.SetState(WMPPlayState.wmppsStopped)
        End Sub
    End Class
End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _url As String = ""
        Private _uiMode As String = "full"

        Public Sub New()
            Ctlcontrols = New WMPLib.PlayerControls(Me)
        End Sub

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As WMPLib.PlayerControls
        Public ReadOnly Property playState As WMPLib.WMPPlayState

        ' Setting the URL starts it, as the real control does with autoStart on.
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = value
                Ctlcontrols.play()
            End Set
        End Property

        Public Property uiMode As String
            Get
                Return _uiMode
            End Get
            Set(value As String)
                _uiMode = value
                Invalidate()
            End Set
        End Property

        Friend Sub SetState(state As WMPLib.WMPPlayState)
            _playState = state
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _uiMode <> "invisible" Then
                Dim regel = IO.Path.GetFileName(_url) & "  " & playState.ToString() & "  " & _uiMode
                e.Graphics.DrawString(regel, Font, Drawing.Brushes.Black, 0, 0)
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
