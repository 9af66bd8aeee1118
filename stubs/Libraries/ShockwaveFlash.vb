' Stands in for the Shockwave Flash ActiveX control (AxShockwaveFlashObjects), which Mono can't host (no
' AxHost, no COM): a plain control that paints its background in BGColor and, as text, the movie's file name
' and the variables it was given, so that a person can see what would play. Only the members the program
' uses; it raises no events.
Imports System.ComponentModel

Namespace AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _variables As New List(Of String)
        Private _movie As String = ""
        Private _bgColor As String = ""
        Private _playing As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>The ActiveX state from the designer's resources; Nothing is accepted and nothing is read.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>Loading a movie starts it with no variables.</summary>
        Public Property Movie As String
            Get
                Return _movie
            End Get
            Set(ByVal value As String)
                _movie = If(value, "")
                _variables.Clear()
                Invalidate()
            End Set
        End Property

        ''' <summary>"#RRGGBB".</summary>
        Public Property BGColor As String
            Get
                Return _bgColor
            End Get
            Set(ByVal value As String)
                _bgColor = If(value, "")
                Try
                    BackColor = ColorTranslator.FromHtml(If(_bgColor.StartsWith("#") OrElse _bgColor = "", _bgColor, "#" & _bgColor))
                Catch ex As Exception
                End Try
                Invalidate()
            End Set
        End Property

        Public Sub Play()
            _playing = True
            Invalidate()
        End Sub

        Public Sub [Stop]()
            _playing = False
            Invalidate()
        End Sub

        Public Sub SetVariable(ByVal name As String, ByVal value As String)
            _variables.Add(name & " = " & value)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim text As String = "Flash: " & IO.Path.GetFileName(_movie.Replace("\"c, "/"c)) & If(_playing, "", " (stopped)") &
                vbCrLf & String.Join(vbCrLf, _variables)
            Dim ink As Color = If(BackColor.GetBrightness() < 0.5, Color.White, Color.Black)
            TextRenderer.DrawText(e.Graphics, text, Font, ClientRectangle, ink, TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
