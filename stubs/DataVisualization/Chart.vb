' STAND-IN for the chart control of System.Windows.Forms.DataVisualization, which Mono does not
' implement and no served package holds. It keeps only the members that the two Form1 files use
' and paints them plainly: the title, a plot area scaled to the axis Minimum/Maximum where set and
' to the points elsewhere, the axis titles, each enabled series as a line or as markers, and a
' small legend. Its assembly is named MNkSU.DataVisualization so that Mono loads it, not its own.
Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only Point and Line exist in this stub; the library's enum has many more chart types.
    ''' </summary>
    Public Enum SeriesChartType
        Point
        Line
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
        Cross
        Star4
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>Elements read by index, as the base collection does, or by name.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.")
            End Get
        End Property
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.LightGray
    End Class

    Public Class TickMark
        Inherits Grid
        Public Property IntervalOffset As Double
    End Class

    Public Class Axis
        Public Property Title As String = ""
        ' NaN means "not set": the plot is then scaled to the points.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ' The chart to repaint when the points change; Chart.EndInit sets it.
        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' Defaults to Point in this stub, whereas a library series defaults to Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Point
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerStep As Integer = 1
        Public Property IsVisibleInLegend As Boolean = True
        Public Property ShadowColor As Color = Color.Empty
        Public Property YValuesPerPoint As Integer = 1
        Public Property Enabled As Boolean = True
        Public Property Label As String = ""
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Only series already in Series at EndInit get an owner, so points added to a series
        ''' created later don't repaint this stub, unlike the library chart, which redraws on any
        ''' change.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each s In Series
                s.Points.Owner = Me
            Next
            Invalidate()
        End Sub

        Private Shared Function Finite(value As Double) As Boolean
            Return Not Double.IsNaN(value) AndAlso Not Double.IsInfinity(value)
        End Function

        ' The axis range: Minimum/Maximum where set, the points' extent elsewhere.
        Private Shared Sub Range(axis As Axis, values As List(Of Double), ByRef low As Double, ByRef high As Double)
            low = If(Finite(axis.Minimum), axis.Minimum, If(values.Count > 0, values.Min(), 0))
            high = If(Finite(axis.Maximum), axis.Maximum, If(values.Count > 0, values.Max(), 1))
            If high <= low Then high = low + 1
        End Sub

        ' Tick positions: every Interval where it gives a readable count, else five divisions.
        Private Shared Function Ticks(axis As Axis, low As Double, high As Double) As List(Of Double)
            Dim stepSize = axis.Interval
            ' An Interval giving more than twenty ticks is replaced here by a fifth of the range,
            ' whereas the library keeps the Interval that was set.
            If stepSize <= 0 OrElse (high - low) / stepSize > 20 Then stepSize = (high - low) / 5
            Dim result As New List(Of Double)
            Dim value = Math.Ceiling(low / stepSize - 0.000001) * stepSize
            While value <= high + stepSize * 0.000001
                result.Add(value)
                value += stepSize
            End While
            Return result
        End Function

        Private Shared Sub DrawMarker(g As Graphics, style As MarkerStyle, fill As Color, border As Color, p As PointF, size As Integer)
            Dim box As New RectangleF(p.X - size / 2.0F, p.Y - size / 2.0F, size, size)
            Using brush As New SolidBrush(fill), pen As New Pen(If(border.IsEmpty, fill, border))
                Select Case style
                    Case MarkerStyle.Square
                        g.FillRectangle(brush, box)
                    Case MarkerStyle.Cross, MarkerStyle.Star4
                        g.DrawLine(pen, box.Left, p.Y, box.Right, p.Y)
                        g.DrawLine(pen, p.X, box.Top, p.X, box.Bottom)
                    Case Else
                        g.FillEllipse(brush, box)
                End Select
            End Using
        End Sub

        ''' <summary>
        ''' This stub paints only the first title and the first chart area, ignores Legends, the
        ''' secondary axes, minor grids, tick marks, labels and shadows, and lists every
        ''' legend-visible series on the right; the library draws all titles and areas and places
        ''' legends by its Legends collection.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim top As Single = 5
            If Titles.Count > 0 AndAlso Titles(0).Text <> "" Then
                Using bold As New Font(Font, FontStyle.Bold)
                    Dim size = g.MeasureString(Titles(0).Text, bold)
                    g.DrawString(Titles(0).Text, bold, Brushes.Black, (Width - size.Width) / 2, top)
                    top += size.Height + 5
                End Using
            End If
            If ChartAreas.Count = 0 Then Return
            Dim area = ChartAreas(0)
            Dim shown = Series.Where(Function(s) s.Enabled).ToList()

            Dim xs As New List(Of Double), ys As New List(Of Double)
            For Each s In shown
                For Each point In s.Points
                    If Finite(point.XValue) AndAlso Finite(point.YValues(0)) Then
                        xs.Add(point.XValue)
                        ys.Add(point.YValues(0))
                    End If
                Next
            Next
            Dim xLow, xHigh, yLow, yHigh As Double
            Range(area.AxisX, xs, xLow, xHigh)
            Range(area.AxisY, ys, yLow, yHigh)

            ' Legend of the series that show in it, on the right.
            Dim legendItems = shown.Where(Function(s) s.IsVisibleInLegend).ToList()
            Dim legendWidth As Single = 0
            For Each s In legendItems
                legendWidth = Math.Max(legendWidth, g.MeasureString(s.Name, Font).Width + 30)
            Next
            Dim plot As New RectangleF(70, top + 5, Width - 90 - legendWidth, Height - top - 55)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim toX = Function(x As Double) CSng(plot.Left + (x - xLow) / (xHigh - xLow) * plot.Width)
            Dim toY = Function(y As Double) CSng(plot.Bottom - (y - yLow) / (yHigh - yLow) * plot.Height)

            ' Grid, tick labels and axes.
            Using gridX As New Pen(area.AxisX.MajorGrid.LineColor), gridY As New Pen(area.AxisY.MajorGrid.LineColor)
                For Each x In Ticks(area.AxisX, xLow, xHigh)
                    g.DrawLine(gridX, toX(x), plot.Top, toX(x), plot.Bottom)
                    Dim label = Math.Round(x, 4).ToString()
                    g.DrawString(label, Font, Brushes.Black, toX(x) - g.MeasureString(label, Font).Width / 2, plot.Bottom + 2)
                Next
                For Each y In Ticks(area.AxisY, yLow, yHigh)
                    g.DrawLine(gridY, plot.Left, toY(y), plot.Right, toY(y))
                    Dim label = Math.Round(y, 4).ToString()
                    g.DrawString(label, Font, Brushes.Black, plot.Left - g.MeasureString(label, Font).Width - 2, toY(y) - Font.Height / 2)
                Next
            End Using
            Using axisX As New Pen(area.AxisX.LineColor), axisY As New Pen(area.AxisY.LineColor)
                g.DrawLine(axisX, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                g.DrawLine(axisY, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            Dim titleX = g.MeasureString(area.AxisX.Title, Font)
            g.DrawString(area.AxisX.Title, Font, Brushes.Black, plot.Left + (plot.Width - titleX.Width) / 2, plot.Bottom + Font.Height + 6)
            Dim titleY = g.MeasureString(area.AxisY.Title, Font)
            Dim saved = g.Save()
            g.TranslateTransform(5, plot.Top + (plot.Height + titleY.Width) / 2)
            g.RotateTransform(-90)
            g.DrawString(area.AxisY.Title, Font, Brushes.Black, 0, 0)
            g.Restore(saved)

            ' Series, clipped to the plot area.
            g.SetClip(plot)
            For Each s In shown
                Dim points = s.Points.Where(Function(p) Finite(p.XValue) AndAlso Finite(p.YValues(0))).
                    Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray()
                Dim lineColor = If(s.Color.IsEmpty, Color.Black, s.Color)
                Dim marker = If(s.MarkerColor.IsEmpty, lineColor, s.MarkerColor)
                If s.ChartType = SeriesChartType.Line AndAlso points.Length > 1 Then
                    Using pen As New Pen(lineColor, s.BorderWidth)
                        g.DrawLines(pen, points)
                    End Using
                End If
                If s.ChartType = SeriesChartType.Point OrElse s.MarkerStyle <> MarkerStyle.None Then
                    For i = 0 To points.Length - 1 Step Math.Max(1, s.MarkerStep)
                        DrawMarker(g, s.MarkerStyle, marker, s.MarkerBorderColor, points(i), s.MarkerSize)
                    Next
                End If
            Next
            g.ResetClip()

            Dim row As Single = plot.Top
            For Each s In legendItems
                Dim lineColor = If(s.Color.IsEmpty, If(s.MarkerColor.IsEmpty, Color.Black, s.MarkerColor), s.Color)
                Dim middle = row + Font.Height / 2.0F
                Using pen As New Pen(lineColor, 2)
                    g.DrawLine(pen, plot.Right + 10, middle, plot.Right + 25, middle)
                End Using
                g.DrawString(s.Name, Font, Brushes.Black, plot.Right + 28, row)
                row += Font.Height + 4
            Next
        End Sub
    End Class

End Namespace
