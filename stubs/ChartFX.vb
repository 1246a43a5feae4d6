' Stand-in for the SoftwareFX ChartFX Lite chart control, which no package registry serves.
' It keeps only what Graphs uses: the values it is given, the axes' Min, and a plain line drawing.

Namespace SoftwareFX.ChartFX.Lite

    Public Enum COD
        Values
    End Enum

    Public Class Axis
        Public Property Min As Double
    End Class

    ''' <summary>
    ''' Each series is drawn as a line over the point index. Unset points are NaN and left out.
    ''' </summary>
    Public Class Chart
        Inherits Control

        Private ReadOnly Series As New List(Of List(Of Double))
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        Public Sub OpenData(ByVal Kind As COD, ByVal NSeries As Integer, ByVal NPoints As Integer)
            Series.Clear()
            For s As Integer = 1 To NSeries
                Series.Add(Enumerable.Repeat(Double.NaN, NPoints).ToList())
            Next
        End Sub

        Public Sub CloseData(ByVal Kind As COD)
            Invalidate()
        End Sub

        ' A value set past the series and points given to OpenData is out of range.
        Public Property Value(ByVal SeriesIndex As Integer, ByVal Point As Integer) As Double
            Get
                If SeriesIndex >= Series.Count OrElse Point >= Series(SeriesIndex).Count Then Return Double.NaN
                Return Series(SeriesIndex)(Point)
            End Get
            Set(ByVal v As Double)
                Series(SeriesIndex)(Point) = v
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim maxX As Double = AxisX.Min + 1, maxY As Double = AxisY.Min + 1
            For Each s In Series
                maxX = Math.Max(maxX, s.Count - 1)
                For Each v In s
                    If Not Double.IsNaN(v) Then maxY = Math.Max(maxY, v)
                Next
            Next
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-10, -10)
            e.Graphics.DrawRectangle(Pens.Gray, area)
            Dim colors() As Color = {Color.Red, Color.Blue, Color.Green, Color.Orange}
            For i As Integer = 0 To Series.Count - 1
                Dim line As New List(Of PointF)
                For p As Integer = 0 To Series(i).Count - 1
                    Dim v As Double = Series(i)(p)
                    If Double.IsNaN(v) OrElse p < AxisX.Min Then Continue For
                    line.Add(New PointF(CSng(area.Left + (p - AxisX.Min) / (maxX - AxisX.Min) * area.Width),
                                        CSng(area.Bottom - (v - AxisY.Min) / (maxY - AxisY.Min) * area.Height)))
                Next
                If line.Count > 1 Then
                    Using pen As New Pen(colors(i Mod colors.Length), 2)
                        e.Graphics.DrawLines(pen, line.ToArray())
                    End Using
                End If
            Next
        End Sub

    End Class

End Namespace
