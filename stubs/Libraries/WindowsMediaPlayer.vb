' Stands in for the Windows Media Player ActiveX control (AxWMPLib), which Mono can't host (no AxHost, no
' COM): a plain control that paints the URL it was given, so that a person can see what would play. Only
' the members the program uses; it raises no events.
Imports System.ComponentModel

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _url As String = ""
        Private ReadOnly _controls As New WMPLib.WMPControls(Me)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Black
        End Sub

        ''' <summary>The ActiveX state from the designer's resources; Nothing is accepted and nothing is read.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>Setting a URL starts it playing, as the player's autoStart does.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = If(value, "")
                Playing = _url <> ""
            End Set
        End Property

        Public Property uiMode As String = "full"
        Public Property stretchToFit As Boolean

        Public ReadOnly Property Ctlcontrols As WMPLib.WMPControls
            Get
                Return _controls
            End Get
        End Property

        Private _playing As Boolean
        Friend Property Playing As Boolean
            Get
                Return _playing
            End Get
            Set(ByVal value As Boolean)
                _playing = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, "Media: " & _url & If(_playing, "", " (stopped)"), Font, ClientRectangle,
                                  Color.White, TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace WMPLib

    ''' <summary>The player's Ctlcontrols.</summary>
    Public Class WMPControls
        Private ReadOnly _player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            _player = player
        End Sub

        Public Sub play()
            _player.Playing = _player.URL <> ""
        End Sub
    End Class

End Namespace
