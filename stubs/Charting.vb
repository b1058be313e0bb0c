' Stand-in for the Chart control (System.Windows.Forms.DataVisualization.Charting), whose Mono
' assembly is an empty shell. It keeps the chart areas, axes and series that FrmMain sets and
' draws them plainly: the axes in their range with grid lines and labels, and the points of each
' enabled series.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting
    Public Enum DateTimeIntervalType
        Auto
        Number
        Years
        Months
        Weeks
        Days
        Hours
        Minutes
        Seconds
        Milliseconds
        NotSet
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum ScrollBarButtonStyles
        None
        ResetZoom
        SmallScroll
        All
    End Enum

    Public Enum SeriesChartType
        Point
        FastPoint
        Line
        FastLine
    End Enum

    Public Enum ChartValueType
        Auto
        [Double]
        [Single]
        Int32
        Int64
        UInt32
        UInt64
        [String]
        Int16
        UInt16
        DateTime
        [Date]
        Time
        DateTimeOffset
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mChartAreas As New ChartAreaCollection
        Private ReadOnly mSeries As SeriesCollection

        Public Sub New()
            mSeries = New SeriesCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas() As ChartAreaCollection
            Get
                Return mChartAreas
            End Get
        End Property

        Public ReadOnly Property Series() As SeriesCollection
            Get
                Return mSeries
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mChartAreas.Count = 0 Then Return
            Dim area As ChartArea = mChartAreas(0)
            Dim g As Graphics = e.Graphics
            ' Only the first chart area is drawn, in a fixed inset rectangle; InnerPlotPosition,
            ' Series.ChartArea and any further areas are not read, unlike the library, which lays
            ' out every area.
            Dim plot As New Rectangle(60, 10, Math.Max(ClientSize.Width - 75, 10), Math.Max(ClientSize.Height - 55, 10))
            Dim ax As Axis = area.AxisX, ay As Axis = area.AxisY
            Dim spanX As Double = If(ax.Maximum > ax.Minimum, ax.Maximum - ax.Minimum, 1)
            Dim spanY As Double = If(ay.Maximum > ay.Minimum, ay.Maximum - ay.Minimum, 1)
            Dim toX = Function(v As Double) CSng(plot.Left + (v - ax.Minimum) / spanX * plot.Width)
            Dim toY = Function(v As Double) CSng(plot.Bottom - (v - ay.Minimum) / spanY * plot.Height)

            Using gridPen As New Pen(Color.LightGray), axisPen As New Pen(Color.Black), brush As New SolidBrush(ForeColor)
                gridPen.DashStyle = DashStyle.Dash
                ' Y: a grid line and a label at each label interval.
                Dim stepY As Double = If(ay.LabelStyle.Interval > 0, ay.LabelStyle.Interval, spanY / 10)
                Dim n As Integer = 0
                Do While ay.Minimum + n * stepY <= ay.Maximum + stepY / 1000
                    Dim v As Double = ay.Minimum + n * stepY
                    g.DrawLine(gridPen, plot.Left, toY(v), plot.Right, toY(v))
                    g.DrawString(v.ToString(ay.LabelStyle.Format), Font, brush, 2, toY(v) - 7)
                    n += 1
                Loop
                ' X: six divisions, labelled as times of day (X values are days).
                For i As Integer = 0 To 6
                    Dim v As Double = ax.Minimum + spanX * i / 6
                    g.DrawLine(gridPen, toX(v), plot.Top, toX(v), plot.Bottom)
                    g.DrawString(DateTime.FromOADate(v).ToString(If(ax.LabelStyle.Format = "", "H:mm", ax.LabelStyle.Format)), Font, brush, toX(v) - 15, plot.Bottom + 3)
                Next
                g.DrawRectangle(axisPen, plot)
                g.DrawString(ax.Title, Font, brush, plot.Left + plot.Width \ 2 - 40, plot.Bottom + 20)
                g.DrawString(ay.Title, Font, brush, 2, plot.Bottom + 20)

                g.SetClip(plot)
                Dim palette As Color() = {Color.Blue, Color.Red, Color.Green, Color.Orange, Color.Purple, Color.Brown, Color.Teal, Color.Magenta}
                ' Every enabled series is drawn as square markers whatever its ChartType, so Line
                ' and FastLine series show no connecting lines, unlike the library; BorderWidth is
                ' not read either.
                For s As Integer = 0 To mSeries.Count - 1
                    Dim sr As Series = mSeries(s)
                    If Not sr.Enabled Then Continue For
                    Dim size As Integer = Math.Max(sr.MarkerSize, 2)
                    Using pointBrush As New SolidBrush(If(sr.Color.IsEmpty, palette(s Mod palette.Length), sr.Color))
                        For Each p As DataPoint In sr.Points
                            g.FillRectangle(pointBrush, toX(p.XValue) - size / 2.0F, toY(p.YValues(0)) - size / 2.0F, size, size)
                        Next
                    End Using
                Next
                g.ResetClip()
            End Using
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly mChart As Chart

        Friend Sub New(ByVal chart As Chart)
            mChart = chart
        End Sub

        Public Overloads Function Add(ByVal name As String) As Series
            Dim sr As New Series With {.Name = name}
            Add(sr)
            Return sr
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Chart = mChart
            MyBase.InsertItem(index, item)
            mChart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mChart.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        ''' <summary>
        ''' Both axes start at the fixed range 0 to 1 and never rescale to the data. In the library,
        ''' Minimum and Maximum default to automatic (NaN) and follow the points.
        ''' </summary>
        Public ReadOnly Property AxisX As New Axis With {.Maximum = 1}
        Public ReadOnly Property AxisY As New Axis With {.Maximum = 1}
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Axis
        Public Property Minimum As Double
        Public Property Maximum As Double
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IsLabelAutoFit As Boolean = True
        Public Property IsMarginVisible As Boolean = True
        Public Property Title As String = ""
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New Grid
        Public ReadOnly Property ScaleBreakStyle As New AxisScaleBreakStyle
        Public ReadOnly Property ScaleView As New AxisScaleView
        Public ReadOnly Property ScrollBar As New AxisScrollBar
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalType As DateTimeIntervalType
    End Class

    ''' <summary>Grid lines and tick marks alike.</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class AxisScaleBreakStyle
        Public Property Enabled As Boolean
    End Class

    Public Class AxisScaleView
        Public Property MinSize As Double
        Public Property MinSizeType As DateTimeIntervalType
        Public Property Position As Double
        Public Property Size As Double
        Public Property SizeType As DateTimeIntervalType
        Public Property SmallScrollMinSizeType As DateTimeIntervalType
    End Class

    Public Class AxisScrollBar
        Public Property ButtonStyle As ScrollBarButtonStyles
    End Class

    Public Class Series
        Private mEnabled As Boolean = True
        Friend Chart As Chart

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property MarkerSize As Integer = 5
        Public Property BorderWidth As Integer = 1
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As DataPointCollection

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                If Chart IsNot Nothing Then Chart.Invalidate()
            End Set
        End Property
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly mSeries As Series

        Friend Sub New(ByVal series As Series)
            mSeries = series
        End Sub

        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Add(New DataPoint(CDbl(xValue), CDbl(yValue)))
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            If mSeries.Chart IsNot Nothing Then mSeries.Chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If mSeries.Chart IsNot Nothing Then mSeries.Chart.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub

        Public Property XValue As Double
        Public Property YValues As Double()
    End Class
End Namespace
