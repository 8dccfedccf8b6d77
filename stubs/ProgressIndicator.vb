' Stand-in for the third-party ProgressControls.ProgressIndicator control, which can't be
' had here: a small busy indicator with the members the designer and code use.
Namespace Global.ProgressControls
    Public Class ProgressIndicator
        Inherits Control

        Private WithEvents timer As New Timer With {.Interval = 100}
        Private angle As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Percentage As Single

        Public Sub Start()
            timer.Start()
        End Sub

        Public Sub [Stop]()
            timer.Stop()
        End Sub

        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            angle = (angle + 30) Mod 360
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawArc(Pens.SteelBlue, 2, 2, Width - 5, Height - 5, angle, 270)
        End Sub
    End Class
End Namespace
