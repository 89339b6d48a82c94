' Stand-in for the RPG runtime, which can't be had: field attributes, data structures and the
' RPG-style helpers the program calls.
Namespace ASNA.VisualRPG.Runtime
    Public Class CharTypeAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class FixedDecimalType2Attribute
        Inherits Attribute

        Public Enum DecimalKind
            Unsigned = 1
            Packed = 1
            Signed = 2
            Zoned = 2
        End Enum

        Public Sub New(digits As Integer, decimals As Integer, kind As DecimalKind)
        End Sub
    End Class

    Public Class IndicatorTypeAttribute
        Inherits Attribute
    End Class

    Public Class DimArrayTypeAttribute
        Inherits Attribute
        Public Sub New(ParamArray dims() As Integer)
        End Sub
    End Class

    Public Class DSLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class DSBufferLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    ''' <summary>A program data structure kept as fixed-width text.</summary>
    Public Interface IDS2
        Function Dump() As String
        Function DumpToBuffer() As String
        Sub Load(source As String)
        Sub LoadFromBuffer(source As String)
        Sub Clear()
        ReadOnly Property Length As Integer
        ReadOnly Property BufferLength As Integer
        Sub ObjectToParm(program As ASNA.DataGate.Client.As400Program, parms As Integer(), index As Integer)
        Sub ParmToObject(program As ASNA.DataGate.Client.As400Program, parms As Integer(), index As Integer)
    End Interface

    Public Class InvalidSourceLengthException
        Inherits Exception
    End Class

    Public Class FixedString
        ''' <summary>Pads with blanks on the right, or cuts, to exactly length characters.</summary>
        Public Shared Function AdjustRightLength(s As String, length As Integer) As String
            s = If(s, "")
            Return If(s.Length >= length, s.Substring(0, length), s.PadRight(length))
        End Function

        ''' <summary>Copies s, fitted to length, into buffer at offset.</summary>
        Public Shared Sub GetChars(s As String, buffer As Char(), offset As Integer, length As Integer)
            AdjustRightLength(s, length).CopyTo(0, buffer, offset, length)
        End Sub

        ''' <summary>The length characters of buffer at offset.</summary>
        Public Shared Function SetChars(current As String, buffer As Char(), offset As Integer, length As Integer) As String
            Return New String(buffer, offset, length)
        End Function
    End Class

    Public Class HelperFunctions
        ''' <summary>RPG comparison: the shorter string is padded with blanks, then compared ordinally.</summary>
        Public Shared Function CompareStrings(a As String, b As String) As Integer
            Return ASNA.VisualRPG.Runtime.RecordStore.CompareValues(If(a, ""), If(b, ""))
        End Function

        ''' <summary>RPG %SUBST: length characters from the 1-based start, cut at the end of s.</summary>
        Public Shared Function DoBuiltInSubSt(s As String, start As Integer, length As Integer) As String
            s = If(s, "")
            If start > s.Length Then Return ""
            Return s.Substring(start - 1, Math.Min(length, s.Length - start + 1))
        End Function

        ''' <summary>Writes digits zoned digits of value (decimals after the point) with leading zeros.</summary>
        Public Shared Sub GetZoned(value As Decimal, buffer As Char(), offset As Integer, digits As Integer, decimals As Integer)
            MemUnit.DecimalToMemUnits(value, digits, decimals).CopyTo(0, buffer, offset, digits)
        End Sub

        Public Shared Function GetDecimalFromZoned(buffer As Char(), offset As Integer, digits As Integer, decimals As Integer) As Decimal
            Return MemUnit.MemUnitsToDecimal(New String(buffer, offset, digits), digits, decimals)
        End Function

        ''' <summary>Spreads the characters of source into target: character k (1-based) at index startIndex + k.</summary>
        Public Shared Sub MoveStringToArray(source As String, ByRef target() As String, startIndex As Integer, padding As Boolean)
            source = If(source, "")
            If target Is Nothing OrElse target.Length < startIndex + source.Length + 1 Then ReDim Preserve target(startIndex + source.Length)
            For k As Integer = 1 To source.Length
                target(startIndex + k) = source(k - 1)
            Next
        End Sub

        ''' <summary>RPG XLATE: from the 1-based start, each character found in fromChars becomes the one at the same place in toChars.</summary>
        Public Shared Function DoXlate(fromChars As String, toChars As String, source As String, start As Integer) As String
            Dim chars As Char() = If(source, "").ToCharArray()
            For i As Integer = start - 1 To chars.Length - 1
                Dim j As Integer = fromChars.IndexOf(chars(i))
                If j >= 0 AndAlso j < toChars.Length Then chars(i) = toChars(j)
            Next
            Return New String(chars)
        End Function
    End Class

    ''' <summary>RPG MOVE helpers on digit images.</summary>
    Public Class MemUnit
        ''' <summary>Lays source over the right end of target; a longer source gives its rightmost characters.</summary>
        Public Shared Function MergeRight(source As String, target As String) As String
            If source.Length >= target.Length Then Return source.Substring(source.Length - target.Length)
            Return target.Substring(0, target.Length - source.Length) & source
        End Function

        ''' <summary>Lays source over the left end of target; a longer source gives its leftmost characters.</summary>
        Public Shared Function MergeLeft(source As String, target As String) As String
            If source.Length >= target.Length Then Return source.Substring(0, target.Length)
            Return source & target.Substring(source.Length)
        End Function

        ''' <summary>The digits of value, digits wide with leading zeros (70923 as 6 digits is "070923").</summary>
        Public Shared Function DecimalToMemUnits(value As Decimal, digits As Integer, decimals As Integer) As String
            Dim whole As Decimal = Math.Truncate(Math.Abs(value) * CDec(Math.Pow(10, decimals)))
            Dim text As String = whole.ToString("0", Globalization.CultureInfo.InvariantCulture).PadLeft(digits, "0"c)
            Return text.Substring(text.Length - digits)
        End Function

        ''' <summary>As DecimalToMemUnits; a negative value gets a leading minus.</summary>
        Public Shared Function DecimalToMemUnitsSigned(value As Decimal, digits As Integer, decimals As Integer) As String
            Return If(value < 0, "-", "") & DecimalToMemUnits(value, digits, decimals)
        End Function

        ''' <summary>The digit image of text: digits stay, blanks and other characters count as 0.</summary>
        Public Shared Function CharToMemUnitsSigned(s As String) As String
            Return New String(If(s, "").Select(Function(c) If(Char.IsDigit(c), c, "0"c)).ToArray())
        End Function

        ''' <summary>The number of the last digits of a digit image.</summary>
        Public Shared Function MemUnitsToDecimal(units As String, digits As Integer, decimals As Integer) As Decimal
            Dim negative As Boolean = units.StartsWith("-")
            Dim text As String = CharToMemUnitsSigned(units.TrimStart("-"c))
            If text.Length > digits Then text = text.Substring(text.Length - digits)
            Dim value As Decimal = If(text = "", 0D, Decimal.Parse(text, Globalization.CultureInfo.InvariantCulture)) / CDec(Math.Pow(10, decimals))
            Return If(negative, -value, value)
        End Function
    End Class

    Public Class FixedDecimal
        ''' <summary>Keeps the low-order digits - decimals integer digits and decimals fraction digits.</summary>
        Public Shared Function Truncate(value As Decimal, digits As Integer, decimals As Integer, roundHalf As Boolean) As Decimal
            Dim scale As Decimal = CDec(Math.Pow(10, decimals))
            Return (Math.Truncate(value * scale) Mod CDec(Math.Pow(10, digits))) / scale
        End Function

        ''' <summary>The number as text, without leading zeros.</summary>
        Public Shared Function ConvertToString(value As Decimal, digits As Integer, decimals As Integer, editCode As Boolean) As String
            Return Truncate(value, digits, decimals, False).ToString(Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class AVRConvert
        Public Shared Function ToInt32(value As Decimal) As Integer
            Return Decimal.ToInt32(value)
        End Function

        Public Shared Function ToInt16(value As Decimal) As Short
            Return Decimal.ToInt16(value)
        End Function

        ''' <summary>The number in text; empty text is 0.</summary>
        Public Shared Function ToDecimal(value As String) As Decimal
            If value Is Nothing OrElse value.Trim() = "" Then Return 0D
            Return Decimal.Parse(value.Trim(), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Shared Function ToDecimal(value As Integer) As Decimal
            Return value
        End Function
    End Class

    ''' <summary>RPG date helpers; Now stands for System.DateTime.Now where this name hides it.</summary>
    Public Class DateTime
        Public Shared ReadOnly Property Now As System.DateTime
            Get
                Return System.DateTime.Now
            End Get
        End Property

        Public Shared Function GetCommonYearAsDecimal4() As Decimal
            Return Now.Year
        End Function

        Public Shared Function GetCommonYearAsDecimal2() As Decimal
            Return Now.Year Mod 100
        End Function

        Public Shared Function GetCommonMonthAsDecimal() As Decimal
            Return Now.Month
        End Function

        Public Shared Function GetCommonDayAsDecimal() As Decimal
            Return Now.Day
        End Function
    End Class
End Namespace
