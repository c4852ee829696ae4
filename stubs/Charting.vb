' Stand-in for System.Windows.Forms.DataVisualization.Charting (MS Chart, a renderer; Mono's copy throws NotImplementedException
' on adding a chart area or series): Chart draws its series as plain columns with their values and a legend.
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
    End Enum

    Public Class Area3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New Area3DStyle
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub AddXY(ByVal x As Object, ByVal y As Object)
            Add(New DataPoint With {.AxisLabel = x & "", .YValues = New Double() {Convert.ToDouble(y)}})
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType
        Public Property IsValueShownAsLabel As Boolean
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series With {.Name = name}
            MyBase.Add(s)
            Return s
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Private Shared ReadOnly Colors() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Gray}

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim n As Integer = 0
            Dim max As Double = 0, min As Double = 0
            For Each s As Series In Series
                n = Math.Max(n, s.Points.Count)
                For Each p As DataPoint In s.Points
                    max = Math.Max(max, p.YValues(0))
                    min = Math.Min(min, p.YValues(0))
                Next
            Next
            If n = 0 OrElse max = min Then Return
            Dim plot As New Rectangle(50, 30, Width - 70, Height - 80)
            ' Bars stand on the zero line: above it for positive values, below it for negative ones; labels sit above the line.
            Dim zero As Single = CSng(plot.Bottom + plot.Height * min / (max - min))
            g.DrawLine(Pens.Black, plot.Left, zero, plot.Right, zero)
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            Dim slot As Single = CSng(plot.Width / n)
            Dim bar As Single = slot * 0.8F / Series.Count
            Dim depth As Integer = If(ChartAreas.Count > 0 AndAlso ChartAreas(0).Area3DStyle.Enable3D, 6, 0)
            For si As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(si)
                Using b As New SolidBrush(Colors(si Mod Colors.Length)), shade As New SolidBrush(ControlPaint.Dark(Colors(si Mod Colors.Length)))
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim h As Single = CSng(plot.Height * s.Points(i).YValues(0) / (max - min))
                        Dim r As New RectangleF(plot.Left + i * slot + slot * 0.1F + si * bar, zero - Math.Max(h, 0), bar, Math.Abs(h))
                        If depth > 0 Then g.FillRectangle(shade, r.X + depth, r.Y - depth, r.Width, r.Height)
                        g.FillRectangle(b, r)
                        If s.IsValueShownAsLabel Then g.DrawString(s.Points(i).YValues(0).ToString(), Font, Brushes.Black, r.X, r.Y - 14 - depth)
                        If si = 0 Then g.DrawString(s.Points(i).AxisLabel, Font, Brushes.Black, plot.Left + i * slot, plot.Bottom + 4)
                    Next
                    g.FillRectangle(b, plot.Left + si * 120, Height - 24, 10, 10)
                    g.DrawString(s.Name, Font, Brushes.Black, plot.Left + si * 120 + 14, Height - 26)
                End Using
            Next
        End Sub
    End Class
End Namespace
