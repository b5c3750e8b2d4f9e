' Stands in for: System.Windows.Forms.DataVisualization.Charting (Chart, ChartArea, Axis, Grid,
' Legend, Series, DataPoint and their collections). Mono's assembly of that name only has the
' outline: ChartArea.AxisX, Chart.Legends, Series.SmartLabelStyle and the like are Nothing,
' BeginInit/EndInit throw NotImplementedException and Axis.CustomLabels has another type. This
' chart keeps what the forms set and draws each series as a line over its points; SaveImage
' writes that drawing. The enumerations (ChartDashStyle, SeriesChartType, ...) are Mono's.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.")
            End Get
        End Property

        Public Overloads Function Add(ByVal name As String) As T
            Dim element As New T()
            element.Name = name
            Add(element)
            Return element
        End Function
    End Class

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BorderlineWidth As Integer = 1

        ''' <summary>
        ''' Nothing is held back between BeginInit and EndInit here, whereas the framework's Chart
        ''' defers its layout and drawing until EndInit; EndInit here only repaints.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Sub SaveImage(ByVal imageStream As Stream, ByVal format As ImageFormat)
            Using picture As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(picture)
                    g.Clear(Color.White)
                    Draw(g)
                End Using
                picture.Save(imageStream, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics)
        End Sub

        ''' <summary>
        ''' Only the border and the series are drawn. ChartType, chart areas, axes, grids and
        ''' legends are ignored, so every series comes out as a line, on one scale shared by all
        ''' points' first Y values. The framework's Chart draws each series in its chart area by its
        ''' ChartType (columns by default), with axes and a legend.
        ''' </summary>
        Private Sub Draw(ByVal g As Graphics)
            If BorderlineDashStyle <> ChartDashStyle.NotSet Then
                Using pen As New Pen(If(BorderlineColor.IsEmpty, Color.Black, BorderlineColor), BorderlineWidth)
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            Dim points As New List(Of DataPoint)
            For Each s As Series In Series
                points.AddRange(s.Points)
            Next
            If points.Count = 0 Then Exit Sub
            Dim minX As Double = points.Min(Function(p) p.XValue), maxX As Double = points.Max(Function(p) p.XValue)
            Dim minY As Double = Math.Min(0, points.Min(Function(p) p.YValues(0))), maxY As Double = points.Max(Function(p) p.YValues(0))
            Dim area As New RectangleF(10, 10, Width - 20, Height - 20)
            Dim colors() As Color = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick}
            For i As Integer = 0 To Series.Count - 1
                Dim line As New List(Of PointF)
                For Each p As DataPoint In Series(i).Points
                    line.Add(New PointF(area.Left + CSng(If(maxX = minX, 0.5, (p.XValue - minX) / (maxX - minX)) * area.Width),
                                        area.Bottom - CSng(If(maxY = minY, 0.5, (p.YValues(0) - minY) / (maxY - minY)) * area.Height)))
                    ' IsValueShownAsLabel and LabelFormat are not read here; only a non-empty
                    ' Label is drawn, at the point. The framework's Chart shows the point's value
                    ' as its label when IsValueShownAsLabel is set.
                    If p.Label <> "" Then g.DrawString(p.Label, Series(i).Font, Brushes.Black, line(line.Count - 1))
                Next
                Using pen As New Pen(colors(i Mod colors.Length), 2)
                    If line.Count > 1 Then g.DrawLines(pen, line.ToArray())
                End Using
            Next
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property IsSameFontSizeForAllAxes As Boolean
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property IsStartedFromZero As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property MaximumAutoSize As Single = 75
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property ScrollBar As New AxisScrollBar
        Public ReadOnly Property StripLines As New Collection(Of StripLine)
        Public ReadOnly Property CustomLabels As New Collection(Of CustomLabel)
    End Class

    Public Class Grid
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class AxisScrollBar
        Public Property IsPositionedInside As Boolean = True
    End Class

    Public Class StripLine
    End Class

    Public Class CustomLabel
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Docking As Docking = Docking.Right
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property CustomProperties As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0!)
        Public Property IsXValueIndexed As Boolean
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public ReadOnly Property Points As New DataPointCollection
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
    End Class

    Public Class SmartLabelStyle
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle = LabelOutsidePlotAreaStyle.Partial
        Public Property CalloutLineColor As Color = Color.Black
        Public Property CalloutStyle As LabelCalloutStyle = LabelCalloutStyle.Underlined
        Public Property IsOverlappedHidden As Boolean = True
        Public Property MaxMovingDistance As Double = 30
        Public Property MovingDirection As LabelAlignmentStyles
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds a point; an X that is not a number becomes the point's axis label and its place its X.</summary>
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue As Object()) As Integer
            Dim point As New DataPoint(Count + 1, 0)
            If IsNumeric(xValue) Then point.XValue = CDbl(xValue) Else point.AxisLabel = CStr(xValue)
            point.YValues = Array.ConvertAll(yValue, Function(y) CDbl(y))
            Add(point)
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0!)
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Label As String = ""
        Public Property LabelFormat As String = ""
        Public Property LabelToolTip As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

End Namespace
