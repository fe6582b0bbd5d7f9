<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mohrs_Circle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.sig_x = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.sig_xy = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sig_y = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.shear_angle = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.prin_angle = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.max_shear = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.min_prin = New System.Windows.Forms.TextBox()
        Me.min_prin_label = New System.Windows.Forms.Label()
        Me.max_prin = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.theta = New System.Windows.Forms.TextBox()
        Me.sig_xy_trans = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sig_y_trans = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sig_x_trans = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.theta_plus = New System.Windows.Forms.Button()
        Me.theta_minus = New System.Windows.Forms.Button()
        Me.Zoom = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.About = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'sig_x
        '
        Me.sig_x.Location = New System.Drawing.Point(61, 19)
        Me.sig_x.Name = "sig_x"
        Me.sig_x.Size = New System.Drawing.Size(59, 20)
        Me.sig_x.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "sig_x"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sig_xy)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.sig_y)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.sig_x)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(51, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 57)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input Stress Tensor at 0 deg"
        '
        'sig_xy
        '
        Me.sig_xy.Location = New System.Drawing.Point(443, 19)
        Me.sig_xy.Name = "sig_xy"
        Me.sig_xy.Size = New System.Drawing.Size(59, 20)
        Me.sig_xy.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(406, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "sig_xy"
        '
        'sig_y
        '
        Me.sig_y.Location = New System.Drawing.Point(253, 19)
        Me.sig_y.Name = "sig_y"
        Me.sig_y.Size = New System.Drawing.Size(59, 20)
        Me.sig_y.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "sig_y"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.shear_angle)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.prin_angle)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.max_shear)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.min_prin)
        Me.GroupBox2.Controls.Add(Me.min_prin_label)
        Me.GroupBox2.Controls.Add(Me.max_prin)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(51, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(528, 79)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Invariants"
        '
        'shear_angle
        '
        Me.shear_angle.Location = New System.Drawing.Point(346, 54)
        Me.shear_angle.Name = "shear_angle"
        Me.shear_angle.ReadOnly = True
        Me.shear_angle.Size = New System.Drawing.Size(59, 20)
        Me.shear_angle.TabIndex = 12
        Me.shear_angle.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(287, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "shear angle"
        '
        'prin_angle
        '
        Me.prin_angle.Location = New System.Drawing.Point(147, 54)
        Me.prin_angle.Name = "prin_angle"
        Me.prin_angle.ReadOnly = True
        Me.prin_angle.Size = New System.Drawing.Size(59, 20)
        Me.prin_angle.TabIndex = 10
        Me.prin_angle.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(88, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "prin angle"
        '
        'max_shear
        '
        Me.max_shear.Location = New System.Drawing.Point(443, 22)
        Me.max_shear.Name = "max_shear"
        Me.max_shear.ReadOnly = True
        Me.max_shear.Size = New System.Drawing.Size(59, 20)
        Me.max_shear.TabIndex = 8
        Me.max_shear.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(387, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "max shear"
        '
        'min_prin
        '
        Me.min_prin.Location = New System.Drawing.Point(253, 22)
        Me.min_prin.Name = "min_prin"
        Me.min_prin.ReadOnly = True
        Me.min_prin.Size = New System.Drawing.Size(59, 20)
        Me.min_prin.TabIndex = 6
        Me.min_prin.TabStop = False
        '
        'min_prin_label
        '
        Me.min_prin_label.AutoSize = True
        Me.min_prin_label.Location = New System.Drawing.Point(204, 26)
        Me.min_prin_label.Name = "min_prin_label"
        Me.min_prin_label.Size = New System.Drawing.Size(43, 13)
        Me.min_prin_label.TabIndex = 7
        Me.min_prin_label.Text = "min prin"
        '
        'max_prin
        '
        Me.max_prin.Location = New System.Drawing.Point(61, 22)
        Me.max_prin.Name = "max_prin"
        Me.max_prin.ReadOnly = True
        Me.max_prin.Size = New System.Drawing.Size(59, 20)
        Me.max_prin.TabIndex = 2
        Me.max_prin.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "max prin"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.theta)
        Me.GroupBox3.Controls.Add(Me.sig_xy_trans)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.sig_y_trans)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.sig_x_trans)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(51, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(528, 57)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tensor at Specific Theta ="
        '
        'theta
        '
        Me.theta.Location = New System.Drawing.Point(140, 0)
        Me.theta.Name = "theta"
        Me.theta.Size = New System.Drawing.Size(43, 20)
        Me.theta.TabIndex = 10
        '
        'sig_xy_trans
        '
        Me.sig_xy_trans.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sig_xy_trans.Location = New System.Drawing.Point(443, 22)
        Me.sig_xy_trans.Name = "sig_xy_trans"
        Me.sig_xy_trans.ReadOnly = True
        Me.sig_xy_trans.Size = New System.Drawing.Size(59, 20)
        Me.sig_xy_trans.TabIndex = 8
        Me.sig_xy_trans.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(406, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "sig_xy"
        '
        'sig_y_trans
        '
        Me.sig_y_trans.Location = New System.Drawing.Point(253, 22)
        Me.sig_y_trans.Name = "sig_y_trans"
        Me.sig_y_trans.ReadOnly = True
        Me.sig_y_trans.Size = New System.Drawing.Size(59, 20)
        Me.sig_y_trans.TabIndex = 6
        Me.sig_y_trans.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(218, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "sig_y"
        '
        'sig_x_trans
        '
        Me.sig_x_trans.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sig_x_trans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sig_x_trans.Location = New System.Drawing.Point(61, 22)
        Me.sig_x_trans.Name = "sig_x_trans"
        Me.sig_x_trans.ReadOnly = True
        Me.sig_x_trans.Size = New System.Drawing.Size(59, 20)
        Me.sig_x_trans.TabIndex = 2
        Me.sig_x_trans.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "sig_x"
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Angle = -90
        ChartArea1.AxisX.Maximum = 100.0R
        ChartArea1.AxisX.Minimum = -100.0R
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(-2, 239)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(581, 508)
        Me.Chart1.TabIndex = 11
        Me.Chart1.Text = "Chart1"
        '
        'theta_plus
        '
        Me.theta_plus.Location = New System.Drawing.Point(565, 241)
        Me.theta_plus.Name = "theta_plus"
        Me.theta_plus.Size = New System.Drawing.Size(59, 27)
        Me.theta_plus.TabIndex = 12
        Me.theta_plus.Text = "+Theta"
        Me.theta_plus.UseVisualStyleBackColor = True
        '
        'theta_minus
        '
        Me.theta_minus.Location = New System.Drawing.Point(565, 269)
        Me.theta_minus.Name = "theta_minus"
        Me.theta_minus.Size = New System.Drawing.Size(59, 27)
        Me.theta_minus.TabIndex = 13
        Me.theta_minus.Text = "-Theta"
        Me.theta_minus.UseVisualStyleBackColor = True
        '
        'Zoom
        '
        Me.Zoom.Location = New System.Drawing.Point(561, 302)
        Me.Zoom.Name = "Zoom"
        Me.Zoom.Size = New System.Drawing.Size(66, 27)
        Me.Zoom.TabIndex = 14
        Me.Zoom.Text = "Zoom In"
        Me.Zoom.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help, Me.About})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(639, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Help
        '
        Me.Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(44, 20)
        Me.Help.Text = "Help"
        '
        'About
        '
        Me.About.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(52, 20)
        Me.About.Text = "About"
        '
        'Mohrs_Circle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 744)
        Me.Controls.Add(Me.Zoom)
        Me.Controls.Add(Me.theta_minus)
        Me.Controls.Add(Me.theta_plus)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(645, 770)
        Me.Name = "Mohrs_Circle"
        Me.Text = "LORDETRA - Mohr's Circle 2D"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sig_x As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sig_xy As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sig_y As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents max_shear As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents min_prin As System.Windows.Forms.TextBox
    Friend WithEvents min_prin_label As System.Windows.Forms.Label
    Friend WithEvents max_prin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents sig_xy_trans As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents sig_y_trans As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents sig_x_trans As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents theta As System.Windows.Forms.TextBox
    Friend WithEvents shear_angle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents prin_angle As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents theta_plus As System.Windows.Forms.Button
    Friend WithEvents theta_minus As System.Windows.Forms.Button
    Friend WithEvents Zoom As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents About As System.Windows.Forms.ToolStripMenuItem

End Class
