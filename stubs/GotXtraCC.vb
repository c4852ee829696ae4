' Stand-in for GotXtraCC (outside progress-bar control, not available here): XtraProgressBar, a gradient progress bar that shows TextBegin and the percentage.
Imports System.Drawing.Drawing2D

Namespace GotXtraCC

    Public Class XtraProgressBar
        Inherits Control

        Private _value As Integer
        Private _max As Integer = 100
        Private _text As String = ""

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Size = New Size(200, 24)
        End Sub

        Public Property BackColor1 As Color = Color.White
        Public Property BackColor2 As Color = Color.LightGray
        Public Property BarColor1 As Color = Color.White
        Public Property BarColor2 As Color = Color.SteelBlue

        Public Property BarValue As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = Math.Max(0, Math.Min(_max, value))
                Invalidate()
            End Set
        End Property

        Public Property BarMax As Integer
            Get
                Return _max
            End Get
            Set(ByVal value As Integer)
                _max = Math.Max(1, value)
                If _value > _max Then _value = _max
                Invalidate()
            End Set
        End Property

        Public Property TextBegin As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                Invalidate()
            End Set
        End Property

        ' Redraws the bar at once (the callers run long loops on the UI thread); with stepUp True it first advances BarValue by one.
        Public Sub BarPerformStep(Optional ByVal stepUp As Boolean = False)
            If stepUp Then BarValue = _value + 1
            Refresh()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New LinearGradientBrush(r, BackColor1, BackColor2, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r)
            End Using
            Dim w As Integer = CInt(r.Width * CDbl(_value) / _max)
            If w > 0 Then
                Dim bar As New Rectangle(r.X, r.Y, w, r.Height)
                Using b As New LinearGradientBrush(r, BarColor1, BarColor2, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(b, bar)
                End Using
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            TextRenderer.DrawText(e.Graphics, _text & CInt(_value * 100.0 / _max) & " %", Font, r, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub

    End Class

End Namespace
