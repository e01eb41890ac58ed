' Stand-in for the framework's chart control (System.Windows.Forms.DataVisualization.Charting),
' which no registry here serves and which does not run under Mono. It holds the series, points
' and axes that DrasaRex sets and draws each series as a line over its area's axis range, with
' the grid lines and the axis titles.
Imports System.Collections.ObjectModel
Imports System.Linq

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
    End Enum

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
    End Class

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Owner As Control

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String
        ''' <summary>
        ''' ChartType defaults to Line here, since the enum has no other member; the real Series
        ''' defaults to Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ''' <summary>Elements looked up by name; a name that is not there throws.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(element) element.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then DirectCast(CObj(item), Series).Points.Owner = owner
            owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control

        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)

        Public Sub New()
            Series = New ChartNamedElementCollection(Of Series)(Me)
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            ' The plot keeps fixed pixel margins, and every chart area draws into this same
            ' rectangle, whereas the real chart lays out each area, legend and title itself.
            Dim plot As New Rectangle(45, 20, Width - 60, Height - 45)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            For Each area In ChartAreas
                Dim inArea = Series.Where(Function(s) s.ChartArea = area.Name).ToList()
                Dim points = inArea.SelectMany(Function(s) s.Points).ToList()
                Dim x = Range(area.AxisX, points.Select(Function(p) p.XValue))
                Dim y = Range(area.AxisY, points.Select(Function(p) p.YValues(0)))
                Dim toX = Function(v As Double) CSng(plot.Left + (v - x.Item1) / (x.Item2 - x.Item1) * plot.Width)
                Dim toY = Function(v As Double) CSng(plot.Bottom - (v - y.Item1) / (y.Item2 - y.Item1) * plot.Height)
                DrawGrid(area.AxisX.MinorGrid, area.AxisX, x, Sub(v) g.DrawLine(Pens.Gainsboro, toX(v), plot.Top, toX(v), plot.Bottom))
                DrawGrid(area.AxisX.MajorGrid, area.AxisX, x, Sub(v)
                                                                       g.DrawLine(Pens.Gray, toX(v), plot.Top, toX(v), plot.Bottom)
                                                                       g.DrawString(v.ToString(), Font, Brushes.Black, toX(v) - 10, plot.Bottom + 2)
                                                                   End Sub)
                DrawGrid(area.AxisY.MajorGrid, area.AxisY, y, Sub(v)
                                                                                            g.DrawLine(Pens.Gray, plot.Left, toY(v), plot.Right, toY(v))
                                                                                            g.DrawString(v.ToString(), Font, Brushes.Black, 2, toY(v) - 7)
                                                                                        End Sub)
                g.DrawRectangle(Pens.Black, plot)
                g.DrawString(area.AxisY.Title, Font, Brushes.Black, plot.Left, 2)
                g.DrawString(area.AxisX.Title, Font, Brushes.Black, plot.Right - 60, plot.Bottom + 12)
                For Each s In inArea
                    If s.Points.Count > 1 Then
                        ' Every series is drawn in blue, unlike the real chart, which colours
                        ' series from a palette.
                        g.DrawLines(Pens.Blue, s.Points.Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray())
                    End If
                Next
            Next
        End Sub

        ''' <summary>The axis range, or the points' range where the axis sets none.</summary>
        Private Shared Function Range(axis As Axis, values As IEnumerable(Of Double)) As Tuple(Of Double, Double)
            ' An unset axis spans exactly the points' lowest and highest values here, whereas the
            ' real chart rounds an automatic range and by default starts the Y axis from zero.
            Dim low = If(Double.IsNaN(axis.Minimum), If(values.Any(), values.Min(), 0), axis.Minimum)
            Dim high = If(Double.IsNaN(axis.Maximum), If(values.Any(), values.Max(), 1), axis.Maximum)
            If high <= low Then high = low + 1
            Return Tuple.Create(low, high)
        End Function

        ''' <summary>
        ''' Calls draw at every grid line, from the low end plus the axis offset, every grid interval
        ''' (the axis interval where the grid sets none).
        ''' </summary>
        Private Shared Sub DrawGrid(grid As Grid, axis As Axis, range As Tuple(Of Double, Double), draw As Action(Of Double))
            Dim interval = If(grid.Interval > 0, grid.Interval, axis.Interval)
            ' When neither the grid nor the axis sets an interval, no grid line is drawn here,
            ' whereas the real chart picks an interval automatically.
            If Not grid.Enabled OrElse interval <= 0 Then Return
            Dim v = range.Item1 + axis.IntervalOffset
            While v <= range.Item2
                draw(v)
                v += interval
            End While
        End Sub
    End Class

End Namespace
