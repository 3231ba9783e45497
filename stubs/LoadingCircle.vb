' Stands in for MRG.Controls.UI.LoadingCircle: a spinner of spokes that turns while Active.
Namespace MRG.Controls.UI

    Public Class LoadingCircle
        Inherits Control

        Public Enum StylePresets
            MacOSX
        End Enum

        Private ReadOnly _timer As New Timer
        Private _step As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            AddHandler _timer.Tick, Sub(s, e)
                                        _step = (_step + 1) Mod Math.Max(NumberSpoke, 1)
                                        Invalidate()
                                    End Sub
        End Sub

        Public Property Color As Color = Color.DarkGray
        Public Property InnerCircleRadius As Integer = 5
        Public Property OuterCircleRadius As Integer = 11
        Public Property NumberSpoke As Integer = 12
        Public Property SpokeThickness As Integer = 2
        ''' <summary>
        ''' Setting StylePreset changes nothing in this stub. In the MRG control, choosing a preset
        ''' also sets the spoke count, spoke thickness and both radii.
        ''' </summary>
        Public Property StylePreset As StylePresets

        ''' <summary>Milliseconds between two steps of the turn.</summary>
        Public Property RotationSpeed As Integer
            Get
                Return _timer.Interval
            End Get
            Set(ByVal value As Integer)
                _timer.Interval = Math.Max(value, 1)
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(ByVal value As Boolean)
                _timer.Enabled = value
                Invalidate()
            End Set
        End Property

        ' The leading spoke is full colour, the ones behind it fade; all are pale when stopped.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim cx As Single = Width / 2.0F, cy As Single = Height / 2.0F
            For i As Integer = 0 To NumberSpoke - 1
                Dim age As Integer = (_step - i + NumberSpoke) Mod NumberSpoke
                Dim alpha As Integer = If(Active, 255 - age * 200 \ NumberSpoke, 60)
                Dim a As Double = 2 * Math.PI * i / NumberSpoke
                Using p As New Pen(Color.FromArgb(alpha, Color), SpokeThickness) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}
                    e.Graphics.DrawLine(p, CSng(cx + InnerCircleRadius * Math.Cos(a)), CSng(cy + InnerCircleRadius * Math.Sin(a)),
                                        CSng(cx + OuterCircleRadius * Math.Cos(a)), CSng(cy + OuterCircleRadius * Math.Sin(a)))
                End Using
            Next
        End Sub
    End Class

End Namespace
