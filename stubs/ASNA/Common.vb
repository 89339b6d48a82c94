' Stand-in for the ASNA DataGate client, which can't be had: enums and attributes the program's
' record buffers name, and the record sets they inherit from.
Namespace ASNA.DataGate.Common
    ''' <summary>Field types; 1 = character, 2 = packed, 3 = zoned. The other names are spellings of these.</summary>
    Public Enum DataTypes
        [Char] = 1
        Character = 1
        CharacterFixedLength = 1
        CharType = 1
        [String] = 1
        Packed = 2
        PackedDecimal = 2
        PackedSignedDecimal = 2
        FixedDecimal = 2
        [Decimal] = 2
        Zoned = 3
    End Enum

    <Flags> Public Enum AccessMode
        Read = 128
        Write = 64
        Update = 8
        Delete = 4
        RWCD = 204
    End Enum

    Public Enum ServerCursors
        [Default] = 0
    End Enum
End Namespace

Namespace ASNA.DataGate
End Namespace
Namespace ASNA.Data
End Namespace
Namespace ASNA.Runtime
End Namespace
Namespace ASNA.Windows
End Namespace
Namespace ASNA.VisualRPG.ReportWriter
End Namespace
