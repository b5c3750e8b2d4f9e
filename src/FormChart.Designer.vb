<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChart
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
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint43 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim DataPoint44 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.2R, 1.1R)
        Dim DataPoint45 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.4R, 0R)
        Dim DataPoint46 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.07R, 0R)
        Dim DataPoint47 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.27R, 1.1R)
        Dim DataPoint48 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.47R, 0R)
        Dim DataPoint49 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.22R, 0R)
        Dim DataPoint50 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.42R, 0.7R)
        Dim DataPoint51 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.62R, 0R)
        Dim DataPoint52 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.43R, 0R)
        Dim DataPoint53 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.63R, 1.5R)
        Dim DataPoint54 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.83R, 0R)
        Dim DataPoint55 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.62R, 0R)
        Dim DataPoint56 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.82R, 7.7R)
        Dim DataPoint57 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.02R, 0R)
        Dim DataPoint58 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.18R, 0R)
        Dim DataPoint59 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.38R, 5R)
        Dim DataPoint60 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.58R, 0R)
        Dim DataPoint61 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.25R, 0R)
        Dim DataPoint62 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.45R, 84.9R)
        Dim DataPoint63 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.65R, 0R)
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint64 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.0R, 10.0R)
        Dim DataPoint65 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 5.0R)
        Dim DataPoint66 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(3.0R, 20.0R)
        Dim DataPoint67 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(4.0R, 15.0R)
        Dim DataPoint68 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(6.0R, 1.0R)
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim CustomLabel1 As System.Windows.Forms.DataVisualization.Charting.CustomLabel = New System.Windows.Forms.DataVisualization.Charting.CustomLabel()
        Dim StripLine3 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.2R, 1.1R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.4R, 0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.07R, 0R)
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.27R, 1.1R)
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.47R, 0R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.22R, 0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.42R, 0.7R)
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.62R, 0R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.43R, 0R)
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.63R, 1.5R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.83R, 0R)
        Dim DataPoint13 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.62R, 0R)
        Dim DataPoint14 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.82R, 7.7R)
        Dim DataPoint15 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.02R, 0R)
        Dim DataPoint16 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.18R, 0R)
        Dim DataPoint17 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.38R, 5R)
        Dim DataPoint18 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.58R, 0R)
        Dim DataPoint19 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.25R, 0R)
        Dim DataPoint20 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.45R, 84.9R)
        Dim DataPoint21 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.65R, 0R)
        Me.ButtonDraw = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonDraw
        '
        Me.ButtonDraw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDraw.Location = New System.Drawing.Point(875, 411)
        Me.ButtonDraw.Name = "ButtonDraw"
        Me.ButtonDraw.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDraw.TabIndex = 1
        Me.ButtonDraw.Text = "Draw"
        Me.ButtonDraw.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(6, 412)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(783, 20)
        Me.TextBox1.TabIndex = 2
        '
        'ButtonClear
        '
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClear.Location = New System.Drawing.Point(794, 411)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClear.TabIndex = 3
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'Chart2
        '
        ChartArea7.AxisX.Interval = 1.0R
        ChartArea7.AxisX.MajorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea7.AxisX.Maximum = 6.0R
        ChartArea7.AxisX.MaximumAutoSize = 1.0!
        ChartArea7.AxisX.Minimum = 0R
        ChartArea7.AxisY.Interval = 7.5R
        ChartArea7.AxisY.MajorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea7.AxisY.Maximum = 45.0R
        ChartArea7.AxisY.Minimum = 0R
        ChartArea7.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea7.IsSameFontSizeForAllAxes = True
        ChartArea7.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea7)
        Legend7.Alignment = System.Drawing.StringAlignment.Center
        Legend7.BorderColor = System.Drawing.Color.White
        Legend7.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Legend7.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend7.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend7)
        Me.Chart2.Location = New System.Drawing.Point(460, 23)
        Me.Chart2.Name = "Chart2"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.SplineArea
        Series7.CustomProperties = "IsXAxisQuantitative=True, EmptyPointValue=Zero"
        Series7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series7.Legend = "Legend1"
        Series7.LegendText = "Time (min.)"
        Series7.Name = "Series1"
        DataPoint43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataPoint43.IsValueShownAsLabel = False
        DataPoint43.IsVisibleInLegend = False
        DataPoint43.Label = "         ,2"
        DataPoint44.IsValueShownAsLabel = False
        DataPoint44.Label = ""
        DataPoint44.LabelFormat = ""
        DataPoint44.LabelToolTip = ""
        DataPoint45.IsValueShownAsLabel = False
        DataPoint45.Label = ""
        DataPoint46.IsValueShownAsLabel = False
        DataPoint46.Label = "         .27"
        DataPoint47.IsValueShownAsLabel = False
        DataPoint47.Label = ""
        DataPoint48.IsValueShownAsLabel = False
        DataPoint48.Label = ""
        DataPoint49.IsValueShownAsLabel = False
        DataPoint49.Label = "         .42"
        DataPoint50.Label = ""
        DataPoint51.Label = ""
        DataPoint52.Label = "         .63"
        DataPoint53.Label = ""
        DataPoint54.Label = ""
        DataPoint55.Label = "         .82"
        DataPoint56.Label = ""
        DataPoint57.Label = ""
        DataPoint58.Label = "         1.38"
        DataPoint59.AxisLabel = ""
        DataPoint59.Label = ""
        DataPoint59.LabelFormat = ""
        DataPoint59.LabelToolTip = ""
        DataPoint60.Label = ""
        DataPoint61.Label = "      1.45"
        Series7.Points.Add(DataPoint43)
        Series7.Points.Add(DataPoint44)
        Series7.Points.Add(DataPoint45)
        Series7.Points.Add(DataPoint46)
        Series7.Points.Add(DataPoint47)
        Series7.Points.Add(DataPoint48)
        Series7.Points.Add(DataPoint49)
        Series7.Points.Add(DataPoint50)
        Series7.Points.Add(DataPoint51)
        Series7.Points.Add(DataPoint52)
        Series7.Points.Add(DataPoint53)
        Series7.Points.Add(DataPoint54)
        Series7.Points.Add(DataPoint55)
        Series7.Points.Add(DataPoint56)
        Series7.Points.Add(DataPoint57)
        Series7.Points.Add(DataPoint58)
        Series7.Points.Add(DataPoint59)
        Series7.Points.Add(DataPoint60)
        Series7.Points.Add(DataPoint61)
        Series7.Points.Add(DataPoint62)
        Series7.Points.Add(DataPoint63)
        Series7.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series7.SmartLabelStyle.CalloutLineColor = System.Drawing.Color.Transparent
        Series7.SmartLabelStyle.CalloutStyle = System.Windows.Forms.DataVisualization.Charting.LabelCalloutStyle.None
        Series7.SmartLabelStyle.IsOverlappedHidden = False
        Series7.SmartLabelStyle.MaxMovingDistance = 20.0R
        Series7.SmartLabelStyle.MovingDirection = System.Windows.Forms.DataVisualization.Charting.LabelAlignmentStyles.Top
        Me.Chart2.Series.Add(Series7)
        Me.Chart2.Size = New System.Drawing.Size(261, 123)
        Me.Chart2.TabIndex = 4
        Me.Chart2.Text = "Chart2"
        '
        'Chart1
        '
        ChartArea8.AxisX.Interval = 1.0R
        ChartArea8.AxisX.Maximum = 6.0R
        ChartArea8.AxisX.Minimum = 0R
        ChartArea8.AxisY.Interval = 7.5R
        ChartArea8.AxisY.Maximum = 45.0R
        ChartArea8.AxisY.Minimum = 0R
        ChartArea8.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend8)
        Me.Chart1.Location = New System.Drawing.Point(26, 12)
        Me.Chart1.Name = "Chart1"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedArea
        Series8.Legend = "Legend1"
        Series8.Name = "Series1"
        Series8.Points.Add(DataPoint64)
        Series8.Points.Add(DataPoint65)
        Series8.Points.Add(DataPoint66)
        Series8.Points.Add(DataPoint67)
        Series8.Points.Add(DataPoint68)
        Me.Chart1.Series.Add(Series8)
        Me.Chart1.Size = New System.Drawing.Size(300, 300)
        Me.Chart1.TabIndex = 5
        Me.Chart1.Text = "Chart1"
        '
        'Chart3
        '
        ChartArea9.AxisX.Interval = 1.0R
        ChartArea9.AxisX.LineColor = System.Drawing.Color.Transparent
        ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea9.AxisX.Maximum = 6.0R
        ChartArea9.AxisX.MaximumAutoSize = 1.0!
        ChartArea9.AxisX.Minimum = 0R
        ChartArea9.AxisX.ScrollBar.IsPositionedInside = False
        ChartArea9.AxisX2.CustomLabels.Add(CustomLabel1)
        ChartArea9.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea9.AxisX2.Interval = 0.2R
        ChartArea9.AxisX2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea9.AxisX2.MajorGrid.Interval = 0R
        ChartArea9.AxisX2.Maximum = 0.8R
        ChartArea9.AxisX2.MaximumAutoSize = 0.8!
        ChartArea9.AxisX2.Minimum = 0R
        ChartArea9.AxisX2.StripLines.Add(StripLine3)
        ChartArea9.AxisY.Interval = 7.5R
        ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea9.AxisY.Maximum = 45.0R
        ChartArea9.AxisY.Minimum = 0R
        ChartArea9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea9.IsSameFontSizeForAllAxes = True
        ChartArea9.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea9)
        Legend9.Alignment = System.Drawing.StringAlignment.Center
        Legend9.BorderColor = System.Drawing.Color.White
        Legend9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Legend9.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend9.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend9)
        Me.Chart3.Location = New System.Drawing.Point(460, 162)
        Me.Chart3.Name = "Chart3"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.SplineArea
        Series9.CustomProperties = "IsXAxisQuantitative=True, EmptyPointValue=Zero"
        Series9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series9.Legend = "Legend1"
        Series9.LegendText = "Time (min.)"
        Series9.Name = "Series1"
        DataPoint1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataPoint1.IsValueShownAsLabel = False
        DataPoint1.IsVisibleInLegend = False
        DataPoint1.Label = "         ,2"
        DataPoint2.IsValueShownAsLabel = False
        DataPoint2.Label = ""
        DataPoint2.LabelFormat = ""
        DataPoint2.LabelToolTip = ""
        DataPoint3.IsValueShownAsLabel = False
        DataPoint3.Label = ""
        DataPoint4.IsValueShownAsLabel = False
        DataPoint4.Label = "         .27"
        DataPoint5.IsValueShownAsLabel = False
        DataPoint5.Label = ""
        DataPoint6.IsValueShownAsLabel = False
        DataPoint6.Label = ""
        DataPoint7.IsValueShownAsLabel = False
        DataPoint7.Label = "         .42"
        DataPoint8.Label = ""
        DataPoint9.Label = ""
        DataPoint10.Label = "         .63"
        DataPoint11.Label = ""
        DataPoint12.Label = ""
        DataPoint13.Label = "         .82"
        DataPoint14.Label = ""
        DataPoint15.Label = ""
        DataPoint16.Label = "         1.38"
        DataPoint17.AxisLabel = ""
        DataPoint17.Label = ""
        DataPoint17.LabelFormat = ""
        DataPoint17.LabelToolTip = ""
        DataPoint18.Label = ""
        DataPoint19.Label = "      1.45"
        Series9.Points.Add(DataPoint1)
        Series9.Points.Add(DataPoint2)
        Series9.Points.Add(DataPoint3)
        Series9.Points.Add(DataPoint4)
        Series9.Points.Add(DataPoint5)
        Series9.Points.Add(DataPoint6)
        Series9.Points.Add(DataPoint7)
        Series9.Points.Add(DataPoint8)
        Series9.Points.Add(DataPoint9)
        Series9.Points.Add(DataPoint10)
        Series9.Points.Add(DataPoint11)
        Series9.Points.Add(DataPoint12)
        Series9.Points.Add(DataPoint13)
        Series9.Points.Add(DataPoint14)
        Series9.Points.Add(DataPoint15)
        Series9.Points.Add(DataPoint16)
        Series9.Points.Add(DataPoint17)
        Series9.Points.Add(DataPoint18)
        Series9.Points.Add(DataPoint19)
        Series9.Points.Add(DataPoint20)
        Series9.Points.Add(DataPoint21)
        Series9.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series9.SmartLabelStyle.CalloutLineColor = System.Drawing.Color.Transparent
        Series9.SmartLabelStyle.CalloutStyle = System.Windows.Forms.DataVisualization.Charting.LabelCalloutStyle.None
        Series9.SmartLabelStyle.IsOverlappedHidden = False
        Series9.SmartLabelStyle.MaxMovingDistance = 20.0R
        Series9.SmartLabelStyle.MovingDirection = System.Windows.Forms.DataVisualization.Charting.LabelAlignmentStyles.Top
        Me.Chart3.Series.Add(Series9)
        Me.Chart3.Size = New System.Drawing.Size(384, 226)
        Me.Chart3.TabIndex = 6
        Me.Chart3.Text = "Chart3"
        '
        'FormChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(962, 444)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonDraw)
        Me.Name = "FormChart"
        Me.Text = "FormChart"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonDraw As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
