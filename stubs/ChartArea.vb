' Stand-in for the chart control that Mono lacks: a chart area and its axes.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Friend Owner As Chart
        Private _minimum, _maximum, _interval As Double

        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(ByVal value As Double)
                _minimum = value
                Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(ByVal value As Double)
                _maximum = value
                Changed()
            End Set
        End Property

        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(ByVal value As Double)
                _interval = value
                Changed()
            End Set
        End Property

        Public Property IntervalType As DateTimeIntervalType
        ''' <summary>
        ''' IsLabelAutoFit and TextOrientation are only stored and nothing here reads them. The
        ''' library uses them to lay out the axis labels and title.
        ''' </summary>
        Public Property IsLabelAutoFit As Boolean
        Public Property TextOrientation As TextOrientation
        Public ReadOnly Property LabelStyle As New LabelStyle

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property Format As String = ""
        Public Property Font As Font
    End Class

    Public Enum DateTimeIntervalType
        Number
    End Enum

    Public Enum TextOrientation
        Rotated270
    End Enum

End Namespace
