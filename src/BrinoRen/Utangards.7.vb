' Declares the fixed-layout data structures and the AM0001P file wrapper used by the Utangards
' form, along with the form's shared and per-instance setup. Each *_DS class packs its fields into
' one fixed-length character string through Dump or DumpToBuffer, and unpacks such a string back
' into its fields through Load or LoadFromBuffer, using constant offsets in both directions. The
' same classes exchange their fields with an As400Program by qualified parameter name. The shared
' constructor calls aer once, which blanks the shared record fields and then constructs and opens
' each database file in turn against Globals.FerliDB. aes builds the per-instance state, and
' AM0001P_f's populateBuffer copies the shared fields into a record of the buffer that
' allocateBuffer created.
Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Six 50-character text fields laid end to end give the 300 characters declared by both length
    ''' attributes. The attributes, Length, BufferLength, the char arrays and the 300 checks in Load
    ''' and LoadFromBuffer must all change together if a field is added or resized.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSLengthAttribute(300)>
    <ASNA.VisualRPG.Runtime.DSBufferLengthAttribute(300)>
    Public NotInheritable Class FRA_DS
        Implements ASNA.VisualRPG.Runtime.IDS2
        ''' <summary>
        ''' Each LIN field occupies its own window of the packed string, starting at offset
        ''' (n-1)×50. For example, LIN04 starts at (4-1)×50 = 150 and ends at 199.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN01 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN02 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN03 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN04 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN05 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LIN06 As String
        ''' <summary>
        ''' initFields runs on construction, so every field starts as a blank string rather than
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            initFields()
        End Sub
        ''' <summary>
        ''' Assigns the same blank strings that Clear does, so a newly built instance and a cleared
        ''' one hold identical contents.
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
        ''' Builds a 300-character array and lets FixedString.GetChars write each field into its
        ''' 50-character window. The windows at 0, 50, 100, 150, 200 and 250 tile the array with no
        ''' gap or overlap, so the result is always exactly 300 characters long.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim dsString As String
            Dim dsChars(299) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN01, dsChars, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN02, dsChars, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN03, dsChars, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN04, dsChars, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN05, dsChars, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN06, dsChars, 250, 50)
            dsString = New String(dsChars)
            Return dsString
        End Function
        ''' <summary>
        ''' Returns the packed 300-character layout, so any string conversion of the structure shows
        ''' the raw record rather than a type name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Dump()
        End Function
        ''' <summary>
        ''' Packs exactly as Dump does, offset for offset, so both interface members return the same
        ''' string for this structure. A change to one must be mirrored in the other.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim dsString As String
            Dim dsChars(299) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN01, dsChars, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN02, dsChars, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN03, dsChars, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN04, dsChars, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN05, dsChars, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN06, dsChars, 250, 50)
            dsString = New String(dsChars)
            Return dsString
        End Function
        ''' <summary>
        ''' Unpacks the first 300 characters of dsString into the six fields, and characters beyond
        ''' 300 are ignored. A shorter string raises InvalidSourceLengthException before any field
        ''' changes, and a Nothing argument fails on the Length access.
        ''' </summary>
        Public Sub Load(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load
            If dsString.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(299) As Char
            ' Copying into a local array first means the SetChars calls below all read from one
            ' fixed snapshot of the first 300 characters.
            dsString.CopyTo(0, dsChars, 0, 300)
            ' SetChars receives the current field value together with the array window. LIN01
            ' takes characters 0–49, and each following field's window starts 50 characters later.
            LIN01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN01, dsChars, 0, 50)
            LIN02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN02, dsChars, 50, 50)
            LIN03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN03, dsChars, 100, 50)
            LIN04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN04, dsChars, 150, 50)
            LIN05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN05, dsChars, 200, 50)
            LIN06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN06, dsChars, 250, 50)
        End Sub
        ''' <summary>
        ''' Same length check, copy and offsets as Load, so the two entry points leave the fields in
        ''' identical states for the same input.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer
            If dsString.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(299) As Char
            dsString.CopyTo(0, dsChars, 0, 300)
            LIN01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN01, dsChars, 0, 50)
            LIN02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN02, dsChars, 50, 50)
            LIN03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN03, dsChars, 100, 50)
            LIN04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN04, dsChars, 150, 50)
            LIN05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN05, dsChars, 200, 50)
            LIN06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN06, dsChars, 250, 50)
        End Sub
        ''' <summary>
        ''' Resets all six fields to the blank values set at construction, leaving the packed form
        ''' as 300 blanks' worth of windows.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear
            LIN01 = "                                                  "
            LIN02 = "                                                  "
            LIN03 = "                                                  "
            LIN04 = "                                                  "
            LIN05 = "                                                  "
            LIN06 = "                                                  "
        End Sub
        ''' <summary>
        ''' Must equal the DSLength attribute and the 300-character array size used throughout the
        ''' class.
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
        ''' Hands each field to the As400Program under a name qualified by the structure, FRA.LIN01
        ''' through FRA.LIN06, with one call per field. These names must match the ones ParmToObject
        ''' reads back, so renaming a field means changing both methods.
        ''' </summary>
        Public Sub ObjectToParm(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm
            program.ObjectToParm(LIN01, "FRA.LIN01", parms)
            program.ObjectToParm(LIN02, "FRA.LIN02", parms)
            program.ObjectToParm(LIN03, "FRA.LIN03", parms)
            program.ObjectToParm(LIN04, "FRA.LIN04", parms)
            program.ObjectToParm(LIN05, "FRA.LIN05", parms)
            program.ObjectToParm(LIN06, "FRA.LIN06", parms)
        End Sub
        ''' <summary>
        ''' Reads each field back by the same qualified names, requesting a String and passing the
        ''' result through Convert.ToString. Unlike Load, nothing here checks a length.
        ''' </summary>
        Public Sub ParmToObject(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            LIN01 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN01", parms))
            LIN02 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN02", parms))
            LIN03 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN03", parms))
            LIN04 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN04", parms))
            LIN05 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN05", parms))
            LIN06 = Convert.ToString(program.ParmToObject(GetType(String), "FRA.LIN06", parms))
        End Sub
    End Class

    ''' <summary>
    ''' Has the same layout and behaviour as FRA_DS: LUT01 through LUT06 sit at offsets 0 to 250 in
    ''' steps of 50, and parameter names are qualified with TIL instead of FRA.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSLengthAttribute(300)>
    <ASNA.VisualRPG.Runtime.DSBufferLengthAttribute(300)>
    Public NotInheritable Class TIL_DS
        Implements ASNA.VisualRPG.Runtime.IDS2
        ''' <summary>
        ''' LUT fields follow the same window rule; for example, LUT06 starts at (6-1)×50 = 250 and
        ''' fills the last 50 characters.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT01 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT02 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT03 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT04 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT05 As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(50)>
        Public LUT06 As String
        ''' <summary>
        ''' Blanks every LUT field on construction, so Dump never reads a field that was never
        ''' assigned.
        ''' </summary>
        Public Sub New()
            initFields()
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
        ''' Writes each LUT field into its 50-character window of a 300-character array;
        ''' DumpToBuffer below produces the identical string.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim dsString As String
            Dim dsChars(299) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT01, dsChars, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT02, dsChars, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT03, dsChars, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT04, dsChars, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT05, dsChars, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT06, dsChars, 250, 50)
            dsString = New String(dsChars)
            Return dsString
        End Function
        Public Overrides Function ToString() As String
            Return Dump()
        End Function
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim dsString As String
            Dim dsChars(299) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT01, dsChars, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT02, dsChars, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT03, dsChars, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT04, dsChars, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT05, dsChars, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT06, dsChars, 250, 50)
            dsString = New String(dsChars)
            Return dsString
        End Function
        ''' <summary>
        ''' Rejects input shorter than 300 characters before touching any field, ignores characters
        ''' past 300, and fills LUT01 through LUT06 from consecutive 50-character windows.
        ''' </summary>
        Public Sub Load(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load
            If dsString.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(299) As Char
            dsString.CopyTo(0, dsChars, 0, 300)
            LUT01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT01, dsChars, 0, 50)
            LUT02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT02, dsChars, 50, 50)
            LUT03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT03, dsChars, 100, 50)
            LUT04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT04, dsChars, 150, 50)
            LUT05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT05, dsChars, 200, 50)
            LUT06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT06, dsChars, 250, 50)
        End Sub
        Public Sub LoadFromBuffer(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer
            If dsString.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(299) As Char
            dsString.CopyTo(0, dsChars, 0, 300)
            LUT01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT01, dsChars, 0, 50)
            LUT02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT02, dsChars, 50, 50)
            LUT03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT03, dsChars, 100, 50)
            LUT04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT04, dsChars, 150, 50)
            LUT05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT05, dsChars, 200, 50)
            LUT06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT06, dsChars, 250, 50)
        End Sub
        ''' <summary>
        ''' Restores the blank values that initFields sets, so a cleared instance matches a new one.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear
            LUT01 = "                                                  "
            LUT02 = "                                                  "
            LUT03 = "                                                  "
            LUT04 = "                                                  "
            LUT05 = "                                                  "
            LUT06 = "                                                  "
        End Sub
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
        ''' Sends the six fields in order under TIL-qualified names; ParmToObject must use the same
        ''' names to read them back.
        ''' </summary>
        Public Sub ObjectToParm(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm
            program.ObjectToParm(LUT01, "TIL.LUT01", parms)
            program.ObjectToParm(LUT02, "TIL.LUT02", parms)
            program.ObjectToParm(LUT03, "TIL.LUT03", parms)
            program.ObjectToParm(LUT04, "TIL.LUT04", parms)
            program.ObjectToParm(LUT05, "TIL.LUT05", parms)
            program.ObjectToParm(LUT06, "TIL.LUT06", parms)
        End Sub
        ''' <summary>
        ''' Retrieves each field as a String by the TIL-qualified name used in ObjectToParm.
        ''' </summary>
        Public Sub ParmToObject(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            LUT01 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT01", parms))
            LUT02 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT02", parms))
            LUT03 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT03", parms))
            LUT04 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT04", parms))
            LUT05 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT05", parms))
            LUT06 = Convert.ToString(program.ParmToObject(GetType(String), "TIL.LUT06", parms))
        End Sub
    End Class

    ''' <summary>
    ''' Two numeric fields, each held in two zoned-decimal characters, make up the 4-character
    ''' layout. FMAN fills positions 0–1 and FDAG fills positions 2–3.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSLengthAttribute(4)>
    <ASNA.VisualRPG.Runtime.DSBufferLengthAttribute(4)>
    Public NotInheritable Class FDAGS_DS
        Implements ASNA.VisualRPG.Runtime.IDS2
        ''' <summary>
        ''' The attribute declares two digits and zero decimal places, which is why GetZoned and
        ''' GetDecimalFromZoned below use length 2 and scale 0 for this field.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute(CByte(2), CByte(0), CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
        Public FMAN As Decimal
        <ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute(CByte(2), CByte(0), CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
        Public FDAG As Decimal
        ''' <summary>
        ''' GetZoned writes each Decimal as two zoned characters at its offset with scale 0. No
        ''' constructor is needed, because Decimal fields start at 0, the same value Clear sets.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim dsString As String
            Dim dsChars(3) As Char
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FMAN, dsChars, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FDAG, dsChars, 2, 2, 0)
            dsString = New String(dsChars)
            Return dsString
        End Function
        Public Overrides Function ToString() As String
            Return Dump()
        End Function
        ''' <summary>
        ''' Produces the same four characters as Dump, field for field.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim dsString As String
            Dim dsChars(3) As Char
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FMAN, dsChars, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FDAG, dsChars, 2, 2, 0)
            dsString = New String(dsChars)
            Return dsString
        End Function
        ''' <summary>
        ''' Needs at least 4 characters. GetDecimalFromZoned decodes positions 0–1 into FMAN and 2–3
        ''' into FDAG, and any further characters are ignored.
        ''' </summary>
        Public Sub Load(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load
            If dsString.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(3) As Char
            dsString.CopyTo(0, dsChars, 0, 4)
            FMAN = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 0, 2, 0)
            FDAG = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 2, 2, 0)
        End Sub
        ''' <summary>
        ''' Identical check, copy and decoding as Load.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer
            If dsString.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(3) As Char
            dsString.CopyTo(0, dsChars, 0, 4)
            FMAN = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 0, 2, 0)
            FDAG = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 2, 2, 0)
        End Sub
        ''' <summary>
        ''' Zero is also the value each field holds on a freshly constructed instance.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear
            FMAN = 0
            FDAG = 0
        End Sub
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
        ''' Passes the two decimals under FDAGS-qualified names, and ParmToObject reads them back
        ''' under the same names.
        ''' </summary>
        Public Sub ObjectToParm(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm
            program.ObjectToParm(FMAN, "FDAGS.FMAN", parms)
            program.ObjectToParm(FDAG, "FDAGS.FDAG", parms)
        End Sub
        ''' <summary>
        ''' Requests each value as Decimal and converts the returned object with Convert.ToDecimal.
        ''' </summary>
        Public Sub ParmToObject(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            FMAN = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "FDAGS.FMAN", parms))
            FDAG = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "FDAGS.FDAG", parms))
        End Sub
    End Class

    ''' <summary>
    ''' Mirrors FDAGS_DS with UMANU at positions 0–1 and UDAGU at 2–3. The length attributes are
    ''' listed in the other order but carry the same value, 4.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSBufferLengthAttribute(4)>
    <ASNA.VisualRPG.Runtime.DSLengthAttribute(4)>
    Public NotInheritable Class UDAGS_DS
        Implements ASNA.VisualRPG.Runtime.IDS2
        ''' <summary>
        ''' Two digits with no decimal places, matching the length 2 and scale 0 passed to the zoned
        ''' helpers below.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute(CByte(2), CByte(0), CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
        Public UMANU As Decimal
        <ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute(CByte(2), CByte(0), CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
        Public UDAGU As Decimal
        ''' <summary>
        ''' Zoned-encodes UMANU then UDAGU into a 4-character string; DumpToBuffer does the same.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim dsString As String
            Dim dsChars(3) As Char
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UMANU, dsChars, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UDAGU, dsChars, 2, 2, 0)
            dsString = New String(dsChars)
            Return dsString
        End Function
        Public Overrides Function ToString() As String
            Return Dump()
        End Function
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim dsString As String
            Dim dsChars(3) As Char
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UMANU, dsChars, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UDAGU, dsChars, 2, 2, 0)
            dsString = New String(dsChars)
            Return dsString
        End Function
        ''' <summary>
        ''' Throws on input shorter than 4 characters and otherwise decodes only the first four.
        ''' </summary>
        Public Sub Load(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load
            If dsString.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(3) As Char
            dsString.CopyTo(0, dsChars, 0, 4)
            UMANU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 0, 2, 0)
            UDAGU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 2, 2, 0)
        End Sub
        Public Sub LoadFromBuffer(ByVal dsString As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer
            If dsString.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()
            Dim dsChars(3) As Char
            dsString.CopyTo(0, dsChars, 0, 4)
            UMANU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 0, 2, 0)
            UDAGU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(dsChars, 2, 2, 0)
        End Sub
        ''' <summary>
        ''' Resets both decimals to 0, the same state as a new instance.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear
            UMANU = 0
            UDAGU = 0
        End Sub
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
        ''' Uses UDAGS-qualified names, which must stay in step with ParmToObject.
        ''' </summary>
        Public Sub ObjectToParm(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm
            program.ObjectToParm(UMANU, "UDAGS.UMANU", parms)
            program.ObjectToParm(UDAGU, "UDAGS.UDAGU", parms)
        End Sub
        Public Sub ParmToObject(ByVal program As ASNA.DataGate.Client.As400Program, ByVal parms As Integer(), ByVal startingPos As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            UMANU = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "UDAGS.UMANU", parms))
            UDAGU = Convert.ToDecimal(program.ParmToObject(GetType(Decimal), "UDAGS.UDAGU", parms))
        End Sub
    End Class

        Partial Public Class AM0001P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile
            ''' <summary>
            ''' Assigned only in allocateBuffer. populateBuffer dereferences it, so the buffer must
            ''' have been allocated before any record is populated.
            ''' </summary>
            Private buffer As FileBuffers.Utangards_AM0001P
            ''' <summary>
            ''' Two separate key objects of the same type, both replaced with new instances whenever
            ''' allocateBuffer runs.
            ''' </summary>
            Public KeyAM0001P1 As FileBuffers.Utangards_AM0001P.AM0001P1.Key
            Public KezAM0001P1 As FileBuffers.Utangards_AM0001P.AM0001P1.Key
            ''' <summary>
            ''' Places the fixed format name AM0001P ahead of the caller's arguments and forwards
            ''' the rest to DBFile in the order received.
            ''' </summary>
            Public Sub New(ByVal filename As String, ByVal library As String, ByVal recordLength As Integer, ByVal devices As String, ByVal usePassThrough As Boolean, ByVal recordFormatLockWait As Integer, ByVal commitLockLevel As String, ByVal accessIntention As String, ByVal namingConvention As String, ByVal allocateNow As Boolean, ByVal recordFormatLock As Boolean, ByVal errorHandler As [Action])
                MyBase.New("AM0001P", filename, library, recordLength, devices, usePassThrough, recordFormatLockWait, commitLockLevel, accessIntention, namingConvention, allocateNow, recordFormatLock, errorHandler)
            End Sub

            ''' <summary>
            ''' Creates a fresh buffer and both key objects on every call, then returns the buffer
            ''' to the base class as its AdgDataSet.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New FileBuffers.Utangards_AM0001P
                KeyAM0001P1 = New FileBuffers.Utangards_AM0001P.AM0001P1.Key()
                KezAM0001P1 = New FileBuffers.Utangards_AM0001P.AM0001P1.Key()
                Return buffer
            End Function
            ''' <summary>
            ''' Copies the shared fields of Utangards into the AM0001P1 record of the current
            ''' buffer, one assignment per record field. Because the source values are shared, every
            ''' form instance fills the record from the same values.
            ''' </summary>
            Protected Overrides Sub populateBuffer(ByVal format As String)
                Dim record As FileBuffers.Utangards_AM0001P.AM0001P1 = buffer.AM0001P1Format
                record.ATEINK = Utangards.ATEINK
                record.ATKENN = Utangards.ATKENN
                record.ATNAFN = Utangards.ATNAFN
                record.ATRANA = Utangards.ATRANA
                record.ATHEIM = Utangards.ATHEIM
                record.ATHEIT = Utangards.ATHEIT
                record.ATPONR = Utangards.ATPONR
                record.ATFDAG = Utangards.ATFDAG
                record.ATFMAN = Utangards.ATFMAN
                record.ATFART = Utangards.ATFART
                record.ATKYN = Utangards.ATKYN
                record.ATFJSK = Utangards.ATFJSK
                record.ATHJU = Utangards.ATHJU
                record.ATMAKI = Utangards.ATMAKI
                record.ATUMBM = Utangards.ATUMBM
                record.ATSOKN = Utangards.ATSOKN
                record.ATBANN = Utangards.ATBANN
                record.ATKEVI = Utangards.ATKEVI
                record.ATBTIL = Utangards.ATBTIL
                record.ATAFDR = Utangards.ATAFDR
                record.ATDAGS = Utangards.ATDAGS
                record.ATSVFE = Utangards.ATSVFE
                record.ATREKF = Utangards.ATREKF
                record.ATREK2 = Utangards.ATREK2
                record.ATSEMI = Utangards.ATSEMI
                record.ATPOHO = Utangards.ATPOHO
                record.ATPOPO = Utangards.ATPOPO
                record.ATSVF2 = Utangards.ATSVF2
                record.ATSVF3 = Utangards.ATSVF3
                record.ATAVGR = Utangards.ATAVGR
                record.ATISAT = Utangards.ATISAT
                record.ATVASK = Utangards.ATVASK
                record.ATDABR = Utangards.ATDABR
                record.ATADSE = Utangards.ATADSE
                record.ATSILO = Utangards.ATSILO
                record.ATL112 = Utangards.ATL112
                record.ATNYSK = Utangards.ATNYSK
                record.ATNYRA = Utangards.ATNYRA
                record.ATKDAG = Utangards.ATKDAG
            End Sub
        End Class


    ''' <summary>
    ''' Runs once, before the first use of the Utangards type. Because aer opens database files, a
    ''' failure there surfaces as a TypeInitializationException and leaves the type unusable for the
    ''' rest of the process.
    ''' </summary>
    Shared Sub New()
        aer()
    End Sub
    ''' <summary>
    ''' Each file is handled by the same block of steps: blank the shared fields it uses, construct
    ''' its wrapper, call Globals.FerliDB.Open, then open the file on that connection. Some fields,
    ''' such as ATNAFN, ATEINK and ATKYN, are blanked again by more than one block.
    ''' </summary>
    Private Shared Sub aer()
        ATEINK = " "
        ATNAFN = "                               "
        ATRANA = "                               "
        ATHEIM = "                     "
        ATHEIT = "                     "
        ATKYN = " "
        ATHJU = " "
        ATSOKN = "   "
        ATBANN = " "
        ATBTIL = "                               "
        ATAFDR = "    "
        ATSVFE = "    "
        ATREKF = " "
        ATREK2 = "  "
        ATSEMI = "                "
        ATSVF2 = "    "
        ATSVF3 = "    "
        ATISAT = "     "
        ATVASK = "          "
        ATADSE = "            "
        ATSILO = "            "
        ATL112 = "            "
        ATNYRA = " "
        ' For this wrapper, the arguments map in order to its constructor: filename AMFIL/AM0001P,
        ' library *FIRST, recordLength -1, devices *FILE, usePassThrough True,
        ' recordFormatLockWait -2, commitLockLevel *NONE, accessIntention *NONE, namingConvention
        ' *NAME, allocateNow False, recordFormatLock True, and no errorHandler.
        AM0001P = New Utangards.AM0001P_f("AMFIL/AM0001P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' Opens AM0001P with AccessMode.Read, the two Boolean flags False and default server
        ' cursors, the same settings most of the following files use.
        AM0001P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' The AM0040P block and the AM0041L block after it blank the same list of shared fields
        ' before their files are opened.
        ATEIN2 = "  "
        ATSVSK = "    "
        ATSVPO = "    "
        ATPOST = "                     "
        ATNAFN = "                               "
        ATEINK = " "
        ATRANA = "                               "
        ATBREY = "        "
        ATDANY = "        "
        ATRFAN = "  "
        ATKYN = " "
        ATATH1 = "                     "
        ATATH2 = "                "
        ' Built with the same argument values as AM0001P except for the file name.
        AM0040P = New Utangards.AM0040P_f("AMFIL/AM0040P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0040P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ATEIN2 = "  "
        ATSVSK = "    "
        ATSVPO = "    "
        ATPOST = "                     "
        ATNAFN = "                               "
        ATEINK = " "
        ATRANA = "                               "
        ATBREY = "        "
        ATDANY = "        "
        ATRFAN = "  "
        ATKYN = " "
        ATATH1 = "                     "
        ATATH2 = "                "
        AM0041L = New Utangards.AM0041L_f("AMFIL/AM0041L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0041L.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' These three fields are blanked just before AM0004P is constructed and opened.
        ASSVNR = "    "
        ASSVFE = "                              "
        ASSVTG = "                              "
        AM0004P = New Utangards.AM0004P_f("AMFIL/AM0004P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0004P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Only one shared field is blanked before AM0005P opens.
        APPOST = "                     "
        AM0005P = New Utangards.AM0005P_f("AMFIL/AM0005P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0005P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Two fields are reset before AM0006P opens for Read.
        ARIFKO = "  "
        ARFANG = "                     "
        AM0006P = New Utangards.AM0006P_f("AMFIL/AM0006P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0006P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Fields blanked before the AM0008P block.
        AMAUTH = " "
        AMTEXT = "                                                  "
        AMSTUS = "          "
        AM0008P = New Utangards.AM0008P_f("AMFIL/AM0008P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' AM0008P and AM0016P are opened for Read Or Write rather than the Read used for most
        ' files. When copying a neighbouring block, keep the value belonging to the file being
        ' opened.
        AM0008P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read Or ASNA.DataGate.Common.AccessMode.Write, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Two fields are reset before AM0016P is built.
        ALTEXT = "                              "
        ALSTUS = "                    "
        AM0016P = New Utangards.AM0016P_f("AMFIL/AM0016P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0016P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read Or ASNA.DataGate.Common.AccessMode.Write, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' ATSIST is blanked here and again in the AM0015P block that follows.
        ATSIST = " "
        ATSILY = "                                        "
        ATSIBA = " "
        ATSIFE = " "
        ' AM0011P passes 0 as the record length where every other file passes -1, and it opens
        ' with RWCD. Keep both values when editing nearby blocks.
        AM0011P = New Utangards.AM0011P_f("AMFIL/AM0011P", "*FIRST", 0, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0011P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.RWCD, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Fields reset before AM0015P, which goes back to the usual -1 record length and Read
        ' mode.
        ATSIST = " "
        ATSITE = "        "
        AM0015P = New Utangards.AM0015P_f("AMFIL/AM0015P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0015P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' Blanked before AM0018P is constructed and opened for Read.
        AMDAGSC = "          "
        AMSKRA = "          "
        AM0018P = New Utangards.AM0018P_f("AMFIL/AM0018P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0018P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' The last pair of blanks precedes AM0050P, the final file opened in aer.
        ALSNAF = "                               "
        ALBNAF = "                                                                                                                                                      "
        AM0050P = New Utangards.AM0050P_f("AMFIL/AM0050P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' After this call, every file wrapper constructed in aer has been opened on
        ' Globals.FerliDB.
        AM0050P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
    End Sub
    ''' <summary>
    ''' Instance initializer run by the constructor: memory files, data structures, cell styles and
    ''' the name array are created, fixed-width fields blanked and indicators set to "0".
    ''' </summary>
    Private Sub aes()
        ' Each memory file is constructed with this form instance, tying it to the form rather
        ' than sharing it as aer shares the database files.
        MemFileU1 = New MemFileU1_f(Me)
        MemFileU2 = New MemFileU2_f(Me)
        MemFileU3 = New MemFileU3_f(Me)
        MemFileLoggU = New MemFileLoggU_f(Me)
        ' FRA and TIL are blanked by their own constructors, while FDAGS and UDAGS start with both
        ' decimals at 0.
        FRA = New FRA_DS()
        TIL = New TIL_DS()
        FDAGS = New FDAGS_DS()
        UDAGS = New UDAGS_DS()
        ' The three cell styles are created with default settings, and nothing in aes changes
        ' their colours.
        BakColorGrar = New DataGridViewCellStyle()
        BakcolorHvitur = New DataGridViewCellStyle()
        BakcolorBlar = New DataGridViewCellStyle()
        ' New String(30) {} creates 31 slots, indices 0 through 30, all Nothing until something
        ' assigns them.
        NAARR = New String(30) {}
        ' Each x, y and w working field is set to a blank string of fixed width, so later code
        ' finds a string value rather than Nothing.
        xATKENNstrik = "           "
        xATKENN = "          "
        xATNAFN = "                               "
        xATSKSV = "    "
        xATHEIM = "                     "
        xATPONR = "   "
        xATPOFA = "                     "
        yATSIMI = "               "
        yTEGUND = "        "
        yATSILY = "                                        "
        yATSIBR = "        "
        yATSIST = " "
        xAMTEXT = "                                                  "
        xAMDAGS = "        "
        xAMSTUS = "          "
        xALTEXT = "                              "
        xALDAGS = "        "
        xALSTTT = "        "
        xALSTUS = "                    "
        wCharKenn = "          "
        wCharFart = "    "
        NafnInn = "                               "
        NafnUt = "                               "
        Fornafn = "                               "
        Eftirnafn = "                               "
        Millinafn = "                               "
        TESTKTAL = " "
        wDags6 = "      "
        ' Indicators are Char fields set to the character "0"; EofInd and the NotFound indicators
        ' on the next line start the same way.
        aim = "0"c : aio = "0"c : aip = "0"c : aiq = "0"c : air = "0"c : ais = "0"c : ait = "0"c : aiy = "0"c : aiz = "0"c
        EofInd = "0"c : NotFoundInd = "0"c : NotFound50Ind = "0"c : NotFound01Ind = "0"c
    End Sub

End Class
End Namespace
