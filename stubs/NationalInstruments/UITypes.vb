' Stand-in for National Instruments Measurement Studio's common UI types (NationalInstruments.UI),
' which no package registry serves. Only the members that VelneDor calls are here.
Imports System.ComponentModel
Imports System.Globalization

Namespace NationalInstruments.UI

    Public Enum BooleanInteractionMode
        SwitchWhenPressed = 0
        SwitchWhenReleased = 1
        SwitchUntilReleased = 2
        ''' <summary>A click raises Click but leaves Value to the program.</summary>
        Indicator = 3
        LeftClick = 4
    End Enum

    ''' <summary>
    ''' Only two switch styles exist in this stub, whereas Measurement Studio's SwitchStyle has
    ''' more, such as VerticalSlide.
    ''' </summary>
    Public Enum SwitchStyle
        PushButton
        HorizontalSlide
    End Enum

    Public Enum LedStyle
        Round3D
        Square3D
    End Enum

    Public Enum LedBlinkMode
        NoBlink = 0
        [On] = 1
    End Enum

    Public Enum CaptionPosition
        Top = 0
        Left = 1
        Bottom = 2
        Right = 3
    End Enum

    Public Enum VerticalCaptionOrientation
        BottomToTop = 0
        TopToBottom = 1
    End Enum

    Public Enum NumericScalePosition
        Top = 0
        Bottom = 1
    End Enum

    Public Enum NumericCoercionMode
        None
        ToDivisions
        ToInterval
    End Enum

    Public Enum ColorPrecedence
        UserDefinedColor
    End Enum

    ''' <summary>
    ''' Only AutoScaleLoose and Fixed exist in this stub, whereas the Measurement Studio enum also
    ''' has modes such as AutoScaleExact and StripChart; here only AutoScaleLoose makes Axis.FitTo
    ''' rescale.
    ''' </summary>
    Public Enum AxisMode
        AutoScaleLoose
        Fixed
    End Enum

    Public Enum YAxisPosition
        Left
        Right
    End Enum

    Public Enum SlideStyle
        RaisedWithRoundedGrip
    End Enum

    <Flags()> Public Enum RadialNumericPointerInteractionModes
        None = 0
        ClickAndDragInside = 1
        Pivot = 2
    End Enum

    Public Enum CursorCrosshairMode
        Infinite
    End Enum

    Public Enum ScaleType
        Linear
        Logarithmic
    End Enum

    Public Enum FormatStringMode
        Generic
        Numeric
        DateTime
    End Enum

    ''' <summary>An inclusive span of doubles.</summary>
    Public Class Range
        Private ReadOnly _min As Double
        Private ReadOnly _max As Double

        Public Sub New(ByVal minimum As Double, ByVal maximum As Double)
            _min = minimum
            _max = maximum
        End Sub

        Public ReadOnly Property Minimum As Double
            Get
                Return _min
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return _max
            End Get
        End Property
    End Class

    ''' <summary>A .NET format string applied to a number, or to a time when the mode is DateTime.</summary>
    Public Class FormatString
        Private ReadOnly _mode As FormatStringMode
        Private ReadOnly _format As String

        Public Sub New(ByVal mode As FormatStringMode, ByVal format As String)
            _mode = mode
            _format = format
        End Sub

        Public ReadOnly Property Mode As FormatStringMode
            Get
                Return _mode
            End Get
        End Property

        Public ReadOnly Property Format As String
            Get
                Return _format
            End Get
        End Property

        ''' <summary>A DateTime axis holds its times as the Doubles of DataConverter.</summary>
        Public Function FormatDouble(ByVal value As Double) As String
            If _mode = FormatStringMode.DateTime Then
                Return CType(DataConverter.Convert(value, GetType(DateTime)), DateTime).ToString(_format, CultureInfo.CurrentCulture)
            End If
            Return value.ToString(_format, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class NumericFormatMode
        Private ReadOnly _format As String

        Private Sub New(ByVal format As String)
            _format = format
        End Sub

        Public Shared Function CreateGenericMode(ByVal format As String) As NumericFormatMode
            Return New NumericFormatMode(format)
        End Function
    End Class

    Public Structure Arc
        Public ReadOnly StartAngle As Single
        Public ReadOnly SweepAngle As Single

        Public Sub New(ByVal startAngle As Single, ByVal sweepAngle As Single)
            Me.StartAngle = startAngle
            Me.SweepAngle = sweepAngle
        End Sub
    End Structure

    Public Class Border
        Public Shared ReadOnly SolidBlack As New Border(Color.Black)
        Public ReadOnly Color As Color

        Private Sub New(ByVal c As Color)
            Color = c
        End Sub
    End Class

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

    Public Class ActionCancelEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class AfterChangeNumericValueEventArgs
        Inherits EventArgs
        Private ReadOnly _old As Double
        Private ReadOnly _new As Double

        Public Sub New(ByVal oldValue As Double, ByVal newValue As Double)
            _old = oldValue
            _new = newValue
        End Sub

        Public ReadOnly Property OldValue As Double
            Get
                Return _old
            End Get
        End Property

        Public ReadOnly Property NewValue As Double
            Get
                Return _new
            End Get
        End Property
    End Class

    ''' <summary>Tick marks and grid lines of a scale.</summary>
    Public Class ScaleDivisions
        Public Property GridColor As Color = Color.Gray
        Public Property GridVisible As Boolean
        Public Property TickVisible As Boolean = True
        Public Property Interval As Double
        Public Property Base As Double
    End Class

    ''' <summary>Major divisions, which also carry labels.</summary>
    Public Class ScaleLabeledDivisions
        Inherits ScaleDivisions
        Public Property LabelFont As Font = Control.DefaultFont
        Public Property LabelForeColor As Color = Color.Black
        Public Property LabelFormat As New FormatString(FormatStringMode.Generic, "G5")
    End Class

End Namespace
