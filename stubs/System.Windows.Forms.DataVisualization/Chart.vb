' Stand-in for System.Windows.Forms.DataVisualization.Charting (a renderer), whose Mono build is an
' empty shell: it holds the chart areas, axes, series, points and legends that the program sets
' and reads, and draws each enabled series as a plain line through its points.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        [True]
        [False]
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Enum ChartValueType
        Int64
    End Enum

    Public Enum DateTimeIntervalType
        Number
        Seconds
    End Enum

    Public Enum Docking
        Top
    End Enum

    Public Enum MarkerStyle
        Square
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
    End Class

    Public Class AxisScaleView
        Public Property SizeType As DateTimeIntervalType
        Public Property MinSizeType As DateTimeIntervalType
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        ''' <summary>NaN lets the chart fit the axis to the points.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Enabled As AxisEnabled = AxisEnabled.[True]
        Public Property IsLabelAutoFit As Boolean = True
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property ScaleView As New AxisScaleView
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Alignment As StringAlignment
        Public Property Docking As Docking
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Color As Color = Color.Empty
        Public Property MarkerColor As Color = Color.Empty
    End Class

    ''' <summary>A series' points; any change redraws the chart that holds the series.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Owner As Chart

        ''' <summary>A number or date is the X value; a text X is placed by the point's position.</summary>
        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Dim x As Double
            If TypeOf xValue Is Date Then
                x = CDate(xValue).ToOADate()
            ElseIf TypeOf xValue Is String Then
                x = Count + 1
            Else
                x = Convert.ToDouble(xValue)
            End If
            Add(New DataPoint With {.XValue = x, .YValues = New Double() {Convert.ToDouble(yValue)}})
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Blue
        Public Property MarkerColor As Color
        Public Property MarkerStyle As MarkerStyle
        Public Property BorderWidth As Integer = 1
        Public Property IsVisibleInLegend As Boolean = True
        Public Property XValueType As ChartValueType
        Public Property YAxisType As AxisType = AxisType.Primary
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Friend Owner As Chart

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The axis range: its set Minimum and Maximum, else the extent of the points.</summary>
        Private Shared Function Range(ByVal axis As Axis, ByVal values As IEnumerable(Of Double)) As Double()
            ' An unset end takes the points' exact extreme, with no rounding out to a whole
            ' interval as the library's automatic scale does.
            Dim lo As Double = axis.Minimum, hi As Double = axis.Maximum
            If Double.IsNaN(lo) Then lo = If(values.Any(), values.Min(), 0)
            If Double.IsNaN(hi) Then hi = If(values.Any(), values.Max(), 1)
            If hi <= lo Then hi = lo + 1
            Return New Double() {lo, hi}
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim plot As New Rectangle(50, 10, Math.Max(Width - 70, 1), Math.Max(Height - 40, 1))
            e.Graphics.DrawRectangle(Pens.Gray, plot)
            If ChartAreas.Count = 0 Then Return
            ' Only the first chart area is drawn, and every enabled series lands in it whatever
            ' its ChartArea names; legends, gridlines, label angles and point colors are ignored,
            ' where the library draws each of them.
            Dim area As ChartArea = ChartAreas(0)
            Dim shown As List(Of Series) = Series.Where(Function(s) s.Enabled AndAlso s.Points.Count > 0).ToList()
            Dim xs As Double() = Range(area.AxisX, shown.SelectMany(Function(s) s.Points.Select(Function(p) p.XValue)))
            For Each axisType As AxisType In {AxisType.Primary, AxisType.Secondary}
                Dim axis As Axis = If(axisType = AxisType.Primary, area.AxisY, area.AxisY2)
                Dim onAxis As List(Of Series) = shown.Where(Function(s) s.YAxisType = axisType).ToList()
                If onAxis.Count = 0 Then Continue For
                Dim ys As Double() = Range(axis, onAxis.SelectMany(Function(s) s.Points.Select(Function(p) p.YValues(0))))
                Dim labelX As Integer = If(axisType = AxisType.Primary, 2, plot.Right + 2)
                ' The X axis gets no labels and each Y axis is labeled only at its two ends,
                ' unlike the library, which labels every interval.
                e.Graphics.DrawString(ys(1).ToString("G4"), Font, Brushes.Black, labelX, plot.Top)
                e.Graphics.DrawString(ys(0).ToString("G4"), Font, Brushes.Black, labelX, plot.Bottom - Font.Height)
                For Each s As Series In onAxis
                    Dim pts As PointF() = s.Points.Select(Function(p) New PointF(
                        CSng(plot.Left + (p.XValue - xs(0)) / (xs(1) - xs(0)) * plot.Width),
                        CSng(plot.Bottom - (p.YValues(0) - ys(0)) / (ys(1) - ys(0)) * plot.Height))).ToArray()
                    Using pen As New Pen(s.Color, Math.Max(s.BorderWidth, 1))
                        If pts.Length > 1 Then e.Graphics.DrawLines(pen, pts)
                        For Each pt As PointF In pts
                            ' A small square marks every point in the series color whatever
                            ' MarkerStyle and MarkerColor hold, unlike the library, which draws
                            ' markers only in the style and color set.
                            e.Graphics.DrawRectangle(pen, pt.X - 1, pt.Y - 1, 2, 2)
                        Next
                    End Using
                Next
            Next
            e.Graphics.DrawString(area.AxisY.Title, Font, Brushes.Black, plot.Left + 4, plot.Top + 2)
        End Sub

    End Class

End Namespace
