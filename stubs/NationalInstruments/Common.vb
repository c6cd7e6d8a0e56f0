' Stand-in for National Instruments' common types (PrecisionDateTime, DataConverter), which no
' package registry serves. A time converts to a Double as seconds since 1 January 0001, and a
' DateTime graph axis turns such a Double back into the same time.
Imports System.Globalization

Namespace NationalInstruments

    ''' <summary>A point in time. It converts as a DateTime, so Visual Basic's Format takes it.</summary>
    Public Structure PrecisionDateTime
        Implements IFormattable, IConvertible

        ''' <summary>
        ''' The time is held as a plain DateTime, so this stub keeps only 100 ns tick resolution;
        ''' the Measurement Studio PrecisionDateTime carries its fractional seconds far more finely.
        ''' </summary>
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

        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return TypeCode.DateTime
        End Function

        Public Function ToDateTime(ByVal provider As IFormatProvider) As DateTime Implements IConvertible.ToDateTime
            Return _time
        End Function

        Public Overloads Function ToString(ByVal provider As IFormatProvider) As String Implements IConvertible.ToString
            Return _time.ToString(provider)
        End Function

        Public Function ToType(ByVal conversionType As Type, ByVal provider As IFormatProvider) As Object Implements IConvertible.ToType
            Return DataConverter.Convert(Me, conversionType)
        End Function

#Region " Conversions that a time does not have "
        Private Function NoConversion() As InvalidCastException
            Return New InvalidCastException("A PrecisionDateTime converts only to DateTime, Double and String.")
        End Function
        Public Function ToBoolean(ByVal provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Throw NoConversion()
        End Function
        Public Function ToByte(ByVal provider As IFormatProvider) As Byte Implements IConvertible.ToByte
            Throw NoConversion()
        End Function
        Public Function ToChar(ByVal provider As IFormatProvider) As Char Implements IConvertible.ToChar
            Throw NoConversion()
        End Function
        Public Function ToDecimal(ByVal provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Throw NoConversion()
        End Function
        Public Function ToDouble(ByVal provider As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return CDbl(DataConverter.Convert(Me, GetType(Double)))
        End Function
        Public Function ToInt16(ByVal provider As IFormatProvider) As Short Implements IConvertible.ToInt16
            Throw NoConversion()
        End Function
        Public Function ToInt32(ByVal provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Throw NoConversion()
        End Function
        Public Function ToInt64(ByVal provider As IFormatProvider) As Long Implements IConvertible.ToInt64
            Throw NoConversion()
        End Function
        Public Function ToSByte(ByVal provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Throw NoConversion()
        End Function
        Public Function ToSingle(ByVal provider As IFormatProvider) As Single Implements IConvertible.ToSingle
            Throw NoConversion()
        End Function
        Public Function ToUInt16(ByVal provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Throw NoConversion()
        End Function
        Public Function ToUInt32(ByVal provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Throw NoConversion()
        End Function
        Public Function ToUInt64(ByVal provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Throw NoConversion()
        End Function
#End Region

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
