' Stand-in for Tiger (outside control library, not available here): Ctrl3DPanel, a Panel with a 3-D border; its colour and curve settings are plain properties. Nothing of Tiger.Zip is used, so it has no types.

Namespace Tiger

    Public Class Ctrl3DPanel
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Border3DSide As Border3DSide = Border3DSide.All
        Public Property Border3DStyle As Border3DStyle = Border3DStyle.Etched
        Public Property CurveSize As Integer
        Public Property StartColor As Color
        Public Property EndColor As Color

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle, Border3DSide)
        End Sub
    End Class

End Namespace
