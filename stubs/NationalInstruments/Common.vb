' Stand-in for National Instruments' common types (PrecisionDateTime, DataConverter), which no
' package registry serves. A time converts to a Double as seconds since 1 January 0001, and a
' DateTime graph axis turns such a Double back into the same time.
Imports System.Globalization

Namespace NationalInstruments

    Public Structure PrecisionDateTime
        Implements IFormattable

        Private ReadOnly _time As DateTime

        Public Sub New(ByVal time As DateTime)
            _time = time
        End Sub

        Public Shared ReadOnly Property Now As PrecisionDateTime
            Get
                Return New PrecisionDateTime(DateTime.Now)
            End Get
        End Property

        Public ReadOnly Property DateTime As DateTime
            Get
                Return _time
            End Get
        End Property

        Public Function AddSeconds(ByVal seconds As Double) As PrecisionDateTime
            Return New PrecisionDateTime(_time.AddTicks(CLng(seconds * TimeSpan.TicksPerSecond)))
        End Function

        Public Overrides Function ToString() As String
            Return _time.ToString(CultureInfo.CurrentCulture)
        End Function

        Public Overloads Function ToString(ByVal format As String) As String
            Return _time.ToString(format, CultureInfo.CurrentCulture)
        End Function

        Public Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String Implements IFormattable.ToString
            Return _time.ToString(format, provider)
        End Function

        Public Shared Operator -(ByVal a As PrecisionDateTime, ByVal b As PrecisionDateTime) As TimeSpan
            Return a._time - b._time
        End Operator
    End Structure

    Public NotInheritable Class DataConverter

        Private Sub New()
        End Sub

        ''' <summary>Converts between PrecisionDateTime, DateTime and Double (seconds since 0001).</summary>
        Public Shared Function Convert(ByVal value As Object, ByVal conversionType As Type) As Object
            Dim time As DateTime
            If TypeOf value Is PrecisionDateTime Then
                time = CType(value, PrecisionDateTime).DateTime
            ElseIf TypeOf value Is DateTime Then
                time = CType(value, DateTime)
            Else
                time = New DateTime(CLng(System.Convert.ToDouble(value, CultureInfo.InvariantCulture) * TimeSpan.TicksPerSecond))
            End If
            If conversionType Is GetType(Double) Then Return time.Ticks / CDbl(TimeSpan.TicksPerSecond)
            If conversionType Is GetType(DateTime) Then Return time
            If conversionType Is GetType(PrecisionDateTime) Then Return New PrecisionDateTime(time)
            Throw New InvalidCastException("DataConverter cannot convert to " & conversionType.Name)
        End Function
    End Class

End Namespace
