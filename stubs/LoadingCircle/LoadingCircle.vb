' Stand-in for the outside busy indicator MRG.Controls.UI.LoadingCircle: a control that draws a ring of
' spokes and, while Active, turns it one spoke every RotationSpeed milliseconds.
Imports System.Drawing.Drawing2D

Namespace MRG.Controls.UI

    Public Class LoadingCircle
        Inherits Control

        Public Enum StylePresets
            IE7
        End Enum

        Private WithEvents Reloj As New Timer
        Private Paso As Integer

        Public Property Color As Color = Color.DarkGray
        Public Property InnerCircleRadius As Integer = 8
        Public Property OuterCircleRadius As Integer = 10
        Public Property NumberSpoke As Integer = 10
        Public Property SpokeThickness As Integer = 4

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            Reloj.Interval = 100
        End Sub

        ''' <summary>
        ''' True starts the turning, False stops it.
        ''' </summary>
        Public Property Active As Boolean
            Get
                Return Reloj.Enabled
            End Get
            Set(value As Boolean)
                Reloj.Enabled = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Milliseconds between two steps of the turn.
        ''' </summary>
        Public Property RotationSpeed As Integer
            Get
                Return Reloj.Interval
            End Get
            Set(value As Integer)
                Reloj.Interval = Math.Max(1, value)
            End Set
        End Property

        ''' <summary>
        ''' Kept for the designer, which sets the radii, spokes and thickness itself.
        ''' </summary>
        Public Property StylePreset As StylePresets

        Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
            Paso = (Paso + 1) Mod Math.Max(1, NumberSpoke)
            Invalidate()
        End Sub

        ''' <summary>
        ''' Draws each spoke from the inner to the outer radius; the spoke at the current step is the
        ''' darkest and the ones behind it fade out.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Radios = Math.Max(1, NumberSpoke)
            Dim Centro As New PointF(Width / 2.0F, Height / 2.0F)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For i = 0 To Radios - 1
                Dim Angulo = 2 * Math.PI * i / Radios
                Dim Atras = (Paso - i + Radios) Mod Radios
                Dim Alfa = If(Active, 255 - Atras * 220 \ Radios, 80)
                Using Lapiz As New Pen(Color.FromArgb(Alfa, Color), SpokeThickness) With {.StartCap = LineCap.Round, .EndCap = LineCap.Round}
                    e.Graphics.DrawLine(Lapiz,
                        Centro.X + CSng(Math.Cos(Angulo) * InnerCircleRadius), Centro.Y + CSng(Math.Sin(Angulo) * InnerCircleRadius),
                        Centro.X + CSng(Math.Cos(Angulo) * OuterCircleRadius), Centro.Y + CSng(Math.Sin(Angulo) * OuterCircleRadius))
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Reloj.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
