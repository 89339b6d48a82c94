' Sets up the shared, class-wide state of the Kerfiskennitolur form and the fixed-layout records
' it passes around. The shared constructor runs InitializeFiles once for the whole type.
' InitializeFiles blanks groups of shared fields, then builds a database-file object for each file
' and opens most of them on the shared Globals.FerliDB connection. FRA_DS and TIL_DS each hold six
' 50-character lines in a 300-character image, and FDAGS_DS and UDAGS_DS each hold two 2-digit
' zoned numbers in a 4-character image. All four can be turned into a string, loaded back from
' one, and swapped with an As400Program. AM0001P_f makes its record buffer and keys, then copies
' the form's shared fields into its record format.
Imports System.Math

Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each file follows the same order: first the shared fields used by its record are reset to
    ''' blank strings of their fixed width, then its file object is built, then, for most files, the
    ''' connection is opened and the file is opened on it. Because the fields are Shared, these
    ''' resets reach every form instance and every file buffer that later copies them.
    ''' </summary>
    Private Shared Sub InitializeFiles()
        ' Each text field is blanked at its full declared width and not set to an empty string, so
        ' code that slices or compares these fields by position sees full-length values from the
        ' start.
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
        ' The same positional argument pattern is used for every file below: a library-qualified
        ' file name, member "*FIRST", recordWait, "*FILE", and so on. Only the file name changes,
        ' and for AM0011P the recordWait value.
        AM0001P = New Kerfiskennitolur.AM0001P_f("AMFIL/AM0001P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        ' The shared connection Globals.FerliDB is opened before each file's Open call. Every file
        ' in this method opens against this one connection object.
        Globals.FerliDB.Open()
        ' AM0001P is opened with Read access only. The two False arguments and
        ' ServerCursors.Default are repeated unchanged for every file opened here.
        AM0001P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ATEIN2 = "  "
        ATFDAGS = "        "
        ATKTALA = "          "
        ATKERFI = "          "
        ATFYRRK = "          "
        ATSVSK = "    "
        ATSVPO = "    "
        ' This group resets ATHEIM, ATNAFN, ATEINK, ATKYN and ATRANA again, though they were
        ' already blanked for AM0001P. The same list of fields is then repeated before AM0541L and
        ' AM0542L, so each of those three objects is built while these fields are blank.
        ATHEIM = "                     "
        ATNAFN = "                               "
        ATEINK = " "
        ATPOSTF = "                               "
        ATKBEID = "          "
        ATBREY = "        "
        ATTOMT2 = "     "
        ATDANY = "        "
        ATRFAN = "  "
        ATKYN = " "
        ATRANA = "                               "
        ' AM0540P is built here but, unlike the files around it, is given no Open call in this
        ' method. The same holds for AM0541L and AM0542L.
        AM0540P = New Kerfiskennitolur.AM0540P_f("AMFIL/AM0540P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        ' Same field resets as before AM0540P, done again ahead of building AM0541L.
        ATEIN2 = "  "
        ATFDAGS = "        "
        ATKTALA = "          "
        ATKERFI = "          "
        ATFYRRK = "          "
        ATSVSK = "    "
        ATSVPO = "    "
        ATHEIM = "                     "
        ATNAFN = "                               "
        ATEINK = " "
        ATPOSTF = "                               "
        ATKBEID = "          "
        ATBREY = "        "
        ATTOMT2 = "     "
        ATDANY = "        "
        ATRFAN = "  "
        ATKYN = " "
        ATRANA = "                               "
        AM0541L = New Kerfiskennitolur.AM0541L_f("AMFIL/AM0541L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        ' Same field resets again, done ahead of building AM0542L.
        ATEIN2 = "  "
        ATFDAGS = "        "
        ATKTALA = "          "
        ATKERFI = "          "
        ATFYRRK = "          "
        ATSVSK = "    "
        ATSVPO = "    "
        ATHEIM = "                     "
        ATNAFN = "                               "
        ATEINK = " "
        ATPOSTF = "                               "
        ATKBEID = "          "
        ATBREY = "        "
        ATTOMT2 = "     "
        ATDANY = "        "
        ATRFAN = "  "
        ATKYN = " "
        ATRANA = "                               "
        AM0542L = New Kerfiskennitolur.AM0542L_f("AMFIL/AM0542L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        ' ASSVNR, ASSVFE and ASSVTG are the fields blanked ahead of AM0004P, which is then opened
        ' read-only.
        ASSVNR = "    "
        ASSVFE = "                              "
        ASSVTG = "                              "
        AM0004P = New Kerfiskennitolur.AM0004P_f("AMFIL/AM0004P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0004P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        APPOST = "                     "
        AM0005P = New Kerfiskennitolur.AM0005P_f("AMFIL/AM0005P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0005P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ARIFKO = "  "
        ARFANG = "                     "
        AM0006P = New Kerfiskennitolur.AM0006P_f("AMFIL/AM0006P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0006P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        AMAUTH = " "
        AMTEXT = "                                                  "
        AMSTUS = "          "
        AM0008P = New Kerfiskennitolur.AM0008P_f("AMFIL/AM0008P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' AccessMode values are bit flags joined with Or. AM0008P, and AM0016P below, get Read
        ' plus Write, so records can be added as well as read.
        AM0008P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read Or ASNA.DataGate.Common.AccessMode.Write, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ALTEXT = "                              "
        ALSTUS = "                    "
        AM0016P = New Kerfiskennitolur.AM0016P_f("AMFIL/AM0016P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0016P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read Or ASNA.DataGate.Common.AccessMode.Write, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ATSIST = " "
        ATSILY = "                                        "
        ATSIBA = " "
        ATSIFE = " "
        ' AM0011P passes 0 for recordWait, where every other file in this method passes -1.
        AM0011P = New Kerfiskennitolur.AM0011P_f("AMFIL/AM0011P", "*FIRST", 0, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' AM0011P is the only file opened in this method that adds Update and Delete to Read and
        ' Write.
        AM0011P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read Or ASNA.DataGate.Common.AccessMode.Write Or ASNA.DataGate.Common.AccessMode.Update Or ASNA.DataGate.Common.AccessMode.Delete, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ' ATSIST is blanked a second time here, after being set for AM0011P, just before AM0015P
        ' is built.
        ATSIST = " "
        ATSITE = "        "
        AM0015P = New Kerfiskennitolur.AM0015P_f("AMFIL/AM0015P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0015P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        AMDAGSC = "          "
        AMSKRA = "          "
        AM0018P = New Kerfiskennitolur.AM0018P_f("AMFIL/AM0018P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0018P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
        ALSNAF = "                               "
        ' ALBNAF is reset as one long blank string of its full fixed width, the widest field
        ' blanked in this method.
        ALBNAF = "                                                                                                                                                      "
        AM0050P = New Kerfiskennitolur.AM0050P_f("AMFIL/AM0050P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0050P.Open(Globals.FerliDB, ASNA.DataGate.Common.AccessMode.Read, False, False, ASNA.DataGate.Common.ServerCursors.Default)
    End Sub

    ''' <summary>
    ''' .NET runs a shared constructor once per type, before any shared member is first used or any
    ''' instance is created. If InitializeFiles throws, for example when a database open fails,
    ''' every later use of the type in the process fails with TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        InitializeFiles()
    End Sub

    '****************************************************************************************
    '*  TYPE FRA
    '****************************************************************************************

    <ASNA.VisualRPG.Runtime.DSBufferLength(300)>
    <ASNA.VisualRPG.Runtime.DSLength(300)>
    Public NotInheritable Class FRA_DS
        Implements ASNA.VisualRPG.Runtime.IDS2

        ''' <summary>
        ''' FRA_DS places six 50-character lines end to end in a 300-character image: LIN01 fills
        ''' positions 0–49, LIN02 fills 50–99, and so on up to LIN06 at 250–299. CharType(50) fixes
        ''' each field's width, and together the six widths make up the 300 given in DSLength and
        ''' DSBufferLength.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN01 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN02 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN03 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN04 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN05 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LIN06 As String

        ''' <summary>
        ''' The constructor calls initFields, so a new instance starts with all six lines blank, the
        ''' same state that Clear leaves.
        ''' </summary>
        Public Sub New()
            initFields()
        End Sub

        Public Sub initFields()
            LIN01 = "                                                  "
            LIN02 = "                                                  "
            LIN03 = "                                                  "
            LIN04 = "                                                  "
            LIN05 = "                                                  "
            LIN06 = "                                                  "
        End Sub

        ''' <summary>
        ''' Each GetChars call writes one field into its own 50-character slot of the buffer. For
        ''' example, LIN04 starts at offset 3 × 50 = 150 and ends at 199, so the returned string is
        ''' always 300 characters long.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim buffer(299) As Char

            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN01, buffer, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN02, buffer, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN03, buffer, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN04, buffer, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN05, buffer, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN06, buffer, 250, 50)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' ToString returns the flat 300-character image, not a field-by-field listing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Dump()
        End Function

        ''' <summary>
        ''' Builds the same image as Dump. That works because this type declares the same value,
        ''' 300, for both its buffer length and its data length.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim buffer(299) As Char

            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN01, buffer, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN02, buffer, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN03, buffer, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN04, buffer, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN05, buffer, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LIN06, buffer, 250, 50)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' The input must hold at least 300 characters. A shorter string throws before any field is
        ''' touched, so no half-loaded state is left. A longer string is cut to its first 300
        ''' characters: a 320-character input loses its last 20.
        ''' </summary>
        Public Sub Load(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load

            If s.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(299) As Char
            s.CopyTo(0, buffer, 0, 300)

            ' SetChars takes the field's current value and returns the new one, so each result has
            ' to be assigned back to the field for the load to take effect.
            LIN01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN01, buffer, 0, 50)
            LIN02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN02, buffer, 50, 50)
            LIN03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN03, buffer, 100, 50)
            LIN04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN04, buffer, 150, 50)
            LIN05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN05, buffer, 200, 50)
            LIN06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN06, buffer, 250, 50)
        End Sub

        ''' <summary>
        ''' Reads the same 300-character layout as Load, with the same length check and the same
        ''' truncation.
        ''' </summary>
        Public Sub LoadFromBuffer(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer

            If s.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(299) As Char
            s.CopyTo(0, buffer, 0, 300)

            LIN01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN01, buffer, 0, 50)
            LIN02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN02, buffer, 50, 50)
            LIN03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN03, buffer, 100, 50)
            LIN04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN04, buffer, 150, 50)
            LIN05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN05, buffer, 200, 50)
            LIN06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LIN06, buffer, 250, 50)
        End Sub

        ''' <summary>
        ''' Sets every line back to 50 blanks, matching initFields, so a cleared instance looks
        ''' exactly like a new one.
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
        ''' The fixed 300 must stay in step with the attributes, the buffer sizes and the slice
        ''' offsets. Changing any one field width means changing all of them.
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
        ''' Sends each line to the program under the qualified name "FRA.LINnn". These names must
        ''' match the parameter definitions held by the As400Program object.
        ''' </summary>
        Public Sub ObjectToParm(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm

            p.ObjectToParm(LIN01, "FRA.LIN01", indicators)
            p.ObjectToParm(LIN02, "FRA.LIN02", indicators)
            p.ObjectToParm(LIN03, "FRA.LIN03", indicators)
            p.ObjectToParm(LIN04, "FRA.LIN04", indicators)
            p.ObjectToParm(LIN05, "FRA.LIN05", indicators)
            p.ObjectToParm(LIN06, "FRA.LIN06", indicators)
        End Sub

        ''' <summary>
        ''' Reads each line back by the same qualified name. Convert.ToString turns a Nothing result
        ''' into an empty string, not 50 blanks.
        ''' </summary>
        Public Sub ParmToObject(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            LIN01 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN01", indicators))
            LIN02 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN02", indicators))
            LIN03 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN03", indicators))
            LIN04 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN04", indicators))
            LIN05 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN05", indicators))
            LIN06 = System.Convert.ToString(p.ParmToObject(GetType(String), "FRA.LIN06", indicators))
        End Sub

    End Class


    '****************************************************************************************
    '*  TYPE TIL
    '****************************************************************************************

    <ASNA.VisualRPG.Runtime.DSBufferLength(300)>
    <ASNA.VisualRPG.Runtime.DSLength(300)>
    Public NotInheritable Class TIL_DS
        Implements ASNA.VisualRPG.Runtime.IDS2

        ''' <summary>
        ''' TIL_DS uses the same 300-character layout as FRA_DS, with fields LUT01 to LUT06 in
        ''' 50-character slots at offsets 0, 50, 100, 150, 200 and 250.
        ''' </summary>
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT01 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT02 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT03 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT04 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT05 As String
        <ASNA.VisualRPG.Runtime.CharType(50)>
        Public LUT06 As String

        ''' <summary>
        ''' The constructor starts all six LUT fields blank through initFields, the same state Clear
        ''' produces.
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
        ''' Copies each LUT field into its slot. LUT06, for example, fills positions 250–299.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim buffer(299) As Char

            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT01, buffer, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT02, buffer, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT03, buffer, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT04, buffer, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT05, buffer, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT06, buffer, 250, 50)
            Return New String(buffer)
        End Function

        Public Overrides Function ToString() As String
            Return Dump()
        End Function

        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim buffer(299) As Char

            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT01, buffer, 0, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT02, buffer, 50, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT03, buffer, 100, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT04, buffer, 150, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT05, buffer, 200, 50)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(LUT06, buffer, 250, 50)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' Inputs shorter than 300 characters throw before any field changes. Only the first 300
        ''' characters of a longer input are read.
        ''' </summary>
        Public Sub Load(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load

            If s.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(299) As Char
            s.CopyTo(0, buffer, 0, 300)

            LUT01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT01, buffer, 0, 50)
            LUT02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT02, buffer, 50, 50)
            LUT03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT03, buffer, 100, 50)
            LUT04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT04, buffer, 150, 50)
            LUT05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT05, buffer, 200, 50)
            LUT06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT06, buffer, 250, 50)
        End Sub

        ''' <summary>
        ''' Same layout, length rule and truncation as Load.
        ''' </summary>
        Public Sub LoadFromBuffer(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer

            If s.Length < 300 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(299) As Char
            s.CopyTo(0, buffer, 0, 300)

            LUT01 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT01, buffer, 0, 50)
            LUT02 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT02, buffer, 50, 50)
            LUT03 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT03, buffer, 100, 50)
            LUT04 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT04, buffer, 150, 50)
            LUT05 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT05, buffer, 200, 50)
            LUT06 = ASNA.VisualRPG.Runtime.FixedString.SetChars(LUT06, buffer, 250, 50)
        End Sub

        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear

            LUT01 = "                                                  "
            LUT02 = "                                                  "
            LUT03 = "                                                  "
            LUT04 = "                                                  "
            LUT05 = "                                                  "
            LUT06 = "                                                  "
        End Sub

        ''' <summary>
        ''' As with FRA_DS, the 300 here, the buffer sizes and the offsets must change together if a
        ''' field width changes.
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
        ''' Parameter names use the "TIL." prefix, so FRA_DS and TIL_DS values are kept apart on the
        ''' same program object.
        ''' </summary>
        Public Sub ObjectToParm(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm

            p.ObjectToParm(LUT01, "TIL.LUT01", indicators)
            p.ObjectToParm(LUT02, "TIL.LUT02", indicators)
            p.ObjectToParm(LUT03, "TIL.LUT03", indicators)
            p.ObjectToParm(LUT04, "TIL.LUT04", indicators)
            p.ObjectToParm(LUT05, "TIL.LUT05", indicators)
            p.ObjectToParm(LUT06, "TIL.LUT06", indicators)
        End Sub

        ''' <summary>
        ''' A Nothing parameter becomes an empty string through Convert.ToString.
        ''' </summary>
        Public Sub ParmToObject(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            LUT01 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT01", indicators))
            LUT02 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT02", indicators))
            LUT03 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT03", indicators))
            LUT04 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT04", indicators))
            LUT05 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT05", indicators))
            LUT06 = System.Convert.ToString(p.ParmToObject(GetType(String), "TIL.LUT06", indicators))
        End Sub

    End Class

    ''' <summary>
    ''' FDAGS_DS holds two zoned decimals of 2 digits with no decimal places, in a 4-character
    ''' image: FMAN fills positions 0–1 and FDAG fills 2–3.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSBufferLength(4)>
    <ASNA.VisualRPG.Runtime.DSLength(4)>
    Public NotInheritable Class FDAGS_DS
        Implements ASNA.VisualRPG.Runtime.IDS2

        <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind.Zoned)>
        Public FMAN As Decimal
        <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind.Zoned)>
        Public FDAG As Decimal

        ''' <summary>
        ''' No initialisation is needed, because Decimal fields default to 0, the same state Clear
        ''' sets.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' GetZoned takes the value, the target buffer, the offset, the digit count and the number
        ''' of decimal places. Here each field fills exactly two characters.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim buffer(3) As Char

            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FMAN, buffer, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FDAG, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        Public Overrides Function ToString() As String
            Return Dump()
        End Function

        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim buffer(3) As Char

            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FMAN, buffer, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(FDAG, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' Needs at least 4 characters. A shorter input throws before either field changes, and
        ''' only the first 4 characters of a longer input are used.
        ''' </summary>
        Public Sub Load(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load

            If s.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(3) As Char
            s.CopyTo(0, buffer, 0, 4)

            ' Each field is read back as two zoned digits at its offset with no decimal places,
            ' mirroring the positions Dump writes.
            FMAN = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            FDAG = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        Public Sub LoadFromBuffer(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer

            If s.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(3) As Char
            s.CopyTo(0, buffer, 0, 4)

            FMAN = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            FDAG = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        ''' <summary>
        ''' Setting both fields to 0 matches the default state of a new instance.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear

            FMAN = 0
            FDAG = 0
        End Sub

        ''' <summary>
        ''' 4 equals two fields of 2 digits each. It must stay in step with the attributes and the
        ''' buffer sizes.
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
        ''' Both values are sent under the "FDAGS." prefix and must match the parameter names
        ''' defined on the program object.
        ''' </summary>
        Public Sub ObjectToParm(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm

            p.ObjectToParm(FMAN, "FDAGS.FMAN", indicators)
            p.ObjectToParm(FDAG, "FDAGS.FDAG", indicators)
        End Sub

        ''' <summary>
        ''' Convert.ToDecimal turns a Nothing result into 0.
        ''' </summary>
        Public Sub ParmToObject(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            FMAN = System.Convert.ToDecimal(p.ParmToObject(GetType(Decimal), "FDAGS.FMAN", indicators))
            FDAG = System.Convert.ToDecimal(p.ParmToObject(GetType(Decimal), "FDAGS.FDAG", indicators))
        End Sub

    End Class

    ''' <summary>
    ''' UDAGS_DS has the same 4-character zoned layout as FDAGS_DS: UMANU fills positions 0–1 and
    ''' UDAGU fills 2–3.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSBufferLength(4)>
    <ASNA.VisualRPG.Runtime.DSLength(4)>
    Public NotInheritable Class UDAGS_DS
        Implements ASNA.VisualRPG.Runtime.IDS2

        <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind.Zoned)>
        Public UMANU As Decimal
        <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind.Zoned)>
        Public UDAGU As Decimal

        ''' <summary>
        ''' The Decimal fields start at 0 by default, the same as after Clear.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Writes UMANU and then UDAGU as two zoned digits each, at offsets 0 and 2.
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim buffer(3) As Char

            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UMANU, buffer, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UDAGU, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        Public Overrides Function ToString() As String
            Return Dump()
        End Function

        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim buffer(3) As Char

            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UMANU, buffer, 0, 2, 0)
            ASNA.VisualRPG.Runtime.HelperFunctions.GetZoned(UDAGU, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' Inputs shorter than 4 characters throw before anything changes. Longer inputs are cut to
        ''' their first 4 characters.
        ''' </summary>
        Public Sub Load(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load

            If s.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(3) As Char
            s.CopyTo(0, buffer, 0, 4)

            UMANU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            UDAGU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        Public Sub LoadFromBuffer(s As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer

            If s.Length < 4 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException()

            Dim buffer(3) As Char
            s.CopyTo(0, buffer, 0, 4)

            UMANU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            UDAGU = ASNA.VisualRPG.Runtime.HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear

            UMANU = 0
            UDAGU = 0
        End Sub

        Public ReadOnly Property Length() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.Length
            Get
                Return 4
            End Get
        End Property

        ''' <summary>
        ''' Both lengths are 4, so Dump and DumpToBuffer produce the same image.
        ''' </summary>
        Public ReadOnly Property BufferLength() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.BufferLength
            Get
                Return 4
            End Get
        End Property

        ''' <summary>
        ''' Values go out under the "UDAGS." prefix, which keeps them apart from the FDAGS fields on
        ''' the same program.
        ''' </summary>
        Public Sub ObjectToParm(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm

            p.ObjectToParm(UMANU, "UDAGS.UMANU", indicators)
            p.ObjectToParm(UDAGU, "UDAGS.UDAGU", indicators)
        End Sub

        ''' <summary>
        ''' A Nothing parameter becomes 0 through Convert.ToDecimal.
        ''' </summary>
        Public Sub ParmToObject(p As ASNA.DataGate.Client.As400Program, ByVal indicators() As Integer, ByVal indicatorOffset As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            UMANU = System.Convert.ToDecimal(p.ParmToObject(GetType(Decimal), "UDAGS.UMANU", indicators))
            UDAGU = System.Convert.ToDecimal(p.ParmToObject(GetType(Decimal), "UDAGS.UDAGU", indicators))
        End Sub

    End Class

    Partial Public Class AM0001P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' KeyAM0001P1 and KezAM0001P1 are two separate instances of the same key type. Both are
        ''' made fresh in allocateBuffer, so any key set before allocation is replaced.
        ''' </summary>
        Public KeyAM0001P1 As FileBuffers.Kerfiskennitolur_AM0001P.AM0001P1.Key
        Public KezAM0001P1 As FileBuffers.Kerfiskennitolur_AM0001P.AM0001P1.Key

        ''' <summary>
        ''' Passes the fixed name "AM0001P" to the base constructor ahead of the caller's arguments.
        ''' The caller supplies the library-qualified file name separately.
        ''' </summary>
        Public Sub New(fileName As String, memberName As String, recordWait As Integer, fileType As String, netBlock As Boolean, blockingFactor As Integer, commitControl As String, userOpen As String, nameFormat As String, addRecords As Boolean, autoOpen As Boolean, closeAction As System.Action)
            MyBase.New("AM0001P", fileName, memberName, recordWait, fileType, netBlock, blockingFactor, commitControl, userOpen, nameFormat, addRecords, autoOpen, closeAction)
        End Sub

        ''' <summary>
        ''' Makes the typed record buffer, stores it in the inherited buffer field and returns it to
        ''' the base class. The two key objects are made at the same moment, so they always belong
        ''' to the current buffer.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Kerfiskennitolur_AM0001P()
            KeyAM0001P1 = New FileBuffers.Kerfiskennitolur_AM0001P.AM0001P1.Key()
            KezAM0001P1 = New FileBuffers.Kerfiskennitolur_AM0001P.AM0001P1.Key()
            Return buffer
        End Function


        ''' <summary>
        ''' Copies every listed shared field of the form into the field of the same name in the
        ''' AM0001P1 record format. Because the source fields are Shared, the record holds whatever
        ''' any code last stored in them, including the blanks set by InitializeFiles.
        ''' </summary>
        Protected Overrides Sub populateBuffer(formatName As String)
            With buffer.AM0001P1Format
                .ATEINK = BrinoRen.Kerfiskennitolur.ATEINK
                .ATKENN = BrinoRen.Kerfiskennitolur.ATKENN
                .ATNAFN = BrinoRen.Kerfiskennitolur.ATNAFN
                .ATRANA = BrinoRen.Kerfiskennitolur.ATRANA
                .ATHEIM = BrinoRen.Kerfiskennitolur.ATHEIM
                .ATHEIT = BrinoRen.Kerfiskennitolur.ATHEIT
                .ATPONR = BrinoRen.Kerfiskennitolur.ATPONR
                .ATFDAG = BrinoRen.Kerfiskennitolur.ATFDAG
                .ATFMAN = BrinoRen.Kerfiskennitolur.ATFMAN
                .ATFART = BrinoRen.Kerfiskennitolur.ATFART
                .ATKYN = BrinoRen.Kerfiskennitolur.ATKYN
                .ATFJSK = BrinoRen.Kerfiskennitolur.ATFJSK
                .ATHJU = BrinoRen.Kerfiskennitolur.ATHJU
                .ATMAKI = BrinoRen.Kerfiskennitolur.ATMAKI
                .ATUMBM = BrinoRen.Kerfiskennitolur.ATUMBM
                .ATSOKN = BrinoRen.Kerfiskennitolur.ATSOKN
                .ATBANN = BrinoRen.Kerfiskennitolur.ATBANN
                .ATKEVI = BrinoRen.Kerfiskennitolur.ATKEVI
                .ATBTIL = BrinoRen.Kerfiskennitolur.ATBTIL
                .ATAFDR = BrinoRen.Kerfiskennitolur.ATAFDR
                .ATDAGS = BrinoRen.Kerfiskennitolur.ATDAGS
                .ATSVFE = BrinoRen.Kerfiskennitolur.ATSVFE
                .ATREKF = BrinoRen.Kerfiskennitolur.ATREKF
                .ATREK2 = BrinoRen.Kerfiskennitolur.ATREK2
                .ATSEMI = BrinoRen.Kerfiskennitolur.ATSEMI
                .ATPOHO = BrinoRen.Kerfiskennitolur.ATPOHO
                .ATPOPO = BrinoRen.Kerfiskennitolur.ATPOPO
                .ATSVF2 = BrinoRen.Kerfiskennitolur.ATSVF2
                .ATSVF3 = BrinoRen.Kerfiskennitolur.ATSVF3
                .ATAVGR = BrinoRen.Kerfiskennitolur.ATAVGR
                .ATISAT = BrinoRen.Kerfiskennitolur.ATISAT
                .ATVASK = BrinoRen.Kerfiskennitolur.ATVASK
                .ATDABR = BrinoRen.Kerfiskennitolur.ATDABR
                .ATADSE = BrinoRen.Kerfiskennitolur.ATADSE
                .ATSILO = BrinoRen.Kerfiskennitolur.ATSILO
                .ATL112 = BrinoRen.Kerfiskennitolur.ATL112
                .ATNYSK = BrinoRen.Kerfiskennitolur.ATNYSK
                .ATNYRA = BrinoRen.Kerfiskennitolur.ATNYRA
                .ATKDAG = BrinoRen.Kerfiskennitolur.ATKDAG
            End With
        End Sub

    End Class

End Class
End Namespace
