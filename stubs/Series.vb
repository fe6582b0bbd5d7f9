' Stand-in for the chart control that Mono lacks: a series and its points.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Series
        Friend Owner As Chart

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Name As String
        Public Property ChartArea As String
        ''' <summary>
        ''' Starts as Point, the enum's first value, while the library's series starts as a column
        ''' chart.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public ReadOnly Property Points As DataPointCollection
        ''' <summary>
        ''' Left unset, this stays Color.Empty, whose alpha is zero, so lines and markers draw
        ''' invisibly. The library fills it from its palette.
        ''' </summary>
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property XValueType As ChartValueType
        Public Property MarkerColor As Color
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public Property Font As Font
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Label As String
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly series As Series

        Friend Sub New(ByVal series As Series)
            Me.series = series
        End Sub

        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub

        ''' <summary>Replaces the points by pairs of the two sequences.</summary>
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal yValue As IEnumerable)
            Clear()
            Dim ys As IEnumerator = yValue.GetEnumerator()
            For Each x In xValue
                ys.MoveNext()
                AddXY(CDbl(x), CDbl(ys.Current))
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If series.Owner IsNot Nothing Then series.Owner.Invalidate()
        End Sub
    End Class

    Public Enum SeriesChartType
        Point
        Line
    End Enum

    Public Enum ChartValueType
        [Double]
    End Enum

    Public Enum ChartDashStyle
        Solid
        Dash
    End Enum

    Public Enum MarkerStyle
        None
        Circle
    End Enum

End Namespace
