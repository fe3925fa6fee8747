' Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build cannot
' be created. It holds only the members that Form1 uses and draws plainly: the plot area, each
' axis's minimum, maximum and title, and the points of each enabled series as a line with square
' markers, scaled to the axes. It redraws when an axis or the points change.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    ''' <summary>
    ''' Only Line is defined here, while the library offers many chart types. ChartType is stored
    ''' but never read while drawing, so every series is drawn as a line.
    ''' </summary>
    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum MarkerStyle
        None
        Square
    End Enum

    ''' <summary>
    ''' HitTestResult has no members here, unlike the library's class, which reports the chart
    ''' element found at a point.
    ''' </summary>
    Public Class HitTestResult
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(Sub(a) a.Chart = Me)
            Series = New ChartElementCollection(Of Series)(Sub(s) s.Chart = Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim plot As New Rectangle(60, 20, Width - 90, Height - 80)
            g.Clear(Color.White)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            For Each area In ChartAreas
                Dim x = area.AxisX, y = area.AxisY
                g.DrawRectangle(Pens.Black, plot)
                If x.Enabled <> AxisEnabled.False Then
                    DrawLabel(g, x.Minimum.ToString(), plot.Left, plot.Bottom + 4, StringAlignment.Center)
                    DrawLabel(g, x.Maximum.ToString(), plot.Right, plot.Bottom + 4, StringAlignment.Center)
                    DrawLabel(g, x.Title, plot.Left + plot.Width \ 2, plot.Bottom + 24, StringAlignment.Center)
                End If
                If y.Enabled <> AxisEnabled.False Then
                    DrawLabel(g, y.Maximum.ToString(), plot.Left - 4, plot.Top, StringAlignment.Far)
                    DrawLabel(g, y.Minimum.ToString(), plot.Left - 4, plot.Bottom - Font.Height, StringAlignment.Far)
                    DrawLabel(g, y.Title, plot.Left - 4, plot.Top + plot.Height \ 2, StringAlignment.Far)
                End If
                ' Axis limits start at 0 in this stub, so a chart whose limits are never set draws
                ' no series. In the library, limits default to NaN and the axis scales itself to
                ' the data.
                If x.Maximum <= x.Minimum OrElse y.Maximum <= y.Minimum Then Continue For
                Dim scaleX = plot.Width / (x.Maximum - x.Minimum)
                Dim scaleY = plot.Height / (y.Maximum - y.Minimum)
                g.SetClip(plot)
                For Each s In Series
                    If Not s.Enabled OrElse s.ChartArea <> area.Name Then Continue For
                    Dim points = s.Points.Select(Function(p) New PointF(
                        CSng(plot.Left + (p.XValue - x.Minimum) * scaleX),
                        CSng(plot.Bottom - (p.YValues(0) - y.Minimum) * scaleY))).ToArray()
                    If points.Length > 1 Then
                        Using pen As New Pen(s.Color, s.BorderWidth)
                            g.DrawLines(pen, points)
                        End Using
                    End If
                    If s.MarkerStyle = MarkerStyle.Square Then
                        Using brush As New SolidBrush(s.MarkerColor)
                            For Each p In points
                                g.FillRectangle(brush, p.X - s.MarkerSize / 2.0F, p.Y - s.MarkerSize / 2.0F, s.MarkerSize, s.MarkerSize)
                            Next
                        End Using
                    End If
                Next
                g.ResetClip()
            Next
        End Sub

        Private Sub DrawLabel(g As Graphics, text As String, x As Integer, y As Integer, alignment As StringAlignment)
            Using format As New StringFormat With {.Alignment = alignment}
                g.DrawString(text, Font, Brushes.Black, x, y, format)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' The chart's areas or series. Each one added learns its chart, so that its changes redraw it.
    ''' </summary>
    Public Class ChartElementCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Private ReadOnly attach As Action(Of T)

        Friend Sub New(attach As Action(Of T))
            Me.attach = attach
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            attach(item)
        End Sub
    End Class

    Public Class ChartArea
        Friend Chart As Chart
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis(Me)
        Public ReadOnly Property AxisY As New Axis(Me)
        Public ReadOnly Property AxisY2 As New Axis(Me)
    End Class

    Public Class Axis
        Private ReadOnly area As ChartArea
        Private minimumValue, maximumValue As Double
        Private titleValue As String = ""
        Public Property Enabled As AxisEnabled
        ''' <summary>
        ''' Interval is stored but never used. This stub labels only the minimum and maximum and
        ''' draws no gridlines, while the library places labels and gridlines at this spacing.
        ''' </summary>
        Public Property Interval As Double

        Friend Sub New(area As ChartArea)
            Me.area = area
        End Sub

        Public Property Minimum As Double
            Get
                Return minimumValue
            End Get
            Set(value As Double)
                minimumValue = value
                area.Chart?.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return maximumValue
            End Get
            Set(value As Double)
                maximumValue = value
                area.Chart?.Invalidate()
            End Set
        End Property

        Public Property Title As String
            Get
                Return titleValue
            End Get
            Set(value As String)
                titleValue = value
                area.Chart?.Invalidate()
            End Set
        End Property
    End Class

    Public Class Series
        Friend Chart As Chart
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property CustomProperties As String
        Public Property YValuesPerPoint As Integer = 1
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' This stub defaults the series color to RoyalBlue. The library defaults it to Color.Empty
        ''' and takes the color from the chart's palette.
        ''' </summary>
        Public Property Color As Color = Color.RoyalBlue
        Public Property BorderWidth As Integer = 1
        Public Property MarkerColor As Color
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public ReadOnly Property Points As New DataPointCollection(Me)
    End Class

    Public Class DataPointCollection
        Inherits ObjectModel.Collection(Of DataPoint)
        Private ReadOnly series As Series

        Friend Sub New(series As Series)
            Me.series = series
        End Sub

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint(xValue, {yValue}))
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            series.Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            series.Chart?.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public ReadOnly Property XValue As Double
        Public ReadOnly Property YValues As Double()

        ''' <summary>
        ''' The Y values come as one string, separated by commas, as the designer writes them.
        ''' </summary>
        Public Sub New(xValue As Double, yValues As String)
            Me.New(xValue, Array.ConvertAll(yValues.Split(","c), Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)))
        End Sub

        Friend Sub New(xValue As Double, yValues As Double())
            Me.XValue = xValue
            Me.YValues = yValues
        End Sub
    End Class

End Namespace
