' Stand-in for National Instruments Measurement Studio's Windows Forms controls (Switch, Led, Slide,
' Knob), which no package registry serves. Each draws itself plainly and keeps the state that
' VelneDor reads and writes.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports NationalInstruments.UI

Namespace NationalInstruments.UI.WindowsForms

    ''' <summary>Members shared by the controls that carry a caption.</summary>
    Public MustInherit Class CaptionedControl
        Inherits Control
        Implements ISupportInitialize

        Private _caption As String = ""

        Protected Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property CaptionBackColor As Color = Color.Transparent
        Public Property CaptionFont As Font = Control.DefaultFont
        Public Property CaptionForeColor As Color = Color.Black
        Public Property CaptionPosition As CaptionPosition = CaptionPosition.Top
        ''' <summary>
        ''' This is stored but never read, so a caption is always drawn horizontally; Measurement
        ''' Studio turns a side caption by this setting.
        ''' </summary>
        Public Property CaptionVerticalOrientation As VerticalCaptionOrientation
        Public Property CaptionVisible As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Draws the caption in its band and returns the area left for the control.</summary>
        Protected Function DrawCaption(ByVal g As Graphics) As Rectangle
            Dim area As Rectangle = ClientRectangle
            If Not CaptionVisible OrElse _caption = "" Then Return area
            Dim h As Integer = CInt(g.MeasureString(_caption, CaptionFont).Height) + 2
            Dim band As Rectangle
            ' Only Left gets its own band. Every other position, Right and Bottom included, draws
            ' the caption across the top, while Measurement Studio places it on the named side.
            If CaptionPosition = CaptionPosition.Left Then
                Dim w As Integer = Math.Min(area.Width \ 2, CInt(g.MeasureString(_caption, CaptionFont).Width) + 4)
                band = New Rectangle(0, 0, w, area.Height)
                area = New Rectangle(w, 0, area.Width - w, area.Height)
            Else
                band = New Rectangle(0, 0, area.Width, h)
                area = New Rectangle(0, h, area.Width, Math.Max(1, area.Height - h))
            End If
            If CaptionBackColor.A > 0 Then
                Using b As New SolidBrush(CaptionBackColor)
                    g.FillRectangle(b, band)
                End Using
            End If
            Using b As New SolidBrush(CaptionForeColor)
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    g.DrawString(_caption, CaptionFont, b, band, sf)
                End Using
            End Using
            Return area
        End Function
    End Class

    ''' <summary>A two-state switch. Every change of Value raises StateChanging, which may cancel it, then StateChanged.</summary>
    Public Class Switch
        Inherits CaptionedControl

        Private _value As Boolean

        Public Event StateChanging As EventHandler(Of ActionCancelEventArgs)
        Public Event StateChanged As EventHandler(Of ActionEventArgs)

        Public Sub New()
            Size = New Size(50, 50)
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(ByVal newValue As Boolean)
                If newValue = _value Then Return
                Dim e As New ActionCancelEventArgs()
                RaiseEvent StateChanging(Me, e)
                If e.Cancel Then Return
                _value = newValue
                Invalidate()
                RaiseEvent StateChanged(Me, New ActionEventArgs())
            End Set
        End Property

        Public Property InteractionMode As BooleanInteractionMode = BooleanInteractionMode.SwitchWhenPressed
        Public Property OnColor As Color = Color.Lime
        Public Property OffColor As Color = Color.DarkGreen
        ''' <summary>
        ''' Only HorizontalSlide is drawn as itself. Every other style is a plain filled square,
        ''' while Measurement Studio draws each switch style in its own shape.
        ''' </summary>
        Public Property SwitchStyle As SwitchStyle = SwitchStyle.PushButton

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Select Case InteractionMode
                Case BooleanInteractionMode.SwitchWhenPressed, BooleanInteractionMode.SwitchUntilReleased, BooleanInteractionMode.LeftClick
                    Value = Not Value
            End Select
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Return
            Select Case InteractionMode
                Case BooleanInteractionMode.SwitchWhenReleased, BooleanInteractionMode.SwitchUntilReleased
                    Value = Not Value
            End Select
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As Rectangle = DrawCaption(g)
            area.Inflate(-3, -3)
            If area.Width < 2 OrElse area.Height < 2 Then Return
            Dim face As Color = If(_value, OnColor, OffColor)
            If Not Enabled Then face = Color.FromArgb(face.A, (face.R + 128) \ 2, (face.G + 128) \ 2, (face.B + 128) \ 2)
            Using b As New SolidBrush(face)
                If SwitchStyle = SwitchStyle.HorizontalSlide Then
                    Dim half As Integer = area.Width \ 2
                    g.FillRectangle(Brushes.DimGray, area)
                    g.FillRectangle(b, If(_value, New Rectangle(area.X + half, area.Y, area.Width - half, area.Height), New Rectangle(area.X, area.Y, half, area.Height)))
                Else
                    g.FillRectangle(b, area)
                End If
            End Using
            g.DrawRectangle(Pens.Black, area)
        End Sub
    End Class

    ''' <summary>A lamp that shows Value in OnColor or OffColor, blinking while on when BlinkMode is On.</summary>
    Public Class Led
        Inherits CaptionedControl

        Private _value As Boolean
        Private _blinkMode As LedBlinkMode
        Private _blinkOff As Boolean
        Private ReadOnly _blinkTimer As New Timer()

        Public Sub New()
            Size = New Size(40, 40)
            _blinkTimer.Interval = 500
            AddHandler _blinkTimer.Tick, Sub()
                                             _blinkOff = Not _blinkOff
                                             Invalidate()
                                         End Sub
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(ByVal newValue As Boolean)
                _value = newValue
                UpdateBlink()
            End Set
        End Property

        Public Property BlinkMode As LedBlinkMode
            Get
                Return _blinkMode
            End Get
            Set(ByVal mode As LedBlinkMode)
                _blinkMode = mode
                UpdateBlink()
            End Set
        End Property

        Public Property BlinkInterval As TimeSpan
            Get
                Return TimeSpan.FromMilliseconds(_blinkTimer.Interval)
            End Get
            Set(ByVal interval As TimeSpan)
                _blinkTimer.Interval = Math.Max(1, CInt(interval.TotalMilliseconds))
            End Set
        End Property

        Public Property OnColor As Color = Color.Lime
        Public Property OffColor As Color = Color.DarkGreen
        ''' <summary>
        ''' Round3D is drawn as a flat circle, and every other style, flat Round included, as a
        ''' square; Measurement Studio draws round and square styles, flat or shaded, as named.
        ''' </summary>
        Public Property LedStyle As LedStyle = LedStyle.Round3D
        ''' <summary>
        ''' This is stored but never drawn, unlike Measurement Studio, which draws the chosen border
        ''' around the lamp.
        ''' </summary>
        Public Property Border As Border

        Private Sub UpdateBlink()
            _blinkOff = False
            _blinkTimer.Enabled = _value AndAlso _blinkMode = LedBlinkMode.On
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As Rectangle = DrawCaption(g)
            area.Inflate(-2, -2)
            If area.Width < 2 OrElse area.Height < 2 Then Return
            Using b As New SolidBrush(If(_value AndAlso Not _blinkOff, OnColor, OffColor))
                If LedStyle = LedStyle.Round3D Then
                    g.FillEllipse(b, area)
                    g.DrawEllipse(Pens.Black, area)
                Else
                    g.FillRectangle(b, area)
                    g.DrawRectangle(Pens.Black, area)
                End If
            End Using
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _blinkTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' A numeric pointer held within Range. ValueChanged follows every change; AfterChangeValue
    ''' follows a change that the user made with the mouse or the keys.
    ''' </summary>
    Public MustInherit Class NumericPointerControl
        Inherits CaptionedControl

        Private _value As Double
        Private _range As New Range(0, 10)

        Public Event ValueChanged As EventHandler
        Public Event AfterChangeValue As EventHandler(Of AfterChangeNumericValueEventArgs)

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, True)
            TabStop = True
        End Sub

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(ByVal newValue As Double)
                newValue = Math.Max(_range.Minimum, Math.Min(_range.Maximum, newValue))
                If newValue = _value Then Return
                _value = newValue
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Range As Range
            Get
                Return _range
            End Get
            Set(ByVal r As Range)
                _range = r
                Value = _value
                Invalidate()
            End Set
        End Property

        Public Property CoercionMode As NumericCoercionMode = NumericCoercionMode.None
        Public Property CoercionInterval As Double = 1
        Public Property CoercionIntervalBase As Double
        Public Property FillColor As Color = Color.SteelBlue
        Public Property PointerColor As Color = Color.LightSteelBlue
        ''' <summary>
        ''' This is never read and no base line is drawn, while Measurement Studio draws the scale's
        ''' base line in this color.
        ''' </summary>
        Public Property ScaleBaseLineColor As Color = Color.Black
        ''' <summary>
        ''' This is stored but never read: a Slide always puts its scale below the track, and a Knob
        ''' always puts its labels around the dial, while Measurement Studio draws the scale on the
        ''' named side.
        ''' </summary>
        Public Property ScalePosition As NumericScalePosition
        Public Property ScaleType As ScaleType = ScaleType.Linear
        Public Property ScaleVisible As Boolean = True
        ''' <summary>
        ''' This is stored only and no tooltip is ever shown, unlike Measurement Studio, which shows
        ''' the value in a tooltip while the pointer is dragged.
        ''' </summary>
        Public Property ToolTipsEnabled As Boolean = True
        Public ReadOnly Property MajorDivisions As New ScaleLabeledDivisions With {.Interval = 1}
        ''' <summary>
        ''' Neither Slide nor Knob ever draws these, while Measurement Studio draws minor ticks from
        ''' them.
        ''' </summary>
        Public ReadOnly Property MinorDivisions As New ScaleDivisions()

        ''' <summary>The position 0..1 of a value along the scale.</summary>
        Protected Function Fraction(ByVal v As Double) As Double
            If ScaleType = ScaleType.Logarithmic AndAlso _range.Minimum > 0 Then
                Return (Math.Log10(v) - Math.Log10(_range.Minimum)) / (Math.Log10(_range.Maximum) - Math.Log10(_range.Minimum))
            End If
            If _range.Maximum = _range.Minimum Then Return 0
            Return (v - _range.Minimum) / (_range.Maximum - _range.Minimum)
        End Function

        ''' <summary>The value at a position 0..1 along the scale, before coercion.</summary>
        Protected Function ValueAt(ByVal f As Double) As Double
            f = Math.Max(0, Math.Min(1, f))
            If ScaleType = ScaleType.Logarithmic AndAlso _range.Minimum > 0 Then
                Return Math.Pow(10, Math.Log10(_range.Minimum) + f * (Math.Log10(_range.Maximum) - Math.Log10(_range.Minimum)))
            End If
            Return _range.Minimum + f * (_range.Maximum - _range.Minimum)
        End Function

        Protected Function Coerce(ByVal v As Double) As Double
            Select Case CoercionMode
                Case NumericCoercionMode.ToInterval
                    If CoercionInterval > 0 Then v = CoercionIntervalBase + Math.Round((v - CoercionIntervalBase) / CoercionInterval) * CoercionInterval
                Case NumericCoercionMode.ToDivisions
                    If ScaleType = ScaleType.Logarithmic AndAlso v > 0 Then
                        v = Math.Pow(10, Math.Round(Math.Log10(v)))
                    ElseIf MajorDivisions.Interval > 0 Then
                        v = _range.Minimum + Math.Round((v - _range.Minimum) / MajorDivisions.Interval) * MajorDivisions.Interval
                    End If
            End Select
            Return Math.Max(_range.Minimum, Math.Min(_range.Maximum, v))
        End Function

        ''' <summary>Sets Value as a user's change and reports it through AfterChangeValue.</summary>
        Protected Sub UserSetValue(ByVal v As Double)
            Dim oldValue As Double = _value
            Value = Coerce(v)
            If _value <> oldValue Then RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs(oldValue, _value))
        End Sub

        ''' <summary>One step of the keys: the coercion interval, or a twentieth of the range.</summary>
        Protected Function KeyStep() As Double
            If CoercionMode = NumericCoercionMode.ToInterval AndAlso CoercionInterval > 0 Then Return CoercionInterval
            Return (_range.Maximum - _range.Minimum) / 20
        End Function

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Up, Keys.Right
                    StepBy(1)
                Case Keys.Down, Keys.Left
                    StepBy(-1)
                Case Keys.Home
                    UserSetValue(_range.Minimum)
                Case Keys.End
                    UserSetValue(_range.Maximum)
            End Select
        End Sub

        Protected Overridable Sub StepBy(ByVal direction As Integer)
            If ScaleType = ScaleType.Logarithmic AndAlso _value > 0 Then
                UserSetValue(_value * Math.Pow(10, direction))
            Else
                UserSetValue(_value + direction * KeyStep())
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            If e.Button = MouseButtons.Left Then UserSetValue(ValueAtPoint(e.Location))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then UserSetValue(ValueAtPoint(e.Location))
        End Sub

        Protected MustOverride Function ValueAtPoint(ByVal p As Point) As Double
    End Class

    ''' <summary>A horizontal slide with a scale below its track.</summary>
    Public Class Slide
        Inherits NumericPointerControl

        ''' <summary>
        ''' This is stored but never read: every slide is drawn as the same flat track and thumb,
        ''' while Measurement Studio draws the chosen style.
        ''' </summary>
        Public Property SlideStyle As SlideStyle

        Public Sub New()
            Size = New Size(200, 60)
        End Sub

        Private Function Track() As Rectangle
            Dim area As Rectangle = ClientRectangle
            Dim top As Integer = If(CaptionVisible AndAlso Caption <> "", CInt(CaptionFont.GetHeight()) + 4, 2)
            Return New Rectangle(area.X + 10, area.Y + top + 4, Math.Max(1, area.Width - 20), 10)
        End Function

        Private Function NiceStep(ByVal atLeast As Double) As Double
            Dim result As Double = MajorDivisions.Interval
            Dim factors() As Double = {2, 2.5, 2}
            Dim i As Integer = 0
            While result < atLeast
                result *= factors(i Mod 3)
                i += 1
            End While
            Return result
        End Function

        Protected Overrides Function ValueAtPoint(ByVal p As Point) As Double
            Dim t As Rectangle = Track()
            Return ValueAt((p.X - t.X) / CDbl(t.Width))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            DrawCaption(g)
            Dim t As Rectangle = Track()
            Dim x As Integer = t.X + CInt(Fraction(Value) * t.Width)
            g.FillRectangle(Brushes.DimGray, t)
            Using b As New SolidBrush(FillColor)
                g.FillRectangle(b, t.X, t.Y, x - t.X, t.Height)
            End Using
            g.FillRectangle(Brushes.Silver, x - 4, t.Y - 4, 8, t.Height + 8)
            g.DrawRectangle(Pens.Black, x - 4, t.Y - 4, 8, t.Height + 8)
            If MajorDivisions.Interval <= 0 Then Return
            Using p As New Pen(ForeColor), b As New SolidBrush(ForeColor)
                ' Ticks and labels sit on multiples of a step: the interval times 1, 2 or 5 times a power
                ' of ten, labels far enough apart not to overlap, and at most 50 ticks.
                Dim span As Double = Math.Max(1.0E-9, Range.Maximum - Range.Minimum)
                Dim widest As Single = g.MeasureString(MajorDivisions.LabelFormat.FormatDouble(Range.Maximum), Font).Width + 4
                Dim labelStep As Double = NiceStep(span * widest / t.Width)
                Dim stepSize As Double = labelStep
                For Each divisor As Integer In {5, 2}
                    If labelStep / divisor >= Math.Max(span / 50, MajorDivisions.Interval) Then
                        stepSize = labelStep / divisor
                        Exit For
                    End If
                Next
                Dim first As Long = CLng(Math.Ceiling(Range.Minimum / stepSize - 1.0E-9))
                Dim last As Long = CLng(Math.Floor(Range.Maximum / stepSize + 1.0E-9))
                Dim labelEvery As Long = CLng(Math.Round(labelStep / stepSize))
                For i As Long = first To last
                    Dim v As Double = i * stepSize
                    Dim tx As Integer = t.X + CInt(Fraction(v) * t.Width)
                    g.DrawLine(p, tx, t.Bottom + 4, tx, t.Bottom + 9)
                    If i Mod labelEvery = 0 Then
                        Dim s As String = MajorDivisions.LabelFormat.FormatDouble(v)
                        g.DrawString(s, Font, b, tx - g.MeasureString(s, Font).Width / 2, t.Bottom + 10)
                    End If
                Next
            End Using
        End Sub
    End Class

    ''' <summary>A round knob whose pointer turns along ScaleArc. The keys wrap around its range.</summary>
    Public Class Knob
        Inherits NumericPointerControl

        ''' <summary>
        ''' This is never read. A left press or drag anywhere in the control sets the value, while
        ''' in Measurement Studio these modes decide where a press or drag takes effect.
        ''' </summary>
        Public Property InteractionMode As RadialNumericPointerInteractionModes = RadialNumericPointerInteractionModes.ClickAndDragInside
        Public Property ScaleArc As New Arc(225, -270)

        Public Sub New()
            Size = New Size(120, 120)
        End Sub

        Protected Overrides Sub StepBy(ByVal direction As Integer)
            If ScaleType = ScaleType.Linear AndAlso direction > 0 AndAlso Value >= Range.Maximum Then
                UserSetValue(Range.Minimum)
            ElseIf ScaleType = ScaleType.Linear AndAlso direction < 0 AndAlso Value <= Range.Minimum Then
                UserSetValue(Range.Maximum)
            Else
                MyBase.StepBy(direction)
            End If
        End Sub

        Private Function Dial() As RectangleF
            Dim area As Rectangle = ClientRectangle
            Dim d As Single = Math.Max(4, Math.Min(area.Width, area.Height) - 30)
            Return New RectangleF((area.Width - d) / 2, (area.Height - d) / 2, d, d)
        End Function

        Private Function AngleOf(ByVal v As Double) As Double
            Return ScaleArc.StartAngle + Fraction(v) * ScaleArc.SweepAngle
        End Function

        Protected Overrides Function ValueAtPoint(ByVal p As Point) As Double
            Dim c As RectangleF = Dial()
            Dim angle As Double = Math.Atan2(-(p.Y - (c.Y + c.Height / 2)), p.X - (c.X + c.Width / 2)) * 180 / Math.PI
            Dim f As Double = (angle - ScaleArc.StartAngle) / ScaleArc.SweepAngle
            f = f - Math.Floor(f)
            If Math.Abs(f * ScaleArc.SweepAngle) > Math.Abs(ScaleArc.SweepAngle) Then f = 1
            Return ValueAt(f)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            DrawCaption(g)
            Dim c As RectangleF = Dial()
            Dim cx As Single = c.X + c.Width / 2, cy As Single = c.Y + c.Height / 2
            g.FillEllipse(If(Enabled, Brushes.Gainsboro, Brushes.DarkGray), c)
            g.DrawEllipse(Pens.Black, c)
            Using b As New SolidBrush(ForeColor)
                If ScaleVisible AndAlso MajorDivisions.Interval > 0 Then
                    Dim marks As New List(Of Double)
                    If ScaleType = ScaleType.Logarithmic AndAlso Range.Minimum > 0 Then
                        Dim v As Double = Range.Minimum
                        While v <= Range.Maximum * 1.000001
                            marks.Add(v)
                            v *= 10
                        End While
                    Else
                        For i As Integer = 0 To CInt(Math.Min(20, Math.Floor((Range.Maximum - Range.Minimum) / MajorDivisions.Interval)))
                            marks.Add(Range.Minimum + i * MajorDivisions.Interval)
                        Next
                    End If
                    For Each v As Double In marks
                        Dim a As Double = AngleOf(v) * Math.PI / 180
                        Dim s As String = MajorDivisions.LabelFormat.FormatDouble(v)
                        Dim sz As SizeF = g.MeasureString(s, Font)
                        g.DrawString(s, Font, b, cx + CSng(Math.Cos(a)) * (c.Width / 2 + sz.Width / 2 + 2) - sz.Width / 2, cy - CSng(Math.Sin(a)) * (c.Height / 2 + sz.Height / 2) - sz.Height / 2)
                    Next
                End If
            End Using
            Dim angle As Double = AngleOf(Value) * Math.PI / 180
            Using p As New Pen(PointerColor, 4)
                p.Color = If(PointerColor = Color.Empty, Color.SteelBlue, Color.FromArgb(255, PointerColor.R \ 2, PointerColor.G \ 2, PointerColor.B))
                g.DrawLine(p, cx, cy, cx + CSng(Math.Cos(angle)) * c.Width * 0.45F, cy - CSng(Math.Sin(angle)) * c.Height * 0.45F)
            End Using
        End Sub
    End Class

End Namespace
