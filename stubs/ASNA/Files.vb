' Stand-in for the RPG runtime's record files, which can't be had: each record format is kept in
' one XML file of the database's data folder. See README.md.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace ASNA.VisualRPG.Runtime
    Public Enum SeekOptions
        SeekGreaterThan = 48
    End Enum

    Public Enum RelOps
        GE = 47
    End Enum

    Public MustInherit Class RpgFile
        Protected MustOverride Function allocateBuffer() As AdgDataSet
        Protected MustOverride Sub populateBuffer(formatName As String)
        Protected MustOverride Sub populateBufferWithFields(formatName As String, fieldNames() As String)
        Protected MustOverride Sub populateFields()

        Public Overridable Sub ChainKey(formatName As String, key As AdgKeyTable, lockRecord As Boolean, Optional ByRef errorInd As Char = "0"c)
            Throw New NotImplementedException()
        End Sub

        Public Overridable Sub ChainRRN(formatName As String, rrn As Integer, lockRecord As Boolean)
            Throw New NotImplementedException()
        End Sub

        Public Overridable Sub Write(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            Throw New NotImplementedException()
        End Sub

        Public Overridable Sub Update(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            Throw New NotImplementedException()
        End Sub

        Public Overridable ReadOnly Property IsFound As Boolean
            Get
                Throw New NotImplementedException()
            End Get
        End Property

        Public Overridable ReadOnly Property IsEof As Boolean
            Get
                Throw New NotImplementedException()
            End Get
        End Property

        Public Overridable Sub Close()
            Throw New NotImplementedException()
        End Sub
    End Class

    Public MustInherit Class DBFile
        Inherits RpgFile

        Public Sub New(name As String, path As String, member As String, recordLength As Integer, formatName As String, p6 As Boolean, p7 As Integer, p8 As String, p9 As String, p10 As String, p11 As Boolean, p12 As Boolean, errorHandler As Action)
            Throw New NotImplementedException()
        End Sub

        Public Sub Open(db As Database, mode As AccessMode, p3 As Boolean, p4 As Boolean, cursors As ServerCursors)
            Throw New NotImplementedException()
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Throw New NotImplementedException()
            End Get
        End Property

        Public Sub Seek(formatName As String, key As AdgKeyTable, relation As Integer, Optional ByRef errorInd As Char = "0"c)
            Throw New NotImplementedException()
        End Sub

        Public Sub ReadSeq(formatName As String, p2 As Boolean, p3 As Boolean, Optional ByRef ind As Char = "0"c)
            Throw New NotImplementedException()
        End Sub

        Public Sub ReadEqualKey(formatName As String, key As AdgKeyTable, p3 As Boolean, p4 As Boolean)
            Throw New NotImplementedException()
        End Sub

        Public Sub DeleteCurrent(formatName As String, ByRef errorInd As Char)
            Throw New NotImplementedException()
        End Sub

        Public Sub DeleteByKey(formatName As String, key As AdgKeyTable, ByRef errorInd As Char)
            Throw New NotImplementedException()
        End Sub
    End Class

    Public MustInherit Class MemoryFile
        Inherits RpgFile

        Public Sub New(name As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub Open()
            Throw New NotImplementedException()
        End Sub

        Public ReadOnly Property DataSet As AdgDataSet
            Get
                Throw New NotImplementedException()
            End Get
        End Property
    End Class
End Namespace
