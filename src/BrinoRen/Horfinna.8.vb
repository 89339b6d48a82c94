' Defines fixed-layout record structures and database file wrappers nested in the Horfinna form.
' Each structure class implements IDS2: Dump and DumpToBuffer write its fields into a char array
' at fixed offsets, Load and LoadFromBuffer rebuild the fields from the start of a source string,
' Clear resets them, and ObjectToParm and ParmToObject exchange each field with an As400Program
' under a qualified name such as "UDAGS.UMANU". UDAGS_DS packs two two-digit zoned decimals into 4
' characters, while FRA_DS and TIL_DS each pack six 50-character lines into 300. The file classes
' build their record buffer and key objects in allocateBuffer, and the populate methods then copy
' values between that buffer and fields reached through the Horfinna type.
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime
Imports FileBuffers

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form

    Partial Public NotInheritable Class FDAGS_DS
        Implements IDS2

        ''' <summary>
        ''' Reads FMAN and then FDAG from the program's parameters under their "FDAGS." names and
        ''' converts each returned object to Decimal. These names must match the ones the program
        ''' used when storing the values.
        ''' </summary>
        Sub ParmToObject(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ParmToObject

            FMAN = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "FDAGS.FMAN", parms))
            FDAG = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "FDAGS.FDAG", parms))

        End Sub

    End Class
    ' close FDAGS_DS class

    <DSLength(4), DSBufferLength(4)> Public NotInheritable Class UDAGS_DS
        Implements IDS2

        ''' <summary>
        ''' Two digits with no decimal places, held in zoned form in characters 0–1 of the
        ''' 4-character layout. UDAGU fills characters 2–3 with the same size, so the layout has no
        ''' gaps.
        ''' </summary>
        <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Public UMANU As Decimal
        <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Public UDAGU As Decimal

        ''' <summary>
        ''' Fills a 4-character array. GetZoned takes the value, the target array, the offset, the
        ''' digit count and the decimal places. UMANU goes in at offset 0 and UDAGU at offset 2,
        ''' each taking 2 characters, so the result reads as [UMANU][UDAGU].
        ''' </summary>
        Public Function Dump() As String Implements IDS2.Dump

            Dim RetVal(3) As Char
            HelperFunctions.GetZoned(UMANU, RetVal, 0, 2, 0)
            HelperFunctions.GetZoned(UDAGU, RetVal, 2, 2, 0)
            Return New String(RetVal)

        End Function

        ''' <summary>
        ''' Returns the flat record form, so the debugger and string concatenation show the same 4
        ''' characters that Dump produces.
        ''' </summary>
        Public Overrides Function ToString() As String

            Return Dump()

        End Function

        ''' <summary>
        ''' Produces the same layout as Dump. If the field layout changes, both methods must be
        ''' updated together, or Load(Dump()) and LoadFromBuffer(DumpToBuffer()) will stop
        ''' round-tripping.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements IDS2.DumpToBuffer
            Dim RetVal(3) As Char
            HelperFunctions.GetZoned(UMANU, RetVal, 0, 2, 0)
            HelperFunctions.GetZoned(UDAGU, RetVal, 2, 2, 0)
            Return New String(RetVal)

        End Function

        ''' <summary>
        ''' Requires at least 4 characters. A longer string is accepted, and only its first 4
        ''' characters are read. A Nothing source fails on the Length check before any field
        ''' changes.
        ''' </summary>
        Public Sub Load(ByVal Source As String) Implements IDS2.Load

            If Source.Length < 4 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(3) As Char
            ' The length check above runs first, so a short source raises
            ' InvalidSourceLengthException here instead of the argument exception that CopyTo
            ' would throw.
            Source.CopyTo(0, c, 0, 4)

            ' Decodes at the same offsets and sizes that Dump writes, so loading a dumped string
            ' restores both values.
            UMANU = HelperFunctions.GetDecimalFromZoned(c, 0, 2, 0)
            UDAGU = HelperFunctions.GetDecimalFromZoned(c, 2, 2, 0)

        End Sub

        ''' <summary>
        ''' Same precondition and decoding as Load. Any change to the layout must be applied to both
        ''' methods.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal Source As String) Implements IDS2.LoadFromBuffer
            If Source.Length < 4 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(3) As Char
            Source.CopyTo(0, c, 0, 4)

            UMANU = HelperFunctions.GetDecimalFromZoned(c, 0, 2, 0)
            UDAGU = HelperFunctions.GetDecimalFromZoned(c, 2, 2, 0)

        End Sub

        Public Sub Clear() Implements IDS2.Clear

            ' Zero is the cleared state for both numeric fields. In contrast, the character
            ' structures below clear to spaces.
            UMANU = 0
            UDAGU = 0

        End Sub

        ''' <summary>
        ''' Must agree with the DSLength and DSBufferLength attributes and with the 4-character
        ''' arrays used above. Change them all together.
        ''' </summary>
        Public ReadOnly Property Length() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.Length
            Get
                Return 4
            End Get
        End Property

        Public ReadOnly Property BufferLength() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.BufferLength
            Get
                Return 4
            End Get
        End Property

        ''' <summary>
        ''' Pushes each field under its "UDAGS." qualified name. ParmToObject reads the same names,
        ''' so a renamed field must be renamed in both places.
        ''' </summary>
        Sub ObjectToParm(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ObjectToParm

            program.ObjectToParm(UMANU, "UDAGS.UMANU", parms)
            program.ObjectToParm(UDAGU, "UDAGS.UDAGU", parms)

        End Sub

        Sub ParmToObject(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ParmToObject

            ' Converts each returned object to Decimal, mirroring the names that ObjectToParm
            ' writes.
            UMANU = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "UDAGS.UMANU", parms))
            UDAGU = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "UDAGS.UDAGU", parms))

        End Sub

    End Class
    ' close UDAGS_DS class

    <DSBufferLength(300), DSLength(300)> Public NotInheritable Class FRA_DS
        Implements IDS2

        ''' <summary>
        ''' Six 50-character lines laid end to end. Line n starts at offset (n−1)×50, so LIN01
        ''' starts at 0, LIN04 at 150, and LIN06 covers characters 250–299.
        ''' </summary>
        <CharType(50)> Public LIN01 As String
        <CharType(50)> Public LIN02 As String
        <CharType(50)> Public LIN03 As String
        <CharType(50)> Public LIN04 As String
        <CharType(50)> Public LIN05 As String
        <CharType(50)> Public LIN06 As String

        ''' <summary>
        ''' Sets every line to 50 spaces on construction, so a fresh instance already has each field
        ''' at its full width instead of Nothing.
        ''' </summary>
        Sub New()
            Me.initFields()
        End Sub

        ''' <summary>
        ''' Assigns the same blank values as Clear. Keep the two methods in step if a field's width
        ''' changes.
        ''' </summary>
        Public Sub initFields()
            LIN01 = "                                                  "
            LIN02 = "                                                  "
            LIN03 = "                                                  "
            LIN04 = "                                                  "
            LIN05 = "                                                  "
            LIN06 = "                                                  "
        End Sub

        ''' <summary>
        ''' Copies each line into its 50-character slot, using the offsets given on the field
        ''' declarations, and returns the 300-character result.
        ''' </summary>
        Public Function Dump() As String Implements IDS2.Dump

            Dim RetVal(299) As Char
            FixedString.GetChars(LIN01, RetVal, 0, 50)
            FixedString.GetChars(LIN02, RetVal, 50, 50)
            FixedString.GetChars(LIN03, RetVal, 100, 50)
            FixedString.GetChars(LIN04, RetVal, 150, 50)
            FixedString.GetChars(LIN05, RetVal, 200, 50)
            FixedString.GetChars(LIN06, RetVal, 250, 50)
            Return New String(RetVal)

        End Function

        Public Overrides Function ToString() As String

            Return Dump()

        End Function

        ''' <summary>
        ''' Uses the same layout as Dump. Both methods must change together with the field offsets.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements IDS2.DumpToBuffer
            Dim RetVal(299) As Char
            FixedString.GetChars(LIN01, RetVal, 0, 50)
            FixedString.GetChars(LIN02, RetVal, 50, 50)
            FixedString.GetChars(LIN03, RetVal, 100, 50)
            FixedString.GetChars(LIN04, RetVal, 150, 50)
            FixedString.GetChars(LIN05, RetVal, 200, 50)
            FixedString.GetChars(LIN06, RetVal, 250, 50)
            Return New String(RetVal)

        End Function

        ''' <summary>
        ''' Requires at least 300 characters. Characters past index 299 are ignored, and a shorter
        ''' source throws before any line is changed.
        ''' </summary>
        Public Sub Load(ByVal Source As String) Implements IDS2.Load

            If Source.Length < 300 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(299) As Char
            Source.CopyTo(0, c, 0, 300)

            ' SetChars receives the current value and returns the new string, so each result must
            ' be assigned back to its field. Each slot is read at the same offset that Dump writes
            ' it.
            LIN01 = FixedString.SetChars(LIN01, c, 0, 50)
            LIN02 = FixedString.SetChars(LIN02, c, 50, 50)
            LIN03 = FixedString.SetChars(LIN03, c, 100, 50)
            LIN04 = FixedString.SetChars(LIN04, c, 150, 50)
            LIN05 = FixedString.SetChars(LIN05, c, 200, 50)
            LIN06 = FixedString.SetChars(LIN06, c, 250, 50)

        End Sub

        ''' <summary>
        ''' Same precondition and slot offsets as Load.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal Source As String) Implements IDS2.LoadFromBuffer
            If Source.Length < 300 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(299) As Char
            Source.CopyTo(0, c, 0, 300)

            LIN01 = FixedString.SetChars(LIN01, c, 0, 50)
            LIN02 = FixedString.SetChars(LIN02, c, 50, 50)
            LIN03 = FixedString.SetChars(LIN03, c, 100, 50)
            LIN04 = FixedString.SetChars(LIN04, c, 150, 50)
            LIN05 = FixedString.SetChars(LIN05, c, 200, 50)
            LIN06 = FixedString.SetChars(LIN06, c, 250, 50)

        End Sub

        ''' <summary>
        ''' Resets all six lines to 50 spaces, the same state the constructor creates.
        ''' </summary>
        Public Sub Clear() Implements IDS2.Clear

            LIN01 = "                                                  "
            LIN02 = "                                                  "
            LIN03 = "                                                  "
            LIN04 = "                                                  "
            LIN05 = "                                                  "
            LIN06 = "                                                  "

        End Sub

        ''' <summary>
        ''' 6 lines × 50 characters = 300. This must match the attributes and the 300-character
        ''' arrays above.
        ''' </summary>
        Public ReadOnly Property Length() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.Length
            Get
                Return 300
            End Get
        End Property

        Public ReadOnly Property BufferLength() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.BufferLength
            Get
                Return 300
            End Get
        End Property

        ''' <summary>
        ''' Sends the six lines in order under "FRA." names. ParmToObject reads back exactly these
        ''' names.
        ''' </summary>
        Sub ObjectToParm(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ObjectToParm

            program.ObjectToParm(LIN01, "FRA.LIN01", parms)
            program.ObjectToParm(LIN02, "FRA.LIN02", parms)
            program.ObjectToParm(LIN03, "FRA.LIN03", parms)
            program.ObjectToParm(LIN04, "FRA.LIN04", parms)
            program.ObjectToParm(LIN05, "FRA.LIN05", parms)
            program.ObjectToParm(LIN06, "FRA.LIN06", parms)

        End Sub

        Sub ParmToObject(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ParmToObject

            ' Converts each returned object to String, reading the same "FRA." names that
            ' ObjectToParm writes.
            LIN01 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN01", parms))
            LIN02 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN02", parms))
            LIN03 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN03", parms))
            LIN04 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN04", parms))
            LIN05 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN05", parms))
            LIN06 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN06", parms))

        End Sub

    End Class
    ' close FRA_DS class

    <DSLength(300), DSBufferLength(300)> Public NotInheritable Class TIL_DS
        Implements IDS2

        ''' <summary>
        ''' Same shape as FRA_DS: six 50-character lines at offsets 0, 50, 100, 150, 200 and 250,
        ''' for a total of 300 characters.
        ''' </summary>
        <CharType(50)> Public LUT01 As String
        <CharType(50)> Public LUT02 As String
        <CharType(50)> Public LUT03 As String
        <CharType(50)> Public LUT04 As String
        <CharType(50)> Public LUT05 As String
        <CharType(50)> Public LUT06 As String

        ''' <summary>
        ''' Starts every line at 50 spaces, the same state that Clear produces.
        ''' </summary>
        Sub New()
            Me.initFields()
        End Sub

        Public Sub initFields()
            LUT01 = "                                                  "
            LUT02 = "                                                  "
            LUT03 = "                                                  "
            LUT04 = "                                                  "
            LUT05 = "                                                  "
            LUT06 = "                                                  "
        End Sub

        ''' <summary>
        ''' Writes LUT01 through LUT06 into consecutive 50-character slots. For example, LUT05
        ''' occupies characters 200–249.
        ''' </summary>
        Public Function Dump() As String Implements IDS2.Dump

            Dim RetVal(299) As Char
            FixedString.GetChars(LUT01, RetVal, 0, 50)
            FixedString.GetChars(LUT02, RetVal, 50, 50)
            FixedString.GetChars(LUT03, RetVal, 100, 50)
            FixedString.GetChars(LUT04, RetVal, 150, 50)
            FixedString.GetChars(LUT05, RetVal, 200, 50)
            FixedString.GetChars(LUT06, RetVal, 250, 50)
            Return New String(RetVal)

        End Function

        Public Overrides Function ToString() As String

            Return Dump()

        End Function

        ''' <summary>
        ''' Uses the same layout as Dump. Keep the two in step.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements IDS2.DumpToBuffer
            Dim RetVal(299) As Char
            FixedString.GetChars(LUT01, RetVal, 0, 50)
            FixedString.GetChars(LUT02, RetVal, 50, 50)
            FixedString.GetChars(LUT03, RetVal, 100, 50)
            FixedString.GetChars(LUT04, RetVal, 150, 50)
            FixedString.GetChars(LUT05, RetVal, 200, 50)
            FixedString.GetChars(LUT06, RetVal, 250, 50)
            Return New String(RetVal)

        End Function

        ''' <summary>
        ''' Needs at least 300 characters. Only the first 300 are read, and a shorter string throws
        ''' before any line changes.
        ''' </summary>
        Public Sub Load(ByVal Source As String) Implements IDS2.Load

            If Source.Length < 300 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(299) As Char
            Source.CopyTo(0, c, 0, 300)

            ' Each SetChars result must be assigned back, because the method returns the new
            ' string instead of changing the field in place.
            LUT01 = FixedString.SetChars(LUT01, c, 0, 50)
            LUT02 = FixedString.SetChars(LUT02, c, 50, 50)
            LUT03 = FixedString.SetChars(LUT03, c, 100, 50)
            LUT04 = FixedString.SetChars(LUT04, c, 150, 50)
            LUT05 = FixedString.SetChars(LUT05, c, 200, 50)
            LUT06 = FixedString.SetChars(LUT06, c, 250, 50)

        End Sub

        ''' <summary>
        ''' Same precondition and offsets as Load.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal Source As String) Implements IDS2.LoadFromBuffer
            If Source.Length < 300 Then
                Throw New InvalidSourceLengthException
            End If

            Dim c(299) As Char
            Source.CopyTo(0, c, 0, 300)

            LUT01 = FixedString.SetChars(LUT01, c, 0, 50)
            LUT02 = FixedString.SetChars(LUT02, c, 50, 50)
            LUT03 = FixedString.SetChars(LUT03, c, 100, 50)
            LUT04 = FixedString.SetChars(LUT04, c, 150, 50)
            LUT05 = FixedString.SetChars(LUT05, c, 200, 50)
            LUT06 = FixedString.SetChars(LUT06, c, 250, 50)

        End Sub

        ''' <summary>
        ''' Blank lines of full width are the cleared state, matching initFields.
        ''' </summary>
        Public Sub Clear() Implements IDS2.Clear

            LUT01 = "                                                  "
            LUT02 = "                                                  "
            LUT03 = "                                                  "
            LUT04 = "                                                  "
            LUT05 = "                                                  "
            LUT06 = "                                                  "

        End Sub

        ''' <summary>
        ''' 6 × 50 = 300, which must agree with DSLength and DSBufferLength.
        ''' </summary>
        Public ReadOnly Property Length() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.Length
            Get
                Return 300
            End Get
        End Property

        Public ReadOnly Property BufferLength() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.BufferLength
            Get
                Return 300
            End Get
        End Property

        ''' <summary>
        ''' Exchanges the lines under "TIL." names. These must match the names that ParmToObject
        ''' reads.
        ''' </summary>
        Sub ObjectToParm(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ObjectToParm

            program.ObjectToParm(LUT01, "TIL.LUT01", parms)
            program.ObjectToParm(LUT02, "TIL.LUT02", parms)
            program.ObjectToParm(LUT03, "TIL.LUT03", parms)
            program.ObjectToParm(LUT04, "TIL.LUT04", parms)
            program.ObjectToParm(LUT05, "TIL.LUT05", parms)
            program.ObjectToParm(LUT06, "TIL.LUT06", parms)

        End Sub

        Sub ParmToObject(ByVal program As As400Program, ByVal parms As Int32(), ByVal index As Int32) Implements IDS2.ParmToObject

            ' Reads the same "TIL." names in the same order that ObjectToParm writes them.
            LUT01 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT01", parms))
            LUT02 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT02", parms))
            LUT03 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT03", parms))
            LUT04 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT04", parms))
            LUT05 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT05", parms))
            LUT06 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT06", parms))

        End Sub

    End Class
    ' close TIL_DS class

    Public Class AM0001P_f
        Inherits DBFile

        ''' <summary>
        ''' buffer is created only in allocateBuffer. The populate methods all read buffer.FormatAM0001P1, so
        ''' they rely on allocateBuffer having run first.
        ''' </summary>
        Private buffer As Horfinna_AM0001P
        ''' <summary>
        ''' Two key objects of the same record-format key type, both created fresh in
        ''' allocateBuffer. Before that call they hold Nothing.
        ''' </summary>
        Public KeyAM0001P1 As Horfinna_AM0001P.AM0001P1.Key
        Public KezAM0001P1 As Horfinna_AM0001P.AM0001P1.Key

        Public Sub New(ByVal MapName As String, ByVal FileExt As String, ByVal OpenMode As Integer, ByVal RecordLengthField As String, ByVal Blocked As Boolean, ByVal RecordBlockingFactor As Integer, ByVal CommitLockLevel As String, ByVal RecordFormatLock As String, ByVal RecordWaitTime As String, ByVal UseExistingTransaction As Boolean, ByVal Commitable As Boolean, ByVal AutoCommit As Action)

            ' Hands the file name "AM0001P" and all the open, blocking, locking and commit
            ' settings straight to DBFile, which handles the open itself.
            MyBase.New("AM0001P", MapName, FileExt, OpenMode, RecordLengthField, Blocked, RecordBlockingFactor, CommitLockLevel, RecordFormatLock, RecordWaitTime, UseExistingTransaction, Commitable, AutoCommit)

        End Sub

        ''' <summary>
        ''' Creates a new record dataset and both key objects, then returns the dataset to the base
        ''' class as its AdgDataSet. Calling it again replaces the earlier objects, so any
        ''' references to the previous keys become stale.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As AdgDataSet

            buffer = New Horfinna_AM0001P()
            KeyAM0001P1 = New Horfinna_AM0001P.AM0001P1.Key
            KezAM0001P1 = New Horfinna_AM0001P.AM0001P1.Key
            Return buffer

        End Function

        ''' <summary>
        ''' Copies all 39 record fields from the Horfinna values into FormatAM0001P1, ready for a
        ''' write or update. The copy targets FormatAM0001P1 whatever format name is passed in.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal format As String)

            With buffer.FormatAM0001P1

                .ATEINK = Horfinna.ATEINK
                .ATKENN = Horfinna.ATKENN
                .ATNAFN = Horfinna.ATNAFN
                .ATRANA = Horfinna.ATRANA
                .ATHEIM = Horfinna.ATHEIM
                .ATHEIT = Horfinna.ATHEIT
                .ATPONR = Horfinna.ATPONR
                .ATFDAG = Horfinna.ATFDAG
                .ATFMAN = Horfinna.ATFMAN
                .ATFART = Horfinna.ATFART
                .ATKYN = Horfinna.ATKYN
                .ATFJSK = Horfinna.ATFJSK
                .ATHJU = Horfinna.ATHJU
                .ATMAKI = Horfinna.ATMAKI
                .ATUMBM = Horfinna.ATUMBM
                .ATSOKN = Horfinna.ATSOKN
                .ATBANN = Horfinna.ATBANN
                .ATKEVI = Horfinna.ATKEVI
                .ATBTIL = Horfinna.ATBTIL
                .ATAFDR = Horfinna.ATAFDR
                .ATDAGS = Horfinna.ATDAGS
                .ATSVFE = Horfinna.ATSVFE
                .ATREKF = Horfinna.ATREKF
                .ATREK2 = Horfinna.ATREK2
                .ATSEMI = Horfinna.ATSEMI
                .ATPOHO = Horfinna.ATPOHO
                .ATPOPO = Horfinna.ATPOPO
                .ATSVF2 = Horfinna.ATSVF2
                .ATSVF3 = Horfinna.ATSVF3
                .ATAVGR = Horfinna.ATAVGR
                .ATISAT = Horfinna.ATISAT
                .ATVASK = Horfinna.ATVASK
                .ATDABR = Horfinna.ATDABR
                .ATADSE = Horfinna.ATADSE
                .ATSILO = Horfinna.ATSILO
                .ATL112 = Horfinna.ATL112
                .ATNYSK = Horfinna.ATNYSK
                .ATNYRA = Horfinna.ATNYRA
                .ATKDAG = Horfinna.ATKDAG

            End With

        End Sub

        ''' <summary>
        ''' Copies only the listed fields, leaving every other buffer field with its previous value.
        ''' The fields array must hold at least one name, because the Do loop runs its body before
        ''' it checks the count.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal format As String, ByVal fields As String())

            With buffer.FormatAM0001P1

                Dim i As Int32 = 0
                Do

                    ' Upper-cases the caller's array in place, so a name such as "atkenn" becomes
                    ' "ATKENN" and matches below. The caller sees the changed array afterwards.
                    fields(i) = fields(i).ToUpper()
                    i += 1

                Loop While i < fields.Length

                ' Each field needs its own linear search of the names, so the cost grows with the
                ' length of the list. A name that appears twice has the same effect as appearing
                ' once.
                If Array.IndexOf(fields, "ATEINK") >= 0 Then .ATEINK = Horfinna.ATEINK
                If Array.IndexOf(fields, "ATKENN") >= 0 Then .ATKENN = Horfinna.ATKENN
                If Array.IndexOf(fields, "ATNAFN") >= 0 Then .ATNAFN = Horfinna.ATNAFN
                If Array.IndexOf(fields, "ATRANA") >= 0 Then .ATRANA = Horfinna.ATRANA
                If Array.IndexOf(fields, "ATHEIM") >= 0 Then .ATHEIM = Horfinna.ATHEIM
                If Array.IndexOf(fields, "ATHEIT") >= 0 Then .ATHEIT = Horfinna.ATHEIT
                If Array.IndexOf(fields, "ATPONR") >= 0 Then .ATPONR = Horfinna.ATPONR
                If Array.IndexOf(fields, "ATFDAG") >= 0 Then .ATFDAG = Horfinna.ATFDAG
                If Array.IndexOf(fields, "ATFMAN") >= 0 Then .ATFMAN = Horfinna.ATFMAN
                If Array.IndexOf(fields, "ATFART") >= 0 Then .ATFART = Horfinna.ATFART
                If Array.IndexOf(fields, "ATKYN") >= 0 Then .ATKYN = Horfinna.ATKYN
                If Array.IndexOf(fields, "ATFJSK") >= 0 Then .ATFJSK = Horfinna.ATFJSK
                If Array.IndexOf(fields, "ATHJU") >= 0 Then .ATHJU = Horfinna.ATHJU
                If Array.IndexOf(fields, "ATMAKI") >= 0 Then .ATMAKI = Horfinna.ATMAKI
                If Array.IndexOf(fields, "ATUMBM") >= 0 Then .ATUMBM = Horfinna.ATUMBM
                If Array.IndexOf(fields, "ATSOKN") >= 0 Then .ATSOKN = Horfinna.ATSOKN
                If Array.IndexOf(fields, "ATBANN") >= 0 Then .ATBANN = Horfinna.ATBANN
                If Array.IndexOf(fields, "ATKEVI") >= 0 Then .ATKEVI = Horfinna.ATKEVI
                If Array.IndexOf(fields, "ATBTIL") >= 0 Then .ATBTIL = Horfinna.ATBTIL
                If Array.IndexOf(fields, "ATAFDR") >= 0 Then .ATAFDR = Horfinna.ATAFDR
                If Array.IndexOf(fields, "ATDAGS") >= 0 Then .ATDAGS = Horfinna.ATDAGS
                If Array.IndexOf(fields, "ATSVFE") >= 0 Then .ATSVFE = Horfinna.ATSVFE
                If Array.IndexOf(fields, "ATREKF") >= 0 Then .ATREKF = Horfinna.ATREKF
                If Array.IndexOf(fields, "ATREK2") >= 0 Then .ATREK2 = Horfinna.ATREK2
                If Array.IndexOf(fields, "ATSEMI") >= 0 Then .ATSEMI = Horfinna.ATSEMI
                If Array.IndexOf(fields, "ATPOHO") >= 0 Then .ATPOHO = Horfinna.ATPOHO
                If Array.IndexOf(fields, "ATPOPO") >= 0 Then .ATPOPO = Horfinna.ATPOPO
                If Array.IndexOf(fields, "ATSVF2") >= 0 Then .ATSVF2 = Horfinna.ATSVF2
                If Array.IndexOf(fields, "ATSVF3") >= 0 Then .ATSVF3 = Horfinna.ATSVF3
                If Array.IndexOf(fields, "ATAVGR") >= 0 Then .ATAVGR = Horfinna.ATAVGR
                If Array.IndexOf(fields, "ATISAT") >= 0 Then .ATISAT = Horfinna.ATISAT
                If Array.IndexOf(fields, "ATVASK") >= 0 Then .ATVASK = Horfinna.ATVASK
                If Array.IndexOf(fields, "ATDABR") >= 0 Then .ATDABR = Horfinna.ATDABR
                If Array.IndexOf(fields, "ATADSE") >= 0 Then .ATADSE = Horfinna.ATADSE
                If Array.IndexOf(fields, "ATSILO") >= 0 Then .ATSILO = Horfinna.ATSILO
                If Array.IndexOf(fields, "ATL112") >= 0 Then .ATL112 = Horfinna.ATL112
                If Array.IndexOf(fields, "ATNYSK") >= 0 Then .ATNYSK = Horfinna.ATNYSK
                If Array.IndexOf(fields, "ATNYRA") >= 0 Then .ATNYRA = Horfinna.ATNYRA
                If Array.IndexOf(fields, "ATKDAG") >= 0 Then .ATKDAG = Horfinna.ATKDAG

            End With

        End Sub

        ''' <summary>
        ''' Runs the opposite direction from populateBuffer: it copies every record field from
        ''' FormatAM0001P1 back into the Horfinna values, typically after a read.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.FormatAM0001P1

                Horfinna.ATEINK = .ATEINK
                Horfinna.ATKENN = .ATKENN
                Horfinna.ATNAFN = .ATNAFN
                Horfinna.ATRANA = .ATRANA
                Horfinna.ATHEIM = .ATHEIM
                Horfinna.ATHEIT = .ATHEIT
                Horfinna.ATPONR = .ATPONR
                Horfinna.ATFDAG = .ATFDAG
                Horfinna.ATFMAN = .ATFMAN
                Horfinna.ATFART = .ATFART
                Horfinna.ATKYN = .ATKYN
                Horfinna.ATFJSK = .ATFJSK
                Horfinna.ATHJU = .ATHJU
                Horfinna.ATMAKI = .ATMAKI
                Horfinna.ATUMBM = .ATUMBM
                Horfinna.ATSOKN = .ATSOKN
                Horfinna.ATBANN = .ATBANN
                Horfinna.ATKEVI = .ATKEVI
                Horfinna.ATBTIL = .ATBTIL
                Horfinna.ATAFDR = .ATAFDR
                Horfinna.ATDAGS = .ATDAGS
                Horfinna.ATSVFE = .ATSVFE
                Horfinna.ATREKF = .ATREKF
                Horfinna.ATREK2 = .ATREK2
                Horfinna.ATSEMI = .ATSEMI
                Horfinna.ATPOHO = .ATPOHO
                Horfinna.ATPOPO = .ATPOPO
                Horfinna.ATSVF2 = .ATSVF2
                Horfinna.ATSVF3 = .ATSVF3
                Horfinna.ATAVGR = .ATAVGR
                Horfinna.ATISAT = .ATISAT
                Horfinna.ATVASK = .ATVASK
                Horfinna.ATDABR = .ATDABR
                Horfinna.ATADSE = .ATADSE
                Horfinna.ATSILO = .ATSILO
                Horfinna.ATL112 = .ATL112
                Horfinna.ATNYSK = .ATNYSK
                Horfinna.ATNYRA = .ATNYRA
                Horfinna.ATKDAG = .ATKDAG

            End With

        End Sub

        ''' <summary>
        ''' Resets the Horfinna values for this format, using blanks for character fields and zero
        ''' for numeric ones. ATKENN is the only field whose reset depends on excludeKeys: passing
        ''' True keeps its current value, for example to reuse it as a lookup value.
        ''' </summary>
        Friend Sub ClearAM0001P1(ByVal excludeKeys As Boolean, ByVal excludePartitioningKeys As Boolean)

            If Not excludeKeys Then
                Horfinna.ATKENN = 0
            End If

            ' Each blank literal matches its field's width, so a cleared field has the same length
            ' as one filled from the record.
            Horfinna.ATEINK = " "
            Horfinna.ATNAFN = "                               "
            Horfinna.ATRANA = "                               "
            Horfinna.ATHEIM = "                     "
            Horfinna.ATHEIT = "                     "
            Horfinna.ATPONR = 0
            Horfinna.ATFDAG = 0
            Horfinna.ATFMAN = 0
            Horfinna.ATFART = 0
            Horfinna.ATKYN = " "
            Horfinna.ATFJSK = 0
            Horfinna.ATHJU = " "
            Horfinna.ATMAKI = 0
            Horfinna.ATUMBM = 0
            Horfinna.ATSOKN = "   "
            Horfinna.ATBANN = " "
            Horfinna.ATKEVI = 0
            Horfinna.ATBTIL = "                               "
            Horfinna.ATAFDR = "    "
            Horfinna.ATDAGS = 0
            Horfinna.ATSVFE = "    "
            Horfinna.ATREKF = " "
            Horfinna.ATREK2 = "  "
            Horfinna.ATSEMI = "                "
            Horfinna.ATPOHO = 0
            Horfinna.ATPOPO = 0
            Horfinna.ATSVF2 = "    "
            Horfinna.ATSVF3 = "    "
            Horfinna.ATAVGR = 0
            Horfinna.ATISAT = "     "
            Horfinna.ATVASK = "          "
            Horfinna.ATDABR = 0
            Horfinna.ATADSE = "            "
            Horfinna.ATSILO = "            "
            Horfinna.ATL112 = "            "
            Horfinna.ATNYSK = 0
            Horfinna.ATNYRA = " "
            Horfinna.ATKDAG = 0

        End Sub

    End Class
    ' close AM0001P_f class

    Partial Public Class AM0020P_f
        Inherits DBFile

        ''' <summary>
        ''' Record dataset for AM0020P. It is assigned only in allocateBuffer and holds Nothing
        ''' before that call.
        ''' </summary>
        Private buffer As Horfinna_AM0020P
        Public KeyAM0020P1 As Horfinna_AM0020P.AM0020P1.Key
        Public KezAM0020P1 As Horfinna_AM0020P.AM0020P1.Key

        Public Sub New(ByVal MapName As String, ByVal FileExt As String, ByVal OpenMode As Integer, ByVal RecordLengthField As String, ByVal Blocked As Boolean, ByVal RecordBlockingFactor As Integer, ByVal CommitLockLevel As String, ByVal RecordFormatLock As String, ByVal RecordWaitTime As String, ByVal UseExistingTransaction As Boolean, ByVal Commitable As Boolean, ByVal AutoCommit As Action)

            ' Passes the file name "AM0020P" and the caller's open, blocking and commit settings
            ' to DBFile.
            MyBase.New("AM0020P", MapName, FileExt, OpenMode, RecordLengthField, Blocked, RecordBlockingFactor, CommitLockLevel, RecordFormatLock, RecordWaitTime, UseExistingTransaction, Commitable, AutoCommit)

        End Sub

        ''' <summary>
        ''' Follows the same pattern as AM0001P_f: it creates the dataset and both key objects, then
        ''' returns the dataset to the base class.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As AdgDataSet

            buffer = New Horfinna_AM0020P()
            KeyAM0020P1 = New Horfinna_AM0020P.AM0020P1.Key
            KezAM0020P1 = New Horfinna_AM0020P.AM0020P1.Key
            Return buffer

        End Function

    End Class
    ' close AM0020P_f class

End Class
End Namespace
