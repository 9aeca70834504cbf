' A plain stand-in for System.Windows.Forms.DataVisualization.Charting (not the real product):
' a chart control that holds its series' points and draws them as plain columns.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Unlike the library's Chart, which draws each series by its chart type and also draws legends
    ''' and grid lines, this class draws every series as columns and draws no legend or grid;
    ''' Legends and Palette are only stored.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _chartAreas As New ChartAreaCollection()
        Private ReadOnly _legends As New LegendCollection()
        Private ReadOnly _series As SeriesCollection

        Public Sub New()
            _series = New SeriesCollection(Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
            Get
                Return _chartAreas
            End Get
        End Property

        Public ReadOnly Property Legends As LegendCollection
            Get
                Return _legends
            End Get
        End Property

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return _series
            End Get
        End Property

        Public Property Palette As ChartColorPalette

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' Columns for every point of every series, with the X label under each column and the
        ' value above it where IsValueShownAsLabel is set.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim area As ChartArea = If(_chartAreas.Count > 0, _chartAreas(0), New ChartArea())
            Dim plot As New Rectangle(70, 20, Math.Max(10, Width - 90), Math.Max(10, Height - 130))
            If area.BackColor <> Color.Empty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            Dim points As List(Of DataPoint) = _series.SelectMany(Function(s) s.Points).ToList()
            ' The value axis always includes zero and spans only the first Y value of each point.
            ' IsLabelAutoFit, IntervalAutoMode and MajorGrid are never read, though the library
            ' uses them to lay out its axes.
            Dim top As Double = Math.Max(0, If(points.Count = 0, 0, points.Max(Function(p) p.YValues(0))))
            Dim bottom As Double = Math.Min(0, If(points.Count = 0, 0, points.Min(Function(p) p.YValues(0))))
            If top = bottom Then top = bottom + 1
            Dim zeroY As Single = CSng(plot.Bottom - (0 - bottom) / (top - bottom) * plot.Height)
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, zeroY, plot.Right, zeroY)
            Using f As New Font(Font.FontFamily, 8)
                g.DrawString(top.ToString("N2"), f, Brushes.Black, 2, plot.Top)
                g.DrawString(bottom.ToString("N2"), f, Brushes.Black, 2, plot.Bottom - 12)
                If area.AxisY.Title <> "" Then g.DrawString(area.AxisY.Title, If(area.AxisY.TitleFont, f), Brushes.Black, 2, plot.Top + plot.Height \ 2)
                If area.AxisX.Title <> "" Then g.DrawString(area.AxisX.Title, If(area.AxisX.TitleFont, f), Brushes.Black, plot.Left + plot.Width \ 2, Height - 20)
                If points.Count = 0 Then Return
                Dim slot As Single = CSng(plot.Width / points.Count)
                Dim i As Integer = 0
                For Each s As Series In _series
                    ' A series with no Color is drawn SeaGreen whatever Palette says, whereas the
                    ' library takes such colours from the palette.
                    Using b As New SolidBrush(If(s.Color = Color.Empty, Color.SeaGreen, s.Color)), labelBrush As New SolidBrush(If(s.LabelForeColor = Color.Empty, Color.Black, s.LabelForeColor))
                        For Each p As DataPoint In s.Points
                            Dim x As Single = plot.Left + i * slot + slot * 0.2F
                            Dim y As Single = CSng(plot.Bottom - (p.YValues(0) - bottom) / (top - bottom) * plot.Height)
                            g.FillRectangle(b, x, Math.Min(y, zeroY), slot * 0.6F, Math.Abs(zeroY - y))
                            If s.IsValueShownAsLabel Then g.DrawString(p.YValues(0).ToString(), f, labelBrush, x, Math.Min(y, zeroY) - 14)
                            Dim label As String = If(p.AxisLabel <> "", p.AxisLabel, p.XValue.ToString())
                            Dim state = g.Save()
                            g.TranslateTransform(x, plot.Bottom + 4)
                            If area.AxisX.LabelStyle.Angle <> 0 Then g.RotateTransform(area.AxisX.LabelStyle.Angle)
                            g.DrawString(label, f, Brushes.Black, 0, -If(area.AxisX.LabelStyle.Angle <> 0, slot * 0.6F, 0))
                            g.Restore(state)
                            i += 1
                        Next
                    End Using
                Next
            End Using
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits Collection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Dim found As Series = Me.FirstOrDefault(Function(s) s.Name = name)
                If found Is Nothing Then Throw New ArgumentException("No existe la serie '" & name & "'.")
                Return found
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Owner = _chart
            MyBase.InsertItem(index, item)
            _chart.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property CursorY As New Cursor()
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class Cursor
        Public Property LineDashStyle As ChartDashStyle
    End Class

    Public Class Axis
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property MajorGrid As New Grid()
        Public Property Title As String = ""
        Public Property TitleFont As Font
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class Series
        Friend Owner As Chart

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Color As Color
        Public Property CustomProperties As String = ""
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property LabelForeColor As Color
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle()
        Public ReadOnly Property Points As DataPointCollection
    End Class

    Public Class SmartLabelStyle
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle
        Public Property CalloutLineColor As Color
        Public Property CalloutStyle As LabelCalloutStyle
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ' A number for X is its value; any other X is the point's axis label. Y given as text
        ' (as Str() writes it, e.g. " 12.5") is read with the invariant culture.
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim p As New DataPoint()
            If TypeOf xValue Is String OrElse TypeOf xValue Is Date OrElse xValue Is Nothing OrElse TypeOf xValue Is DBNull Then
                p.AxisLabel = If(xValue Is Nothing OrElse TypeOf xValue Is DBNull, "", xValue.ToString())
                If TypeOf xValue Is Date Then p.XValue = CDate(xValue).ToOADate()
            Else
                p.XValue = Convert.ToDouble(xValue, Globalization.CultureInfo.InvariantCulture)
            End If
            p.YValues = yValue.Select(Function(y) ToDouble(y)).ToArray()
            If p.YValues.Length = 0 Then p.YValues = {0.0}
            Add(p)
            Return Count - 1
        End Function

        Private Shared Function ToDouble(y As Object) As Double
            If TypeOf y Is String Then Return Double.Parse(CStr(y).Trim(), Globalization.CultureInfo.InvariantCulture)
            Return Convert.ToDouble(y, Globalization.CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            If _series.Owner IsNot Nothing Then _series.Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If _series.Owner IsNot Nothing Then _series.Owner.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""
    End Class

    Public Enum ChartColorPalette
        None = 0
        SeaGreen = 11
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dot = 4
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    Public Enum DateTimeIntervalType
        Auto = 0
    End Enum

    Public Enum LabelOutsidePlotAreaStyle
        Yes = 0
        No = 1
    End Enum

    Public Enum LabelCalloutStyle
        None = 0
    End Enum

End Namespace
