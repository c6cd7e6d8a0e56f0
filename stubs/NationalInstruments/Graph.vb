' Stand-in for National Instruments Measurement Studio's scatter graph (ScatterGraph, ScatterPlot,
' XAxis, YAxis, XYCursor), which no package registry serves. Plots keep their points up to
' HistoryCapacity, and the graph draws the visible plots on their axes with a data cursor.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace NationalInstruments.UI

    Public MustInherit Class Axis
        Implements ISupportInitialize

        Private _range As New Range(0, 10)
        Private _mode As AxisMode = AxisMode.AutoScaleLoose
        Private _visible As Boolean = True
        Private _caption As String = ""
        Friend Graph As WindowsForms.ScatterGraph

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property CaptionBackColor As Color = Color.Transparent
        Public Property CaptionFont As Font = Control.DefaultFont
        Public Property CaptionForeColor As Color = Color.Black
        Public Property EditRangeElapsedTimeFormat As String = ""
        Public Property EditRangeNumericFormatMode As NumericFormatMode
        Public ReadOnly Property MajorDivisions As New ScaleLabeledDivisions()
        Public ReadOnly Property MinorDivisions As New ScaleDivisions()

        Public Property Mode As AxisMode
            Get
                Return _mode
            End Get
            Set(ByVal value As AxisMode)
                _mode = value
                Changed()
            End Set
        End Property

        ''' <summary>In AutoScaleLoose mode this follows the data of the visible plots on the axis.</summary>
        Public Property Range As Range
            Get
                Return _range
            End Get
            Set(ByVal value As Range)
                _range = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Friend Sub FitTo(ByVal values As IEnumerable(Of Double))
            If _mode <> AxisMode.AutoScaleLoose OrElse Not values.Any() Then Return
            Dim lo As Double = values.Min(), hi As Double = values.Max()
            If hi = lo Then
                Dim pad As Double = If(lo = 0, 1, Math.Abs(lo) * 0.01)
                lo -= pad
                hi += pad
            Else
                Dim stepSize As Double = Math.Pow(10, Math.Floor(Math.Log10((hi - lo) / 5)))
                lo = Math.Floor(lo / stepSize) * stepSize
                hi = Math.Ceiling(hi / stepSize) * stepSize
            End If
            _range = New Range(lo, hi)
        End Sub

        Protected Sub Changed()
            If Graph IsNot Nothing Then Graph.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XAxis
        Inherits Axis
    End Class

    Public Class YAxis
        Inherits Axis
        Public Property CaptionPosition As YAxisPosition = YAxisPosition.Left
        Public Property Position As YAxisPosition = YAxisPosition.Left
    End Class

    ''' <summary>A plot that keeps its newest HistoryCapacity points.</summary>
    Public Class ScatterPlot
        Implements ISupportInitialize

        Private ReadOnly _x As New List(Of Double)
        Private ReadOnly _y As New List(Of Double)
        Private _capacity As Integer = 1000
        Private _visible As Boolean = True
        Private _lineColor As Color = Color.White
        Friend Graph As WindowsForms.ScatterGraph

        Public Property XAxis As XAxis
        Public Property YAxis As YAxis
        Public Property LineColorPrecedence As ColorPrecedence
        Public Property LineWidth As Single = 1
        Public Property PointColor As Color
        Public Property SmoothUpdates As Boolean

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(ByVal value As Color)
                _lineColor = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Lowering the capacity drops the oldest points beyond it.</summary>
        Public Property HistoryCapacity As Integer
            Get
                Return _capacity
            End Get
            Set(ByVal value As Integer)
                _capacity = Math.Max(1, value)
                Trim()
                Changed()
            End Set
        End Property

        Public ReadOnly Property HistoryCount As Integer
            Get
                Return _y.Count
            End Get
        End Property

        Public Sub PlotXYAppend(ByVal x As Double, ByVal y As Double)
            _x.Add(x)
            _y.Add(y)
            Trim()
            Changed()
        End Sub

        Public Sub ClearData()
            _x.Clear()
            _y.Clear()
            Changed()
        End Sub

        Public Function GetXData() As Double()
            Return _x.ToArray()
        End Function

        Public Function GetYData() As Double()
            Return _y.ToArray()
        End Function

        Private Sub Trim()
            Dim extra As Integer = _y.Count - _capacity
            If extra > 0 Then
                _x.RemoveRange(0, extra)
                _y.RemoveRange(0, extra)
            End If
        End Sub

        Private Sub Changed()
            If Graph IsNot Nothing Then Graph.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A cursor that sits on one point of its Plot, the newest until PointIndex is set.</summary>
    Public Class XYCursor
        Implements ISupportInitialize

        Private _plot As ScatterPlot
        Private _index As Integer = -1
        Private _visible As Boolean = True
        Friend Graph As WindowsForms.ScatterGraph

        Public Property HorizontalCrosshairLength As Single
        Public Property HorizontalCrosshairMode As CursorCrosshairMode
        Public Property VerticalCrosshairLength As Single
        Public Property VerticalCrosshairMode As CursorCrosshairMode
        Public Property LabelVisible As Boolean = True
        Public Property LineWidth As Single = 1
        Public Property PointSize As Size = New Size(9, 9)
        Public Property Color As Color = Color.Orange

        Public Property Plot As ScatterPlot
            Get
                Return _plot
            End Get
            Set(ByVal value As ScatterPlot)
                _plot = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>The point the cursor is on, kept within the plot's points; -1 when it has none.</summary>
        Public Property PointIndex As Integer
            Get
                If _plot Is Nothing OrElse _plot.HistoryCount = 0 Then Return -1
                If _index < 0 OrElse _index >= _plot.HistoryCount Then Return _plot.HistoryCount - 1
                Return _index
            End Get
            Set(ByVal value As Integer)
                _index = value
                If _plot IsNot Nothing Then _index = Math.Max(0, Math.Min(_plot.HistoryCount - 1, value))
                Changed()
            End Set
        End Property

        Public ReadOnly Property XPosition As Double
            Get
                Return If(PointIndex < 0, 0, _plot.GetXData()(PointIndex))
            End Get
        End Property

        Public ReadOnly Property YPosition As Double
            Get
                Return If(PointIndex < 0, 0, _plot.GetYData()(PointIndex))
            End Get
        End Property

        Private Sub Changed()
            If Graph IsNot Nothing Then Graph.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list of graph parts that tells each part which graph holds it.</summary>
    Public Class GraphItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly _attach As Action(Of T)

        Friend Sub New(ByVal attach As Action(Of T))
            _attach = attach
        End Sub

        Public Sub AddRange(ByVal items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            _attach(item)
        End Sub
    End Class

End Namespace

Namespace NationalInstruments.UI.WindowsForms

    ''' <summary>Draws its visible plots against their axes, the axes' labels and the visible cursors.</summary>
    Public Class ScatterGraph
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Plots As GraphItemCollection(Of ScatterPlot)
        Public ReadOnly Property XAxes As GraphItemCollection(Of XAxis)
        Public ReadOnly Property YAxes As GraphItemCollection(Of YAxis)
        Public ReadOnly Property Cursors As GraphItemCollection(Of XYCursor)
        Public Property CaptionBackColor As Color = Color.Transparent
        Public Property CaptionFont As Font = Control.DefaultFont
        Public Property CaptionVisible As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Plots = New GraphItemCollection(Of ScatterPlot)(Sub(p) p.Graph = Me)
            XAxes = New GraphItemCollection(Of XAxis)(Sub(a) a.Graph = Me)
            YAxes = New GraphItemCollection(Of YAxis)(Sub(a) a.Graph = Me)
            Cursors = New GraphItemCollection(Of XYCursor)(Sub(c) c.Graph = Me)
            Size = New Size(400, 250)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function ShownPlots(ByVal axis As Axis) As IEnumerable(Of ScatterPlot)
            Return Plots.Where(Function(p) p.Visible AndAlso (p.XAxis Is axis OrElse p.YAxis Is axis))
        End Function

        ''' <summary>Brings each auto-scaled axis to the data of its visible plots.</summary>
        Private Sub FitAxes()
            For Each a As XAxis In XAxes
                a.FitTo(ShownPlots(a).SelectMany(Function(p) p.GetXData()))
            Next
            For Each a As YAxis In YAxes
                a.FitTo(ShownPlots(a).SelectMany(Function(p) p.GetYData()))
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            FitAxes()
            Dim leftAxes = YAxes.Where(Function(a) a.Visible AndAlso a.Position = YAxisPosition.Left).ToList()
            Dim rightAxes = YAxes.Where(Function(a) a.Visible AndAlso a.Position = YAxisPosition.Right).ToList()
            Dim plotArea As New Rectangle(10 + 75 * leftAxes.Count, 10, 0, 0)
            plotArea.Width = Math.Max(10, Width - plotArea.X - 10 - 75 * rightAxes.Count)
            plotArea.Height = Math.Max(10, Height - 60)
            ' The plot area is always black with a white frame in this stub, whereas Measurement
            ' Studio's graph takes its plot area color and border from its properties.
            g.FillRectangle(Brushes.Black, plotArea)
            For i As Integer = 0 To leftAxes.Count - 1
                DrawYAxis(g, leftAxes(i), plotArea, plotArea.Left - 75 * i, True)
            Next
            For i As Integer = 0 To rightAxes.Count - 1
                DrawYAxis(g, rightAxes(i), plotArea, plotArea.Right + 75 * i, False)
            Next
            For Each a As XAxis In XAxes.Where(Function(x) x.Visible)
                DrawXAxis(g, a, plotArea)
            Next
            g.DrawRectangle(Pens.White, plotArea)
            g.SetClip(plotArea)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each p As ScatterPlot In Plots
                If Not p.Visible OrElse p.XAxis Is Nothing OrElse p.YAxis Is Nothing OrElse Not p.YAxis.Visible Then Continue For
                Dim xs() As Double = p.GetXData(), ys() As Double = p.GetYData()
                Dim pts As PointF() = Enumerable.Range(0, xs.Length).Select(Function(i) ToScreen(xs(i), ys(i), p, plotArea)).ToArray()
                Using pen As New Pen(p.LineColor, Math.Max(1.0F, p.LineWidth))
                    If pts.Length > 1 Then g.DrawLines(pen, pts)
                    If pts.Length = 1 Then g.DrawEllipse(pen, pts(0).X - 2, pts(0).Y - 2, 4, 4)
                End Using
            Next
            g.ResetClip()
            For Each c As XYCursor In Cursors
                If c.Visible AndAlso c.Plot IsNot Nothing AndAlso c.PointIndex >= 0 Then DrawCursor(g, c, plotArea)
            Next
        End Sub

        Private Shared Function ToScreen(ByVal x As Double, ByVal y As Double, ByVal p As ScatterPlot, ByVal area As Rectangle) As PointF
            Dim xr As Range = p.XAxis.Range, yr As Range = p.YAxis.Range
            Dim fx As Double = If(xr.Maximum = xr.Minimum, 0.5, (x - xr.Minimum) / (xr.Maximum - xr.Minimum))
            Dim fy As Double = If(yr.Maximum = yr.Minimum, 0.5, (y - yr.Minimum) / (yr.Maximum - yr.Minimum))
            fx = Math.Max(-1, Math.Min(2, fx))
            fy = Math.Max(-1, Math.Min(2, fy))
            Return New PointF(CSng(area.Left + fx * area.Width), CSng(area.Bottom - fy * area.Height))
        End Function

        Private Shared Sub DrawYAxis(ByVal g As Graphics, ByVal a As YAxis, ByVal area As Rectangle, ByVal x As Integer, ByVal onLeft As Boolean)
            Using b As New SolidBrush(a.MajorDivisions.LabelForeColor), pen As New Pen(a.MajorDivisions.GridColor)
                pen.DashStyle = DashStyle.Dot
                For i As Integer = 0 To 5
                    Dim v As Double = a.Range.Minimum + i * (a.Range.Maximum - a.Range.Minimum) / 5
                    Dim y As Single = area.Bottom - CSng(i * area.Height / 5)
                    Dim s As String = a.MajorDivisions.LabelFormat.FormatDouble(v)
                    Dim sz As SizeF = g.MeasureString(s, a.MajorDivisions.LabelFont)
                    g.DrawString(s, a.MajorDivisions.LabelFont, b, If(onLeft, x - sz.Width - 2, x + 2), y - sz.Height / 2)
                    If a.MajorDivisions.GridVisible Then g.DrawLine(pen, area.Left, y, area.Right, y)
                Next
            End Using
            Using b As New SolidBrush(a.CaptionForeColor)
                Dim sz As SizeF = g.MeasureString(a.Caption, a.CaptionFont)
                g.DrawString(a.Caption, a.CaptionFont, b, If(onLeft, x - 72, x + 72 - sz.Width), area.Top)
            End Using
        End Sub

        Private Shared Sub DrawXAxis(ByVal g As Graphics, ByVal a As XAxis, ByVal area As Rectangle)
            Using b As New SolidBrush(a.MajorDivisions.LabelForeColor), pen As New Pen(a.MajorDivisions.GridColor)
                pen.DashStyle = DashStyle.Dot
                For i As Integer = 0 To 4
                    Dim v As Double = a.Range.Minimum + i * (a.Range.Maximum - a.Range.Minimum) / 4
                    Dim x As Single = area.Left + CSng(i * area.Width / 4)
                    Dim s As String = a.MajorDivisions.LabelFormat.FormatDouble(v)
                    Dim sz As SizeF = g.MeasureString(s, a.MajorDivisions.LabelFont)
                    g.DrawString(s, a.MajorDivisions.LabelFont, b, Math.Max(0, Math.Min(x - sz.Width / 2, area.Right - sz.Width)), area.Bottom + 2)
                    If a.MajorDivisions.GridVisible Then g.DrawLine(pen, x, area.Top, x, area.Bottom)
                Next
            End Using
            Using b As New SolidBrush(a.CaptionForeColor)
                Dim sz As SizeF = g.MeasureString(a.Caption, a.CaptionFont)
                g.DrawString(a.Caption, a.CaptionFont, b, area.Left + (area.Width - sz.Width) / 2, area.Bottom + 22)
            End Using
        End Sub

        Private Shared Sub DrawCursor(ByVal g As Graphics, ByVal c As XYCursor, ByVal area As Rectangle)
            Dim p As ScatterPlot = c.Plot
            If p.XAxis Is Nothing OrElse p.YAxis Is Nothing Then Return
            Dim pt As PointF = ToScreen(c.XPosition, c.YPosition, p, area)
            Using pen As New Pen(c.Color, Math.Max(1.0F, c.LineWidth))
                g.DrawLine(pen, area.Left, pt.Y, area.Right, pt.Y)
                g.DrawLine(pen, pt.X, area.Top, pt.X, area.Bottom)
                g.DrawRectangle(pen, pt.X - c.PointSize.Width / 2.0F, pt.Y - c.PointSize.Height / 2.0F, c.PointSize.Width, c.PointSize.Height)
            End Using
            If Not c.LabelVisible Then Return
            Dim label As String = p.XAxis.MajorDivisions.LabelFormat.FormatDouble(c.XPosition) & ", " & p.YAxis.MajorDivisions.LabelFormat.FormatDouble(c.YPosition)
            Dim sz As SizeF = g.MeasureString(label, SystemFonts.DefaultFont)
            Dim lx As Single = Math.Min(pt.X + 6, area.Right - sz.Width), ly As Single = Math.Max(area.Top, pt.Y - sz.Height - 6)
            g.FillRectangle(Brushes.Black, lx, ly, sz.Width, sz.Height)
            Using b As New SolidBrush(c.Color)
                g.DrawString(label, SystemFonts.DefaultFont, b, lx, ly)
            End Using
        End Sub
    End Class

End Namespace
