' Stand-in for System.Windows.Forms.DataVisualization.Charting, which Mono does not run.
' Only the members that NORTARIO calls; it draws each enabled series as a plain line.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control

        ''' <summary>
        ''' These are plain lists indexed by number only, while the library's collections can also
        ''' be indexed by name.
        ''' </summary>
        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As New List(Of Series)

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ''' <summary>Scales are worked out anew at each paint, so there is nothing to reset.</summary>
        Public Sub ResetAutoValues()
        End Sub

        ''' <summary>
        ''' Every enabled series is drawn as a line against the first chart area, unlike the library
        ''' chart, which draws each series in the area and chart type set on it.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim shown = Series.Where(Function(s) s.Enabled AndAlso s.Points.Count > 0).ToList()
            Dim all = shown.SelectMany(Function(s) s.Points)
            If Not all.Any() Then Return
            Dim area = ChartAreas(0)
            Dim xMin = area.AxisX.Pick(area.AxisX.Minimum, all.Min(Function(p) p.XValue))
            Dim xMax = area.AxisX.Pick(area.AxisX.Maximum, all.Max(Function(p) p.XValue))
            Dim yMin = area.AxisY.Pick(area.AxisY.Minimum, Math.Min(0, all.Min(Function(p) p.YValues(0))))
            Dim yMax = area.AxisY.Pick(area.AxisY.Maximum, all.Max(Function(p) p.YValues(0)))
            Dim colours = {Color.RoyalBlue, Color.OrangeRed, Color.SeaGreen}
            For i = 0 To shown.Count - 1
                Dim line = shown(i).Points.Select(Function(p) New PointF(
                    CSng((p.XValue - xMin) / Math.Max(xMax - xMin, 0.000001) * (Width - 1)),
                    CSng((yMax - p.YValues(0)) / Math.Max(yMax - yMin, 0.000001) * (Height - 1)))).ToArray()
                Using pen As New Pen(colours(Series.IndexOf(shown(i)) Mod colours.Length), 2)
                    If line.Length > 1 Then e.Graphics.DrawLines(pen, line)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        ''' <summary>Scales are worked out anew at each paint, from the points and the set limits.</summary>
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class Axis
        ''' <summary>NaN: the limit follows the data.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN

        Friend Function Pick(limit As Double, fromData As Double) As Double
            Return If(Double.IsNaN(limit), fromData, limit)
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class
End Namespace
