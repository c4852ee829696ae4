' Stand-in for mdobler.XPCommonControls (outside control library, not available here): XPGradientPanel, a Panel that paints a StartColor-to-EndColor gradient.
Imports System.Drawing.Drawing2D

Namespace mdobler.XPCommonControls

    Public Class XPGradientPanel
        Inherits Panel

        Private _startColor As Color = Color.Empty
        Private _endColor As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property StartColor As Color
            Get
                Return _startColor
            End Get
            Set(ByVal value As Color)
                _startColor = value
                Invalidate()
            End Set
        End Property

        Public Property EndColor As Color
            Get
                Return _endColor
            End Get
            Set(ByVal value As Color)
                _endColor = value
                Invalidate()
            End Set
        End Property

        ' Top-to-bottom gradient over the panel's own background; with either colour unset only the background shows.
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If _startColor.IsEmpty OrElse _endColor.IsEmpty OrElse ClientRectangle.Width <= 0 OrElse ClientRectangle.Height <= 0 Then Return
            Using b As New LinearGradientBrush(ClientRectangle, _startColor, _endColor, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub

    End Class

End Namespace
