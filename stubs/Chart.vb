' Stand-in for the chart control that Mono lacks: the control, its collections and its painting.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public Property BorderlineColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Draws the series of the first chart area in a plot area that maps each axis' Minimum
        ''' to Maximum, with a grid line and a label every Interval.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim ax As Axis = ChartAreas(0).AxisX, ay As Axis = ChartAreas(0).AxisY
            ' The stub paints nothing while either axis has Maximum not above Minimum, which
            ' includes the zeros they start at. The library's chart scales unset axes from the
            ' data instead.
            If ax.Maximum <= ax.Minimum Or ay.Maximum <= ay.Minimum Then Return
            Dim g As Graphics = e.Graphics
            ' A square plot area keeps a circle round where both axes span the same range.
            Dim plot As New RectangleF(70, 10, Math.Min(Width, Height) - 90, Math.Min(Width, Height) - 90)
            Dim toPoint = Function(x As Double, y As Double) New PointF(
                CSng(plot.Left + (x - ax.Minimum) / (ax.Maximum - ax.Minimum) * plot.Width),
                CSng(plot.Bottom - (y - ay.Minimum) / (ay.Maximum - ay.Minimum) * plot.Height))

            g.DrawRectangle(Pens.Black, plot.X, plot.Y, plot.Width, plot.Height)
            For Each tick In Ticks(ax)
                Dim p = toPoint(tick, ay.Minimum)
                g.DrawLine(Pens.LightGray, p.X, plot.Top, p.X, plot.Bottom)
                Dim text = tick.ToString(ax.LabelStyle.Format), labelFont = If(ax.LabelStyle.Font, Font)
                Dim size = g.MeasureString(text, labelFont)
                Dim state = g.Save()
                g.TranslateTransform(p.X, plot.Bottom + 4)
                g.RotateTransform(ax.LabelStyle.Angle)
                ' A turned label ends at its tick; an upright one stands centred below it.
                If ax.LabelStyle.Angle < 0 Then
                    g.DrawString(text, labelFont, Brushes.Black, -size.Width, -size.Height / 2)
                Else
                    g.DrawString(text, labelFont, Brushes.Black, -size.Width / 2, 0)
                End If
                g.Restore(state)
            Next
            For Each tick In Ticks(ay)
                Dim p = toPoint(ax.Minimum, tick)
                g.DrawLine(Pens.LightGray, plot.Left, p.Y, plot.Right, p.Y)
                Dim text = tick.ToString(ay.LabelStyle.Format), labelFont = If(ay.LabelStyle.Font, Font)
                Dim size = g.MeasureString(text, labelFont)
                g.DrawString(text, labelFont, Brushes.Black, plot.Left - size.Width - 2, p.Y - size.Height / 2)
            Next

            g.SetClip(plot)
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Every series is drawn against the first area's axes, whatever its ChartArea names.
            ' The library places each series in the area it names.
            For Each s In Series
                Dim points(s.Points.Count - 1) As PointF
                For i = 0 To points.Length - 1
                    points(i) = toPoint(s.Points(i).XValue, s.Points(i).YValues(0))
                Next
                If s.ChartType = SeriesChartType.Line And points.Length > 1 Then
                    Using pen As New Pen(s.Color, s.BorderWidth)
                        If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                        g.DrawLines(pen, points)
                    End Using
                End If
                If s.ChartType = SeriesChartType.Point Or s.MarkerStyle <> MarkerStyle.None Then
                    Using brush As New SolidBrush(If(s.MarkerColor.IsEmpty, s.Color, s.MarkerColor))
                        For Each p In points
                            g.FillEllipse(brush, p.X - s.MarkerSize / 2.0F, p.Y - s.MarkerSize / 2.0F, s.MarkerSize, s.MarkerSize)
                        Next
                    End Using
                End If
                For i = 0 To points.Length - 1
                    If Not String.IsNullOrEmpty(s.Points(i).Label) Then
                        Dim labelFont = If(s.Font, Font)
                        Dim size = g.MeasureString(s.Points(i).Label, labelFont)
                        g.DrawString(s.Points(i).Label, labelFont, Brushes.Black,
                                     Math.Min(points(i).X + s.MarkerSize, plot.Right - size.Width), points(i).Y - s.MarkerSize - size.Height)
                    End If
                Next
            Next
        End Sub

        ''' <summary>The values from Minimum to Maximum, Interval apart; none without an Interval.</summary>
        Private Shared Iterator Function Ticks(ByVal axis As Axis) As IEnumerable(Of Double)
            ' An Interval of zero, its starting value, gives no grid lines or labels here. The
            ' library picks an interval itself.
            If axis.Interval <= 0 Then Return
            Dim count = CInt(Math.Floor((axis.Maximum - axis.Minimum) / axis.Interval + 0.000001))
            For i = 0 To count
                Yield axis.Minimum + i * axis.Interval
            Next
        End Function
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
        Private ReadOnly chart As Chart

        Friend Sub New(ByVal chart As Chart)
            Me.chart = chart
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ChartArea)
            item.AxisX.Owner = chart
            item.AxisY.Owner = chart
            MyBase.InsertItem(index, item)
            chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Private ReadOnly chart As Chart

        Friend Sub New(ByVal chart As Chart)
            Me.chart = chart
        End Sub

        ''' <summary>Makes a new series of that name, adds it and returns it.</summary>
        Public Overloads Function Add(ByVal name As String) As Series
            Dim item As New Series With {.Name = name}
            Add(item)
            Return item
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Owner = chart
            MyBase.InsertItem(index, item)
            chart.Invalidate()
        End Sub
    End Class

End Namespace
