Public Class Mohrs_Circle
    ' The tensor of the last calculation, so calc_invariant can tell a changed tensor from a repeated one.
    Private last_sig_x, last_sig_y, last_sig_xy As Double

    Private Sub sig_x_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sig_x.Leave
        If IsNumeric(sig_x.Text) = False And sig_x.Text <> "" Or InStr(sig_x.Text, ",") > 0 Then
            MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            sig_x.Focus()
        Else
            If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                ' All three boxes must be filled before anything is calculated, and an all-zero
                ' tensor has no circle to draw.
                If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                    MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                Else
                    calc_invariant()
                End If
            End If
        End If
    End Sub

    Private Sub sig_x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sig_x.KeyPress
        ' Enter runs the same check as Leave. Marking it handled stops the single-line TextBox
        ' from beeping.
        If e.KeyChar = ControlChars.Cr Then
            If IsNumeric(sig_x.Text) = False And sig_x.Text <> "" Or InStr(sig_x.Text, ",") > 0 Then
                MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            Else
                If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                    If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                        MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                    Else
                        calc_invariant()
                    End If
                End If
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub sig_y_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sig_y.Leave
        If IsNumeric(sig_y.Text) = False And sig_y.Text <> "" Or InStr(sig_y.Text, ",") > 0 Then
            MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            sig_y.Focus()
        Else
            If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                    MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                Else
                    calc_invariant()
                End If
            End If
        End If
    End Sub

    Private Sub sig_y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sig_y.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            If IsNumeric(sig_y.Text) = False And sig_y.Text <> "" Or InStr(sig_y.Text, ",") > 0 Then
                MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            Else
                If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                    If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                        MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                    Else
                        calc_invariant()
                    End If
                End If
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub sig_xy_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sig_xy.Leave
        If IsNumeric(sig_xy.Text) = False And sig_xy.Text <> "" Or InStr(sig_xy.Text, ",") > 0 Then
            MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            sig_xy.Focus()
        Else
            If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                    MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                Else
                    calc_invariant()
                End If
            End If
        End If
    End Sub

    Private Sub sig_xy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sig_xy.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            If IsNumeric(sig_xy.Text) = False And sig_xy.Text <> "" Or InStr(sig_xy.Text, ",") > 0 Then
                MsgBox("Please enter numbers only", MsgBoxStyle.Exclamation, "Check Data")
            Else
                If sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                    If Val(sig_x.Text) = 0 And Val(sig_y.Text) = 0 And Val(sig_xy.Text) = 0 Then
                        MsgBox("Please enter at least one non-zero value", MsgBoxStyle.Exclamation, "Check Stress Input")
                    Else
                        calc_invariant()
                    End If
                End If
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub theta_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles theta.Leave
        ' And binds tighter than Or, so this reads as (not numeric and not empty) or a comma, where
        ' Val would stop, or out of range.
        ' Empty text passes because Val gives 0. Refocusing keeps the user in the box until it is
        ' corrected.
        If IsNumeric(theta.Text) = False And theta.Text <> "" Or InStr(theta.Text, ",") > 0 Or Val(theta.Text) < -360 Or Val(theta.Text) > 360 Then
            MsgBox("Please enter a number between -360 and 360 degrees", MsgBoxStyle.Exclamation, "Check Theta Input")
            theta.Focus()
        Else
            If theta.Text <> "" And sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                calc_transform()
                plot_mohr_lines()

            ElseIf theta.Text <> "" Then
                MsgBox("Please enter stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
            End If
        End If
    End Sub

    Private Sub theta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles theta.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            If IsNumeric(theta.Text) = False And theta.Text <> "" Or InStr(theta.Text, ",") > 0 Or Val(theta.Text) < -360 Or Val(theta.Text) > 360 Then
                MsgBox("Please enter a number between -360 and 360 degrees", MsgBoxStyle.Exclamation, "Check Theta Input")
                theta.Focus()
            Else
                If theta.Text <> "" And sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                    calc_transform()
                    plot_mohr_lines()

                ElseIf theta.Text <> "" Then
                    MsgBox("Please enter stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
                End If
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub calc_transform()
        Dim sigma_x, sigma_y, sigma_xy, theta, sigma_x_trans, sigma_y_trans, sigma_xy_trans As Double

        'from internal variables convert text boxes to calculation variables
        sigma_x = Val(sig_x.Text)
        sigma_y = Val(sig_y.Text)
        sigma_xy = Val(sig_xy.Text)
        theta = Val(Me.theta.Text)

        'take original stress tensor and calculate transformed tensor using Eqns 11.11-11.13 from Mechanical Behavior of Materials by Norman Dowling
        sigma_x_trans = 0.5 * (sigma_x + sigma_y) + 0.5 * (sigma_x - sigma_y) * Math.Cos(2 * radians(theta)) + sigma_xy * Math.Sin(2 * radians(theta))
        sigma_y_trans = 0.5 * (sigma_x + sigma_y) - 0.5 * (sigma_x - sigma_y) * Math.Cos(2 * radians(theta)) - sigma_xy * Math.Sin(2 * radians(theta))
        sigma_xy_trans = -0.5 * (sigma_x - sigma_y) * Math.Sin(2 * radians(theta)) + sigma_xy * Math.Cos(2 * radians(theta))

        'display the transformed stress tensor with "scientific" format to [1.23E-4]
        Me.sig_x_trans.Text = Format(sigma_x_trans, "scientific")
        Me.sig_y_trans.Text = Format(sigma_y_trans, "scientific")
        Me.sig_xy_trans.Text = Format(sigma_xy_trans, "scientific")

    End Sub

    Private Sub calc_invariant()
        Dim sigma_max_prin, sigma_min_prin, sigma_x, sigma_y, sigma_xy, sigma_max_shear As Double

        ' Keep the previously displayed results before they are overwritten, so the change check
        ' further down can compare against them.
        sigma_max_prin = Val(Me.max_prin.Text)
        sigma_min_prin = Val(Me.min_prin.Text)
        sigma_max_shear = Val(Me.max_shear.Text)

        'from internal variables convert text boxes to calculation variables
        sigma_x = Val(Me.sig_x.Text)
        sigma_y = Val(Me.sig_y.Text)
        sigma_xy = Val(Me.sig_xy.Text)

        'take the input tensor and calculate maximum/minimum principal stresses and max shear stress at 0 
        'use Eqns 11.16-11.18 from Mechanical Behavior of Materials by Norman Dowling and display with "scientific" format [1.23E-4]
        Me.max_prin.Text = Format(0.5 * (sigma_x + sigma_y) + Math.Sqrt((0.5 * (sigma_x - sigma_y)) ^ 2 + sigma_xy ^ 2), "scientific")
        ' The minimum is the centre minus the same radius. With sig_x=100, sig_y=0, sig_xy=50 the
        ' centre is 50 and the radius 70.71, giving max 120.71, min -20.71 and max shear 70.71.
        ' The "scientific" format keeps two decimals, so 120.71 shows as 1.21E+02.
        Me.min_prin.Text = Format(0.5 * (sigma_x + sigma_y) - Math.Sqrt((0.5 * (sigma_x - sigma_y)) ^ 2 + sigma_xy ^ 2), "scientific")
        Me.max_shear.Text = Format(Math.Sqrt((0.5 * (sigma_x - sigma_y)) ^ 2 + sigma_xy ^ 2), "scientific")

        'use Eqns 11.20-11.21 to calc principal at 0 and shear angles at 0
        If sigma_x - sigma_y = 0 Then
            ' When sig_x equals sig_y the ratio below would be infinite or NaN, so the angle is
            ' set directly: 45 with shear present, 0 when there is none and every direction is
            ' principal.
            If sigma_xy = 0 Then
                Me.prin_angle.Text = Format(0, "scientific")
            Else
                Me.prin_angle.Text = Format(45, "scientific")
            End If
        Else
            ' Atan returns -90 to 90 degrees, so the angle shown lies in -45 to 45. For 100, 0, 50
            ' this is 0.5*Atan(100/100) = 22.5.
            Me.prin_angle.Text = Format(degrees(0.5 * Math.Atan(2 * sigma_xy / (sigma_x - sigma_y))), "scientific")
        End If
        If sigma_xy = 0 Then
            Me.shear_angle.Text = Format(0, "scientific")
        Else
            ' The same input gives 0.5*Atan(-100/100) = -22.5, 45 degrees from the principal
            ' angle. With zero shear the division is skipped and 0 is shown.
            Me.shear_angle.Text = Format(degrees(0.5 * Math.Atan(-(sigma_x - sigma_y) / (2 * sigma_xy))), "scientific")
        End If

        'this logic will reset calculated "transformed" tensor values if the tensor or the value of any principal or shear stress has changed
        'this will force inputing a new theta since the "stale" values are no longer valid
        If Val(Me.max_prin.Text) <> sigma_max_prin Or Val(Me.min_prin.Text) <> sigma_min_prin Or Val(Me.max_shear.Text) <> sigma_max_shear Or sigma_x <> last_sig_x Or sigma_y <> last_sig_y Or sigma_xy <> last_sig_xy Then
            last_sig_x = sigma_x
            last_sig_y = sigma_y
            last_sig_xy = sigma_xy
            Me.sig_x_trans.Text = ""
            Me.sig_y_trans.Text = ""
            Me.sig_xy_trans.Text = ""
            ' Clearing theta makes +Theta and -Theta restart at 1 or -1. Setting Text does not
            ' raise Leave, so no transform runs here.
            Me.theta.Text = ""
            'draw inital Mohr's circle with no rotation lines
            plot_mohr_circle()
        End If

    End Sub


    Public Function degrees(ByVal radians As Double) As Double
        Return (180 / Math.PI) * radians
    End Function

    Public Function radians(ByVal degrees As Double) As Double
        Return (Math.PI / 180) * degrees
    End Function

    Private Sub Mohrs_Circle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'basic setup of chart with X,Y Axis and a circle as series(0)
        Chart1.Series.Add("0")
        Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series(0).Points.AddXY(0, -150)
        Chart1.Series(0).Points.AddXY(0, 150)
        Chart1.Series(0).Color = Color.Black
        Chart1.Series(0).BorderWidth = 3

        Chart1.Series.Add("1")
        Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series(1).Points.AddXY(150, 0)
        Chart1.Series(1).Points.AddXY(-150, 0)
        Chart1.Series(1).Color = Color.Black
        Chart1.Series(1).BorderWidth = 3


        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "0.00E+00"
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "0.00E+00"

        Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
        Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chart1.ChartAreas(0).AxisX.Minimum = -100
        Chart1.ChartAreas(0).AxisY.Minimum = -100
        Chart1.ChartAreas(0).AxisX.Maximum = 100
        Chart1.ChartAreas(0).AxisY.Maximum = 100
        ' 100/8 gives a tick every 12.5 on both axes.
        Chart1.ChartAreas(0).AxisX.Interval = Chart1.ChartAreas(0).AxisX.Maximum / 8
        Chart1.ChartAreas(0).AxisY.Interval = Chart1.ChartAreas(0).AxisX.Maximum / 8
        Chart1.ChartAreas(0).AxisX.TextOrientation = DataVisualization.Charting.TextOrientation.Rotated270

    End Sub

    Public Sub plot_mohr_circle()
        Dim eta_y, eta_x, eta_xy, sigma_max_noround, sigma_min_noround, tau_max, center_x, center_y, interval As Double
        Dim circle_x(360), circle_y(360) As Double
        Dim axisx(), axisy() As Double

        'transfer updated text boxes to calc variables
        eta_x = Val(Me.sig_x.Text)
        eta_y = Val(Me.sig_y.Text)
        eta_xy = Val(Me.sig_xy.Text)

        'calculate max and min principal stresses at 0 deg - Eqn 11.16-11.17
        sigma_max_noround = 0.5 * (eta_x + eta_y) + Math.Sqrt((0.5 * (eta_x - eta_y)) ^ 2 + eta_xy ^ 2)
        sigma_min_noround = 0.5 * (eta_x + eta_y) - Math.Sqrt((0.5 * (eta_x - eta_y)) ^ 2 + eta_xy ^ 2)
        tau_max = 0.5 * Math.Abs(sigma_max_noround - sigma_min_noround)
        center_x = 0.5 * (sigma_max_noround + sigma_min_noround)
        center_y = 0

        'call simple routine to calculate X,Y points for a round circle
        draw_circle(center_x, center_y, tau_max, circle_x, circle_y)

        'set axis data
        Chart1.Series(0).Points.AddXY(0, -(1.2) * Math.Max(Math.Abs(sigma_max_noround), Math.Abs(sigma_min_noround)))
        Chart1.Series(0).Points.AddXY(0, (1.2) * Math.Max(Math.Abs(sigma_max_noround), Math.Abs(sigma_min_noround)))
        Chart1.Series(1).Points.AddXY(-(1.2) * Math.Max(Math.Abs(sigma_max_noround), Math.Abs(sigma_min_noround)), 0)
        Chart1.Series(1).Points.AddXY((1.2) * Math.Max(Math.Abs(sigma_max_noround), Math.Abs(sigma_min_noround)), 0)

        'set series(2) as circle and add points with XAxis and YAxis data
        Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        ' DataBindXY replaces the points from the previous call, so the circle is redrawn rather
        ' than added to.
        Chart1.Series(2).Points.DataBindXY(circle_x, circle_y)

        'set circle color and width
        Chart1.Series(2).Color = Color.Blue
        Chart1.Series(2).BorderWidth = 2
        Chart1.Series(2).XValueType = DataVisualization.Charting.ChartValueType.Double
        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "0.00E+00"
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "0.00E+00"

        'all these x and y settings are to keep a "Round" circle with the proper x,y intervals on tic marks
        If Me.Zoom.Text = "Zoom In" Or tau_max = 0 Then
            ' The button shows the next action, so "Zoom In" means the full view centred on the
            ' origin. Both views give equal X and Y ranges and one shared tick interval. With max
            ' 120.71 and min -20.71 this view spans ±144.85 with a step of 18.11. A zero radius
            ' leaves nothing to frame, so a hydrostatic tensor takes this view even when zoomed in.
            Chart1.ChartAreas(0).AxisX.Maximum = (1.2) * Math.Max(Math.Abs(sigma_max_noround), Math.Abs(sigma_min_noround))
            Chart1.ChartAreas(0).AxisX.Minimum = -Chart1.ChartAreas(0).AxisX.Maximum
            Chart1.ChartAreas(0).AxisY.Maximum = Chart1.ChartAreas(0).AxisX.Maximum
            Chart1.ChartAreas(0).AxisY.Minimum = -Chart1.ChartAreas(0).AxisX.Maximum
            interval = Chart1.ChartAreas(0).AxisX.Maximum / 8
            Chart1.ChartAreas(0).AxisX.Interval = interval
            Chart1.ChartAreas(0).AxisY.Interval = interval
        Else
            ' The zoomed view frames the circle alone. A centre of 50 and a radius of 70.71 give X
            ' from -34.85 to 134.85, Y ±84.85 and a step of 10.61.
            Chart1.ChartAreas(0).AxisX.Maximum = center_x + (1.2) * tau_max
            Chart1.ChartAreas(0).AxisX.Minimum = center_x - (1.2) * tau_max
            Chart1.ChartAreas(0).AxisY.Maximum = (1.2) * tau_max
            Chart1.ChartAreas(0).AxisY.Minimum = -(1.2) * tau_max
            interval = (Chart1.ChartAreas(0).AxisX.Maximum - Chart1.ChartAreas(0).AxisX.Minimum) / 16
            Chart1.ChartAreas(0).AxisX.Interval = interval
            Chart1.ChartAreas(0).AxisY.Interval = interval
        End If

        'draw stress tensor tic marks and additional lines
        ReDim axisx(1)
        ReDim axisy(1)
        ' The diameter joins (sig_x, sig_xy) and (sig_y, -sig_xy). Both ends lie on the circle,
        ' and its midpoint is the centre marked by Series(4).
        axisx(0) = eta_x
        axisy(0) = eta_xy
        axisx(1) = eta_y
        axisy(1) = -eta_xy

        ' After Load the chart holds three series, so the first plot adds the diameter line at
        ' index 3 and the centre dot at index 4, and later calls reuse them. plot_mohr_lines
        ' indexes Series(3), so this method must have run before it.
        If Chart1.Series.Count < 4 Then
            Chart1.Series.Add(3)
            Chart1.Series.Add(4)
        End If
        Chart1.Series(3).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series(3).Points.DataBindXY(axisx, axisy)
        Chart1.Series(3).Color = Color.Red
        Chart1.Series(3).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
        Chart1.Series(3).BorderWidth = 2
        Chart1.Series(3).XValueType = DataVisualization.Charting.ChartValueType.Double
        Chart1.Series(3).Points(0).Label = Format(Chart1.Series(3).Points(0).XValue, "scientific") + " , " + Format(Chart1.Series(3).Points(0).YValues(0), "scientific")
        Chart1.Series(3).Points(1).Label = Format(Chart1.Series(3).Points(1).XValue, "scientific") + " , " + Format(Chart1.Series(3).Points(1).YValues(0), "scientific")

        'add angle labels to lines
        Chart1.Series(3).MarkerColor = Color.Red
        Chart1.Series(3).MarkerSize = 10
        Chart1.Series(3).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
        Chart1.Series(3).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        'reset a small series(4) with cursor location dot
        Chart1.Series(4).ChartType = DataVisualization.Charting.SeriesChartType.Point
        ' The series is cleared first so only the current centre is shown.
        Chart1.Series(4).Points.Clear()
        Chart1.Series(4).Points.AddXY(center_x, center_y)
        Chart1.Series(4).Color = Color.Red
        Chart1.Series(4).MarkerSize = 10
        Chart1.Series(4).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
    End Sub

    Public Sub plot_mohr_lines()
        Dim eta_y, eta_x, eta_xy, eta_x_trans, eta_y_trans, eta_xy_trans, theta As Double
        Dim axisx(1), axisy(1) As Double


        'transfer updated text boxes to calc variables
        eta_x = Val(Me.sig_x.Text)
        eta_y = Val(Me.sig_y.Text)
        eta_xy = Val(Me.sig_xy.Text)
        theta = Val(Me.theta.Text)

        'calculated transformed points for etax and etay fixed on the circle and eta_xy in units
        'note also smae as sigmas in calc_tranform()
        eta_x_trans = 0.5 * (eta_x + eta_y) + 0.5 * (eta_x - eta_y) * Math.Cos(2 * radians(theta)) + eta_xy * Math.Sin(2 * radians(theta))
        eta_y_trans = 0.5 * (eta_x + eta_y) - 0.5 * (eta_x - eta_y) * Math.Cos(2 * radians(theta)) - eta_xy * Math.Sin(2 * radians(theta))
        eta_xy_trans = -0.5 * (eta_x - eta_y) * Math.Sin(2 * radians(theta)) + eta_xy * Math.Cos(2 * radians(theta))

        'set series(2) as cross lines and add points with XAxis and YAxis data for etax,etay and eta_xy,-eta_xy
        axisx(0) = eta_x_trans
        axisy(0) = eta_xy_trans
        axisx(1) = eta_y_trans
        axisy(1) = -eta_xy_trans

        Chart1.Series(3).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series(3).Points.DataBindXY(axisx, axisy)

        'add angle labels to lines
        Chart1.Series(3).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chart1.Series(3).Points(0).Label = Format(Chart1.Series(3).Points(0).XValue, "scientific") + " , " + Format(Chart1.Series(3).Points(0).YValues(0), "scientific")
        Chart1.Series(3).Points(1).Label = Format(Chart1.Series(3).Points(1).XValue, "scientific") + " , " + Format(Chart1.Series(3).Points(1).YValues(0), "scientific")
        Chart1.Series(3).Color = Color.Red
        Chart1.Series(3).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
        Chart1.Series(3).BorderWidth = 2
        Chart1.Series(3).XValueType = DataVisualization.Charting.ChartValueType.Double

    End Sub

    Public Sub draw_circle(ByVal center_x As Double, ByVal center_y As Double, ByVal radius As Double, ByRef circ_x() As Double, ByRef circ_y() As Double)
        Dim angle As Double
        Dim counter As Double

        ' This fills 361 points, indices 0 to 360, so the caller's arrays need at least that many.
        ' X uses minus cos, so the trace starts at (center_x - radius, center_y), the minimum
        ' principal stress. Y uses plus sin, so it passes over the top first.
        counter = 0
        'do Sin and consine manipulation of circle every 1 deg and assign to arrays
        For angle = 0 To 359
            'X=CenterX-radius*cos(2*pi*(degrees/360))
            circ_x(counter) = center_x - radius * Math.Cos(radians(angle))
            'Y=CenterY-radius*sin((2*pi*(degrees/360))
            circ_y(counter) = center_y + radius * Math.Sin(radians(angle))
            counter = counter + 1
        Next
        'need to get the last circle point at 360 deg to close circle precicely
        angle = 360
        ' The final point repeats the start, so the line series closes without a gap.
        circ_x(counter) = center_x - radius * Math.Cos(radians(angle))
        circ_y(counter) = center_y + radius * Math.Sin(radians(angle))

    End Sub

    Private Sub theta_plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theta_plus.Click
        'this logic allows some flexibility despite allowing only one clcik at a time. If user presses + or - first before a theta is entered
        'then these logic allows defaulting theta to 1.0 or -1.0 respectively as a start point to click once again from
        If Me.theta.Text <> "" And Val(Me.theta.Text) < 360 Then
            ' With Option Strict off the text is converted to a number before adding, so "5"
            ' becomes 6. Setting Text does not raise Leave, so the transform and lines are redrawn
            ' here.
            Me.theta.Text = Me.theta.Text + 1.0
            calc_transform()
            plot_mohr_lines()
        Else
            If Me.theta.Text = "" And sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                Me.theta.Text = 1
                calc_transform()
                plot_mohr_lines()
            ElseIf Val(Me.theta.Text) < 360 Then
                MsgBox("Please enter complete stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
            End If
        End If

    End Sub

    Private Sub theta_minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theta_minus.Click
        If Me.theta.Text <> "" And Val(Me.theta.Text) > -360 Then
            Me.theta.Text = Me.theta.Text - 1.0
            calc_transform()
            plot_mohr_lines()
        Else
            If Me.theta.Text = "" And sig_x.Text <> "" And sig_y.Text <> "" And sig_xy.Text <> "" Then
                Me.theta.Text = -1
                calc_transform()
                plot_mohr_lines()
            ElseIf Val(Me.theta.Text) > -360 Then
                MsgBox("Please enter complete stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
            End If
        End If
    End Sub

    Private Sub Zoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoom.Click
        Dim eta_y, eta_x, eta_xy, sigma_max, sigma_min, tau_max, center_x As Double
        Dim interval As Double

        eta_x = Val(Me.sig_x.Text)
        eta_y = Val(Me.sig_y.Text)
        eta_xy = Val(Me.sig_xy.Text)

        'calculate max and min principal stresses at 0 deg - Eqn 11.16-11.17
        sigma_max = 0.5 * (eta_x + eta_y) + Math.Sqrt((0.5 * (eta_x - eta_y)) ^ 2 + eta_xy ^ 2)
        sigma_min = 0.5 * (eta_x + eta_y) - Math.Sqrt((0.5 * (eta_x - eta_y)) ^ 2 + eta_xy ^ 2)
        tau_max = 0.5 * Math.Abs(sigma_max - sigma_min)
        center_x = 0.5 * (sigma_max + sigma_min)

        ' The text names the action about to happen and is flipped only after the axes are set.
        If Me.Zoom.Text = "Zoom Out" Then
            If Me.max_prin.Text <> "" Then
                Chart1.ChartAreas(0).AxisX.Maximum = (1.2) * Math.Max(Math.Abs(sigma_max), Math.Abs(sigma_min))
                Chart1.ChartAreas(0).AxisX.Minimum = -Chart1.ChartAreas(0).AxisX.Maximum
                Chart1.ChartAreas(0).AxisY.Maximum = Chart1.ChartAreas(0).AxisX.Maximum
                Chart1.ChartAreas(0).AxisY.Minimum = -Chart1.ChartAreas(0).AxisX.Maximum
                interval = Chart1.ChartAreas(0).AxisX.Maximum / 8
                Chart1.ChartAreas(0).AxisX.Interval = interval
                Chart1.ChartAreas(0).AxisY.Interval = interval
                Me.Zoom.Text = "Zoom In"
            Else
                MsgBox("Please enter complete stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
            End If

        Else
            ' Hydrostatic stress gives a zero-radius circle, so a zoomed view would have zero
            ' width. A non-empty max_prin is the sign that the invariants have been computed.
            If tau_max = 0 And Me.max_prin.Text <> "" Then
                MsgBox("Zoom in not possible for hydrostatic state of stress", MsgBoxStyle.Exclamation, "Zoom")
            Else
                If Me.max_prin.Text <> "" Then
                    Chart1.ChartAreas(0).AxisX.Maximum = center_x + (1.2) * tau_max
                    Chart1.ChartAreas(0).AxisX.Minimum = center_x - (1.2) * tau_max
                    Chart1.ChartAreas(0).AxisY.Maximum = (1.2) * tau_max
                    Chart1.ChartAreas(0).AxisY.Minimum = -(1.2) * tau_max
                    interval = (Chart1.ChartAreas(0).AxisX.Maximum - Chart1.ChartAreas(0).AxisX.Minimum) / 16
                    Chart1.ChartAreas(0).AxisX.Interval = interval
                    Chart1.ChartAreas(0).AxisY.Interval = interval
                    Me.Zoom.Text = "Zoom Out"

                Else
                    MsgBox("Please enter complete stress tensor data at 0 degrees first", MsgBoxStyle.Exclamation, "Check Stress Input")
                End If
            End If

        End If
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About.Click
        AboutBox.Show()
    End Sub

    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click
        HelpBox.Show()
    End Sub
End Class
