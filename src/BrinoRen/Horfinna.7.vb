' Reads the records in AM0016P that match Globals.xgblKennitala into an in-memory file that feeds
' a grid, and opens the shared database files the form works with. GetLoggskra loops over keyed
' reads, turns each record's date and time into display text in x-prefixed fields, and writes one
' row per record to MemFileLoggH together with the indicator array fh. The grid's formatting
' handler then styles those rows. The indicator properties map onto fh, and the numeric and text
' properties pass through the data-structure objects FDAGS, UDAGS, FRA and TIL at fixed widths.
' InitializeFiles runs once from the shared constructor, so its files are shared by every instance
' and are already open when GetLoggskra reads AM0016P.
Imports System.ComponentModel
Imports ASNA.VisualRPG.Runtime
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid only when Globals.xgblBirtaLogg is "J"; for any other value it just hides the
    ''' grid and its label. Each matching AM0016P record becomes one numbered row.
    ''' </summary>
    Private Sub GetLoggskra()
        ' Working buffer for the six time digits, later sliced into hours, minutes and seconds.
        Dim ztt As String = "      "
        If HelperFunctions.CompareStrings(Globals.xgblBirtaLogg, "J") = 0 Then
            ' Resets the row counter so numbering starts again at 1 on every call.
            xALRRN1 = 0D
            ' Clears earlier rows so that calling this again replaces the grid contents instead of
            ' appending to them.
            MemFileLoggH.DataSet.Clear()
            dataGridLoggH.Visible = True
            label32.Visible = True
            ' KeyPartCount = 1 limits the match to the first key field, ALKENN, so every record
            ' for the current ID number is selected.
            Dim seekKey = TryCast(AM0016P, AM0016P_f).KeyAM0016P1
            seekKey.ALKENN = Globals.xgblKennitala
            seekKey.KeyPartCount = 1
            ' Positions the file at the first record for the key before the first read; the last
            ' argument is passed through unchanged.
            AM0016P.Seek("*FILE", CType(TryCast(AM0016P, AM0016P_f).KeyAM0016P1, AdgKeyTable), 47)
            In68 = "0"c
            Dim readKey = TryCast(AM0016P, AM0016P_f).KeyAM0016P1
            readKey.ALKENN = Globals.xgblKennitala
            readKey.KeyPartCount = 1
            AM0016P.ReadEqualKey("*FILE", CType(TryCast(AM0016P, AM0016P_f).KeyAM0016P1, AdgKeyTable), False, False)
            ' The runtime records the end-of-file result of the read in the "%eof" thread data
            ' slot. Because In68 was just set to "0", the nested If reduces to In68 = "1" when no
            ' matching record was read and "0" when one was, and that value ends or continues the
            ' loop.
            In68 = If(Not (If(In68 = "0"c, Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)
            ' Runs once for each record whose key equals the ID number; if nothing matches, no
            ' rows are written and the grid is bound to an empty table.
            Do While In68 = "0"c
                ' Copies ALTEXT into the leftmost part of xALTEXT.
                xALTEXT = MemUnit.MergeLeft(ALTEXT, xALTEXT)
                ' Builds an 8-character DD.MM.YY date. For example, day 5, month 3 and year 2024
                ' give "05" & "." & "03" & "." & "24" = "05.03.24", because the 1-based substring
                ' takes two characters from position 3 of "2024".
                xALDAGS = FixedString.AdjustRightLength(ALSTDD.ToString("00") & "." & ALSTMM.ToString("00") & "." & HelperFunctions.DoBuiltInSubSt(ALSTAA.ToString(), 3, 2), 8)
                xALSTUS = ALSTUS
                ' Blanks the previous record's time before it is rebuilt.
                xALSTTT = "        "
                ' Zero-fills ztt first so that no digits from the previous record remain in the
                ' buffer.
                ztt = MemUnit.MergeRight("000000", ztt)
                ' Writes ALTEXT's time as six zoned digits into ztt, so that, for example, 93015
                ' becomes "093015".
                ztt = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ALSTTT, 6, 0), ztt)
                ' Slices ztt into pairs to form an 8-character HH:MM:SS value, so that "093015"
                ' becomes "09:30:15".
                xALSTTT = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(ztt, 1, 2) & ":" & HelperFunctions.DoBuiltInSubSt(ztt, 3, 2) & ":" & HelperFunctions.DoBuiltInSubSt(ztt, 5, 2), 8)
                ' Row number shown for the record, kept to five digits with no decimals.
                xALRRN1 = FixedDecimal.Truncate(xALRRN1 + 1D, 5, 0, False)
                ' Appends the row using the MemFileLoggFmtH record format; fh is passed along so
                ' the current indicator states go with the write.
                MemFileLoggH.Write("MemFileLoggFmtH", fh)
                In68 = "0"c
                Dim nextKey = TryCast(AM0016P, AM0016P_f).KeyAM0016P1
                nextKey.ALKENN = Globals.xgblKennitala
                nextKey.KeyPartCount = 1
                ' Reads the next record with the same key, rebuilt exactly as before the first
                ' read; the end-of-file check below then decides whether the loop continues.
                AM0016P.ReadEqualKey("*FILE", CType(TryCast(AM0016P, AM0016P_f).KeyAM0016P1, AdgKeyTable), False, False)
                In68 = If(Not (If(In68 = "0"c, Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)
            Loop
            ' Binding happens only after every row is written, so the grid gets the complete first
            ' table of the in-memory file in one step.
            dataGridLoggH.DataSource = MemFileLoggH.DataSet.Tables(0)
            ' Removes the default selection so that no row appears highlighted after binding.
            dataGridLoggH.ClearSelection()
        Else
            ' Hides the grid and its caption when display is not requested; any rows left over
            ' from an earlier call stay in the dataset.
            dataGridLoggH.Visible = False
            label32.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Raised for every cell as it is painted, so these column-wide styles are set again many
    ''' times; each assignment is the same, so repeating it has no further effect.
    ''' </summary>
    Private Sub dataGridLoggH_CellFormatting_1(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dataGridLoggH.CellFormatting
        dataGridLoggH.Columns(e.ColumnIndex).DefaultCellStyle.ForeColor = Color.Gray
        dataGridLoggH.Columns(e.ColumnIndex).HeaderCell.Style.ForeColor = Color.Gray
        ' Only columns whose header text exactly matches "Stofnað" or "Klukkan" are centred;
        ' renaming a header in the grid's data source would drop its centring.
        If HelperFunctions.CompareStrings(dataGridLoggH.Columns(e.ColumnIndex).HeaderText.ToString(), "Stofnað") = 0 Then
            dataGridLoggH.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ElseIf HelperFunctions.CompareStrings(dataGridLoggH.Columns(e.ColumnIndex).HeaderText.ToString(), "Klukkan") = 0 Then
            dataGridLoggH.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
    End Sub

    ''' <summary>
    ''' Each InNN property reads and writes element NN-1 of the zero-based indicator array fh, so
    ''' indicator 53 is fh(52). The indicator values therefore travel wherever fh is passed, as in
    ''' the MemFileLoggH.Write call.
    ''' </summary>
    <IndicatorType()>
    Private Property In53 As Char
        Get
            Return fh(52)
        End Get
        Set(value As Char)
            fh(52) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In54 As Char
        Get
            Return fh(53)
        End Get
        Set(value As Char)
            fh(53) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In81 As Char
        Get
            Return fh(80)
        End Get
        Set(value As Char)
            fh(80) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In78 As Char
        Get
            Return fh(77)
        End Get
        Set(value As Char)
            fh(77) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In82 As Char
        Get
            Return fh(81)
        End Get
        Set(value As Char)
            fh(81) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In83 As Char
        Get
            Return fh(82)
        End Get
        Set(value As Char)
            fh(82) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In34 As Char
        Get
            Return fh(33)
        End Get
        Set(value As Char)
            fh(33) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In35 As Char
        Get
            Return fh(34)
        End Get
        Set(value As Char)
            fh(34) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In63 As Char
        Get
            Return fh(62)
        End Get
        Set(value As Char)
            fh(62) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In62 As Char
        Get
            Return fh(61)
        End Get
        Set(value As Char)
            fh(61) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In61 As Char
        Get
            Return fh(60)
        End Get
        Set(value As Char)
            fh(60) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In80 As Char
        Get
            Return fh(79)
        End Get
        Set(value As Char)
            fh(79) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In56 As Char
        Get
            Return fh(55)
        End Get
        Set(value As Char)
            fh(55) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In57 As Char
        Get
            Return fh(56)
        End Get
        Set(value As Char)
            fh(56) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In73 As Char
        Get
            Return fh(72)
        End Get
        Set(value As Char)
            fh(72) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In79 As Char
        Get
            Return fh(78)
        End Get
        Set(value As Char)
            fh(78) = value
        End Set
    End Property

    <IndicatorType()>
    Private Property In100 As Char
        Get
            Return fh(99)
        End Get
        Set(value As Char)
            fh(99) = value
        End Set
    End Property

    ''' <summary>
    ''' GetLoggskra uses this indicator as its end-of-file flag: "0" while records remain and "1"
    ''' once the keyed read runs out.
    ''' </summary>
    <IndicatorType()>
    Private Property In68 As Char
        Get
            Return fh(67)
        End Get
        Set(value As Char)
            fh(67) = value
        End Set
    End Property

    ''' <summary>
    ''' Stored in FDAGS rather than in a field of its own; the setter truncates the value to a
    ''' two-digit whole number before storing it, so FDAGS's four-character layout always fits.
    ''' </summary>
    <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
    Private Property FMAN As Decimal
        Get
            Return FDAGS.FMAN
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            FDAGS.FMAN = value
        End Set
    End Property

    <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
    Private Property FDAG As Decimal
        Get
            Return FDAGS.FDAG
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            FDAGS.FDAG = value
        End Set
    End Property

    ''' <summary>
    ''' These two properties follow the same pattern but store their values in the UDAGS structure.
    ''' </summary>
    <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
    Private Property UMANU As Decimal
        Get
            Return UDAGS.UMANU
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            UDAGS.UMANU = value
        End Set
    End Property

    <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
    Private Property UDAGU As Decimal
        Get
            Return UDAGS.UDAGU
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            UDAGS.UDAGU = value
        End Set
    End Property

    ''' <summary>
    ''' Each LIN property stores its text in FRA, forced to exactly 50 characters by padding or
    ''' cutting, so the structure's fixed layout is kept whatever length is assigned.
    ''' </summary>
    <CharType(50)>
    Private Property LIN01 As String
        Get
            Return FRA.LIN01
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN01 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LIN02 As String
        Get
            Return FRA.LIN02
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN02 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LIN03 As String
        Get
            Return FRA.LIN03
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN03 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LIN04 As String
        Get
            Return FRA.LIN04
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN04 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LIN05 As String
        Get
            Return FRA.LIN05
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN05 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LIN06 As String
        Get
            Return FRA.LIN06
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN06 = value
        End Set
    End Property

    ''' <summary>
    ''' Same 50-character rule as the LIN properties, but stored in TIL.
    ''' </summary>
    <CharType(50)>
    Private Property LUT01 As String
        Get
            Return TIL.LUT01
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT01 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LUT02 As String
        Get
            Return TIL.LUT02
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT02 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LUT03 As String
        Get
            Return TIL.LUT03
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT03 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LUT04 As String
        Get
            Return TIL.LUT04
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT04 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LUT05 As String
        Get
            Return TIL.LUT05
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT05 = value
        End Set
    End Property

    <CharType(50)>
    Private Property LUT06 As String
        Get
            Return TIL.LUT06
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT06 = value
        End Set
    End Property

    ''' <summary>
    ''' Shared setup run once from the shared constructor. For each file it blanks that file's
    ''' record fields to their fixed widths, creates the file object, makes sure Globals.FerliDB is
    ''' open and then opens the file with its access mode. If any open throws, the exception escapes
    ''' the shared constructor, the type fails to initialise and the form cannot be used afterwards.
    ''' </summary>
    Private Shared Sub InitializeFiles()
        ' Each blank literal is as long as the field it fills, so the record fields start out
        ' space-filled at their full width.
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
        ' Every file object in this method is created in the same way, with a library path and a
        ' set of options, and opened only after Globals.FerliDB.Open() has been called.
        AM0001P = New AM0001P_f("AMFIL/AM0001P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0001P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ' The same AT fields are blanked again before each of the next files is opened, so they
        ' are space-filled whichever file's object is created.
        ATNAFN = "                               "
        ATRANA = "                               "
        ATHEIM = "                     "
        ATSVFE = "    "
        ATKYN = " "
        ATHJU = " "
        ATAFDR = "    "
        ATNYNA = "                               "
        AM0020P = New AM0020P_f("AMFIL/AM0020P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0020P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ATNAFN = "                               "
        ATRANA = "                               "
        ATHEIM = "                     "
        ATSVFE = "    "
        ATKYN = " "
        ATHJU = " "
        ATAFDR = "    "
        ATNYNA = "                               "
        AM0023L = New AM0023L_f("AMFIL/AM0023L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0023L.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ATNAFN = "                               "
        ATRANA = "                               "
        ATHEIM = "                     "
        ATSVFE = "    "
        ATKYN = " "
        ATHJU = " "
        ATAFDR = "    "
        ATNYNA = "                               "
        AM0024L = New AM0024L_f("AMFIL/AM0024L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0024L.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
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
        ' AM0001L and AM0001Fyr below are built on the same path, "amfil/am0001L", as two separate
        ' file objects.
        AM0001L = New AM0001L_f("amfil/am0001L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0001L.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ' The F_-prefixed fields belong to the second object over the same file, so reads through
        ' AM0001Fyr have their own set of fields.
        F_ATEINK = " "
        F_ATNAFN = "                               "
        F_ATRANA = "                               "
        F_ATHEIM = "                     "
        F_ATHEIT = "                     "
        F_ATKYN = " "
        F_ATHJU = " "
        F_ATSOKN = "   "
        F_ATBANN = " "
        F_ATBTIL = "                               "
        F_ATAFDR = "    "
        F_ATSVFE = "    "
        F_ATREKF = " "
        F_ATREK2 = "  "
        F_ATSEMI = "                "
        F_ATSVF2 = "    "
        F_ATSVF3 = "    "
        F_ATISAT = "     "
        F_ATVASK = "          "
        F_ATADSE = "            "
        F_ATSILO = "            "
        F_ATL112 = "            "
        F_ATNYRA = " "
        AM0001Fyr = New AM0001Fyr_f("amfil/am0001L", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0001Fyr.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ATISNR = "     "
        ATISLY = "                               "
        AM0003P = New AM0003P_f("AMFIL/AM0003P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0003P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ASSVNR = "    "
        ASSVFE = "                              "
        ASSVTG = "                              "
        AM0004P = New AM0004P_f("AMFIL/AM0004P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0004P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        APPOST = "                     "
        AM0005P = New AM0005P_f("AMFIL/AM0005P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0005P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        AMAUTH = " "
        AMTEXT = "                                                  "
        AMSTUS = "          "
        AM0008P = New AM0008P_f("AMFIL/AM0008P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' Opened for both reading and writing, unlike the read-only files above.
        AM0008P.Open(Globals.FerliDB, AccessMode.Read Or AccessMode.Write, False, False, ServerCursors.Default)
        ALTEXT = "                              "
        ALSTUS = "                    "
        AM0016P = New AM0016P_f("AMFIL/AM0016P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        ' GetLoggskra reads this file by ALKENN; it is also opened with write access.
        AM0016P.Open(Globals.FerliDB, AccessMode.Read Or AccessMode.Write, False, False, ServerCursors.Default)
        ATSIST = " "
        ATSILY = "                                        "
        ATSIBA = " "
        ATSIFE = " "
        ' Unlike the others, this file is built with 0 as its third argument and opened with RWCD
        ' access, which allows reads, writes, changes and deletes.
        AM0011P = New AM0011P_f("AMFIL/AM0011P", "*FIRST", 0, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0011P.Open(Globals.FerliDB, AccessMode.RWCD, False, False, ServerCursors.Default)
        AREKST = "  "
        ARSKYR = "                                                  "
        AM0014P = New AM0014P_f("AMFIL/AM0014P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0014P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ATSIST = " "
        ATSITE = "        "
        AM0015P = New AM0015P_f("AMFIL/AM0015P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0015P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        AMDAGSC = "          "
        AMSKRA = "          "
        AM0018P = New AM0018P_f("AMFIL/AM0018P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0018P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ALSNAF = "                               "
        ' ALBNAF is blanked with a literal far longer than the other fields here, matching its
        ' declared width.
        ALBNAF = "                                                                                                                                                      "
        AM0050P = New AM0050P_f("AMFIL/AM0050P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        Globals.FerliDB.Open()
        AM0050P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
    End Sub

    ''' <summary>
    ''' The shared constructor runs before the first use of the type, so the files are opened once
    ''' per application and shared by every form instance.
    ''' </summary>
    Shared Sub New()
        InitializeFiles()
    End Sub

    'Data Structure Definitions
    <DSLength(4), DSBufferLength(4)>
    Partial Public NotInheritable Class FDAGS_DS
        Implements IDS2

        ''' <summary>
        ''' Each field is stored as two zoned digits with no decimals in the four-character buffer:
        ''' FMAN at offset 0 and FDAG at offset 2.
        ''' </summary>
        <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
        Public FMAN As Decimal
        <FixedDecimalType2(2, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))>
        Public FDAG As Decimal

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Packs both fields into four characters; for example, FMAN 3 and FDAG 15 give "0315".
        ''' </summary>
        Public Function Dump() As String Implements IDS2.Dump
            Dim buffer(3) As Char
            HelperFunctions.GetZoned(FMAN, buffer, 0, 2, 0)
            HelperFunctions.GetZoned(FDAG, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        Public Overrides Function ToString() As String
            Return Dump()
        End Function

        ''' <summary>
        ''' Produces exactly the same four characters as Dump.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements IDS2.DumpToBuffer
            Dim buffer(3) As Char
            HelperFunctions.GetZoned(FMAN, buffer, 0, 2, 0)
            HelperFunctions.GetZoned(FDAG, buffer, 2, 2, 0)
            Return New String(buffer)
        End Function

        ''' <summary>
        ''' Reverses Dump; only the first four characters are read and anything after them is
        ''' ignored.
        ''' </summary>
        Public Sub Load(source As String) Implements IDS2.Load
            ' A string shorter than the structure cannot fill both fields, so it is rejected
            ' before any field changes.
            If source.Length < 4 Then
                Throw New InvalidSourceLengthException()
            End If
            Dim buffer(3) As Char
            source.CopyTo(0, buffer, 0, 4)
            FMAN = HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            FDAG = HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        ''' <summary>
        ''' Identical to Load, including the length check.
        ''' </summary>
        Public Sub LoadFromBuffer(source As String) Implements IDS2.LoadFromBuffer
            If source.Length < 4 Then
                Throw New InvalidSourceLengthException()
            End If
            Dim buffer(3) As Char
            source.CopyTo(0, buffer, 0, 4)
            FMAN = HelperFunctions.GetDecimalFromZoned(buffer, 0, 2, 0)
            FDAG = HelperFunctions.GetDecimalFromZoned(buffer, 2, 2, 0)
        End Sub

        ''' <summary>
        ''' Resets both fields to zero, which Dump then writes as "0000".
        ''' </summary>
        Public Sub Clear() Implements IDS2.Clear
            FMAN = 0D
            FDAG = 0D
        End Sub

        ''' <summary>
        ''' Matches the DSLength and DSBufferLength attributes on the class; both describe a
        ''' four-character buffer.
        ''' </summary>
        Public ReadOnly Property Length As Integer Implements IDS2.Length
            Get
                Return 4
            End Get
        End Property

        Public ReadOnly Property BufferLength As Integer Implements IDS2.BufferLength
            Get
                Return 4
            End Get
        End Property

        ''' <summary>
        ''' Passes each field to the program separately, under its qualified name "FDAGS.FMAN" or
        ''' "FDAGS.FDAG", with the supplied parameter indexes.
        ''' </summary>
        Public Sub ObjectToParm(program As As400Program, parmIndexes() As Integer, offset As Integer) Implements IDS2.ObjectToParm
            program.ObjectToParm(CObj(FMAN), "FDAGS.FMAN", parmIndexes)
            program.ObjectToParm(CObj(FDAG), "FDAGS.FDAG", parmIndexes)
        End Sub
    End Class
End Class
End Namespace
