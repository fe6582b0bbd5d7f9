''' <summary>One test a job of the main form and its menus.</summary>
Public Class JobTests

    <Fact>
    Public Sub StartShowsMainFormWithItsChart()
        Using form = OpenMainForm()
            Assert.Equal("LORDETRA - Mohr's Circle 2D", form.Text)
            Assert.Equal(3, form.Chart1.Series.Count)
            Dim area = form.Chart1.ChartAreas(0)
            Assert.Equal({-100.0, 100.0, -100.0, 100.0}, {area.AxisX.Minimum, area.AxisX.Maximum, area.AxisY.Minimum, area.AxisY.Maximum})
        End Using
    End Sub

    <Fact>
    Public Sub TensorGivesInvariantsAndCircle()
        Using form = OpenMainForm()
            EnterTensor(form, "100", "0", "50")
            ' For 100, 0, 50 the centre is 50 and the radius √(50² + 50²) = 70.71, so the
            ' principal stresses are 120.71 and -20.71. The principal angle is half of atan(2·50 /
            ' 100) = 45, that is 22.5 degrees.
            Assert.Equal({"1.21E+02", "-2.07E+01", "7.07E+01", "2.25E+01", "-2.25E+01"},
                         {form.max_prin.Text, form.min_prin.Text, form.max_shear.Text, form.prin_angle.Text, form.shear_angle.Text})
            Dim circle = form.Chart1.Series(2).Points
            ' Each of the 361 circle points must lie 70.71 from the centre (50, 0), to two
            ' decimals.
            Assert.Equal(361, circle.Count)
            For Each p In circle
                Assert.Equal(70.71, Math.Sqrt((p.XValue - 50) ^ 2 + p.YValues(0) ^ 2), 2)
            Next
            ' The diameter runs from (σx, τxy) to (σy, -τxy).
            AssertDiameter(form, 100, 50, 0, -50)
        End Using
    End Sub

    <Fact>
    Public Sub TypedThetaTransformsTensor()
        Using form = OpenMainForm()
            EnterTensor(form, "100", "0", "50")
            TypeAndLeave(form.theta, "30", form.sig_x)
            ' At 30 degrees, σx' = 50 + 50·cos 60° + 50·sin 60° = 118.3, σy' = 50 - 25 - 43.3 =
            ' -18.3 and τ' = -50·sin 60° + 50·cos 60° = -18.3.
            Assert.Equal({"1.18E+02", "-1.83E+01", "-1.83E+01"}, {form.sig_x_trans.Text, form.sig_y_trans.Text, form.sig_xy_trans.Text})
            AssertDiameter(form, 118.3, -18.3, -18.3, 18.3)
        End Using
    End Sub

    <Fact>
    Public Sub ThetaButtonsStepByOneDegree()
        Using form = OpenMainForm()
            EnterTensor(form, "100", "0", "50")
            ' An empty theta steps from 0. At 1 degree σx' = 50 + 50·cos 2° + 50·sin 2° = 101.7,
            ' shown as 1.02E+02, and at 6 degrees it is 109.3.
            Dim steps = {({"", "+"}), ({"", "-"}), ({"5", "+"}), ({"5", "-"})}
            Dim results As New List(Of String)
            For Each [step] In steps
                form.theta.Text = [step](0)
                If [step](1) = "+" Then form.theta_plus.PerformClick() Else form.theta_minus.PerformClick()
                results.Add(form.theta.Text & " " & form.sig_x_trans.Text)
            Next
            Assert.Equal({"1 1.02E+02", "-1 9.82E+01", "6 1.09E+02", "4 1.06E+02"}, results)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomFramesCircleAndBack()
        Using form = OpenMainForm()
            EnterTensor(form, "100", "0", "50")
            Dim area = form.Chart1.ChartAreas(0)
            form.Zoom.PerformClick()
            Assert.Equal("Zoom Out", form.Zoom.Text)
            ' The zoomed bounds are the centre 50 ± 84.85 on X and ±84.85 on Y, 84.85 being 1.2
            ' times the radius 70.71.
            Assert.Equal(-34.85, area.AxisX.Minimum, 2)
            Assert.Equal(134.85, area.AxisX.Maximum, 2)
            Assert.Equal(-84.85, area.AxisY.Minimum, 2)
            Assert.Equal(84.85, area.AxisY.Maximum, 2)
            form.Zoom.PerformClick()
            Assert.Equal("Zoom In", form.Zoom.Text)
            ' Zoomed out, ±144.85 is 1.2 times the larger principal stress 120.71.
            Assert.Equal(-144.85, area.AxisX.Minimum, 2)
            Assert.Equal(144.85, area.AxisY.Maximum, 2)
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensHelpText()
        Using form = OpenMainForm()
            form.Help.PerformClick()
            Using help = OpenForm(Of HelpBox)()
                Assert.StartsWith("This tool will calculate and display Mohr's circle", help.HelpText.Text)
                ' The text opens at its start, and focus coming back leaves the caret where it was.
                Assert.Equal({0, 0}, {help.HelpText.SelectionStart, help.HelpText.SelectionLength})
                help.HelpText.SelectionStart = 100
                help.OKButton.Focus()
                help.HelpText.Focus()
                Assert.Equal({100, 0}, {help.HelpText.SelectionStart, help.HelpText.SelectionLength})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AboutMenuShowsNameAndVersion()
        Using form = OpenMainForm()
            form.About.PerformClick()
            Dim about = OpenForm(Of AboutBox)()
            Assert.Equal("About LORDETRA Mohr's Circle 2D", about.Text)
            Assert.Equal("LORDETRA Mohr's Circle 2D", about.LabelProductName.Text)
            Assert.Equal("Version " & GetType(Mohrs_Circle).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
            about.OKButton.PerformClick()
            Assert.True(about.IsDisposed)
            ' A second About must open a fresh box. It is closed so that no AboutBox stays open
            ' for later OpenForm calls, whose Single needs exactly one.
            form.About.PerformClick()
            OpenForm(Of AboutBox)().Close()
        End Using
    End Sub

    Private Sub AssertDiameter(ByVal form As Mohrs_Circle, ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double)
        Dim line = form.Chart1.Series(3).Points
        ' Coordinates match when they differ by less than 0.01.
        Assert.Equal({x0, y0, x1, y1}, {line(0).XValue, line(0).YValues(0), line(1).XValue, line(1).YValues(0)},
                     Function(a, b) Math.Abs(a - b) < 0.01)
    End Sub
End Class
