''' <summary>The checks and branches that the main form's jobs rest on.</summary>
Public Class BranchTests

    <Fact>
    Public Sub BadTensorInputIsRefused()
        Using form = OpenMainForm()
            ' Moving from sig_x to sig_y raises sig_x's Leave, which refuses the letters;
            ' MessageOf hands back the text of the box it closes.
            Assert.Equal("Please enter numbers only", MessageOf(Sub() TypeAndLeave(form.sig_x, "abc", form.sig_y)))
            ' Val would read "1,000" as 1.
            Assert.Equal("Please enter numbers only", MessageOf(Sub() TypeAndEnter(form.sig_x, "1,000")))
            form.sig_x.Text = "0"
            form.sig_y.Text = "0"
            ' With sig_x and sig_y already zero, a zero shear makes the whole tensor zero, which
            ' is refused, so no principal stress is shown.
            Assert.Equal("Please enter at least one non-zero value", MessageOf(Sub() TypeAndEnter(form.sig_xy, "0")))
            Assert.Equal("", form.max_prin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EqualNormalStressesAndZeroShearSetAnglesDirectly()
        Using form = OpenMainForm()
            EnterTensor(form, "50", "50", "20")
            ' Equal normal stresses with shear 20 give a principal angle of 45 degrees, half of
            ' the 90 that tan 2θ = 2·20/0 tends to.
            Assert.Equal("4.50E+01", form.prin_angle.Text)
            TypeAndEnter(form.sig_xy, "0")
            ' With zero shear as well, tan 2θ is 0/0, so both angles are expected as exact zeros.
            Assert.Equal({"0.00E+00", "0.00E+00"}, {form.prin_angle.Text, form.shear_angle.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ThetaNeedsRangeAndTensor()
        Using form = OpenMainForm()
            Assert.Equal("Please enter stress tensor data at 0 degrees first", MessageOf(Sub() TypeAndEnter(form.theta, "30")))
            ' Theta's Leave would check the typed value again.
            form.theta.Text = ""
            EnterTensor(form, "100", "0", "50")
            ' A value that is no number gets the same range message as one outside -360 to 360.
            Assert.Equal("Please enter a number between -360 and 360 degrees", MessageOf(Sub() TypeAndEnter(form.theta, "1,5")))
            Assert.Equal("Please enter a number between -360 and 360 degrees", MessageOf(Sub() TypeAndEnter(form.theta, "400")))
            Assert.Equal("", form.sig_x_trans.Text)
            form.theta.Text = ""
        End Using
    End Sub

    <Fact>
    Public Sub OnlyChangedInvariantsClearTheta()
        Using form = OpenMainForm()
            EnterTensor(form, "100", "0", "50")
            TypeAndEnter(form.theta, "30")
            ' Typing the same 100 again leaves theta and the transformed 118.3 in place, while 80
            ' changes the invariants and clears theta and all three transformed boxes.
            TypeAndEnter(form.sig_x, "100")
            Assert.Equal({"30", "1.18E+02"}, {form.theta.Text, form.sig_x_trans.Text})
            TypeAndEnter(form.sig_x, "80")
            Assert.Equal({"", "", "", ""}, {form.theta.Text, form.sig_x_trans.Text, form.sig_y_trans.Text, form.sig_xy_trans.Text})
            ' A flipped shear sign leaves the invariants as they were but moves the diameter.
            TypeAndEnter(form.theta, "30")
            TypeAndEnter(form.sig_xy, "-50")
            Assert.Equal({"", ""}, {form.theta.Text, form.sig_x_trans.Text})
            ' The diameter's first point is (σx, τxy), so its y now reads -50.
            Assert.Equal(-50.0, form.Chart1.Series(3).Points(0).YValues(0))
        End Using
    End Sub

    <Fact>
    Public Sub ZoomNeedsTensorAndRadius()
        Using form = OpenMainForm()
            Assert.Equal("Please enter complete stress tensor data at 0 degrees first", MessageOf(Sub() form.Zoom.PerformClick()))
            EnterTensor(form, "100", "0", "50")
            form.Zoom.PerformClick()
            EnterTensor(form, "50", "50", "0")
            ' With no radius to frame, the zoomed-in chart takes the full view.
            Dim area = form.Chart1.ChartAreas(0)
            Assert.Equal({-60.0, 60.0}, {area.AxisX.Minimum, area.AxisX.Maximum})
            form.Zoom.PerformClick()
            ' Once zoomed back out with a hydrostatic tensor, zooming in is refused and the button
            ' keeps its Zoom In caption.
            Assert.Equal("Zoom in not possible for hydrostatic state of stress", MessageOf(Sub() form.Zoom.PerformClick()))
            Assert.Equal("Zoom In", form.Zoom.Text)
        End Using
    End Sub
End Class
