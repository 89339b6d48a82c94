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
        Public Shared Function AdjustRightLength(s As String, length As Integer) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Sub GetChars(s As String, buffer As Char(), offset As Integer, length As Integer)
            Throw New NotImplementedException()
        End Sub

        Public Shared Function SetChars(current As String, buffer As Char(), offset As Integer, length As Integer) As String
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class HelperFunctions
        Public Shared Function CompareStrings(a As String, b As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Shared Function DoBuiltInSubSt(s As String, start As Integer, length As Integer) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Sub GetZoned(value As Decimal, buffer As Char(), offset As Integer, digits As Integer, decimals As Integer)
            Throw New NotImplementedException()
        End Sub

        Public Shared Function GetDecimalFromZoned(buffer As Char(), offset As Integer, digits As Integer, decimals As Integer) As Decimal
            Throw New NotImplementedException()
        End Function

        Public Shared Sub MoveStringToArray(source As String, ByRef target() As String, startIndex As Integer, padding As Boolean)
            Throw New NotImplementedException()
        End Sub

        Public Shared Function DoXlate(fromChars As String, toChars As String, source As String, start As Integer) As String
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class MemUnit
        Public Shared Function MergeRight(source As String, target As String) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Function MergeLeft(source As String, target As String) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Function DecimalToMemUnits(value As Decimal, digits As Integer, decimals As Integer) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Function DecimalToMemUnitsSigned(value As Decimal, digits As Integer, decimals As Integer) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Function CharToMemUnitsSigned(s As String) As String
            Throw New NotImplementedException()
        End Function

        Public Shared Function MemUnitsToDecimal(units As String, digits As Integer, decimals As Integer) As Decimal
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class FixedDecimal
        Public Shared Function Truncate(value As Decimal, digits As Integer, decimals As Integer, roundHalf As Boolean) As Decimal
            Throw New NotImplementedException()
        End Function

        Public Shared Function ConvertToString(value As Decimal, digits As Integer, decimals As Integer, editCode As Boolean) As String
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class AVRConvert
        Public Shared Function ToInt32(value As Decimal) As Integer
            Throw New NotImplementedException()
        End Function

        Public Shared Function ToInt16(value As Decimal) As Short
            Throw New NotImplementedException()
        End Function

        Public Shared Function ToDecimal(value As String) As Decimal
            Throw New NotImplementedException()
        End Function

        Public Shared Function ToDecimal(value As Integer) As Decimal
            Throw New NotImplementedException()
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
            Throw New NotImplementedException()
        End Function

        Public Shared Function GetCommonYearAsDecimal2() As Decimal
            Throw New NotImplementedException()
        End Function

        Public Shared Function GetCommonMonthAsDecimal() As Decimal
            Throw New NotImplementedException()
        End Function

        Public Shared Function GetCommonDayAsDecimal() As Decimal
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
