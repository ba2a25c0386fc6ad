' Stand-in for the Windows Media Player ActiveX control (AxWMPLib, WMPLib), which needs COM and a
' media renderer that these machines lack. It decodes no stream: it keeps the URL and the play state
' that the program sets and paints them, so that a person sees what the program asked it to play.

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
    End Enum

End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private media As String
        Private state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private ReadOnly controlsOfPlayer As New PlayerControls(Me)

        ''' <summary>The ActiveX control's saved state: accepted and not used.</summary>
        Public Property OcxState As AxHost.State

        Public Property URL As String
            Get
                Return media
            End Get
            Set(ByVal value As String)
                media = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols As PlayerControls
            Get
                Return controlsOfPlayer
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return state
            End Get
        End Property

        Friend Sub SetState(ByVal value As WMPLib.WMPPlayState)
            state = value
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            TextRenderer.DrawText(e.Graphics, state.ToString().Substring(5) & ": " & media, Font, ClientRectangle, Color.White)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>play() plays the URL that is set; stop() stops it.</summary>
    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.SetState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub [stop]()
            player.SetState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub
    End Class

End Namespace
