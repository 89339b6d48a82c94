' Holds the data for a Windows Forms screen that runs on the ASNA Visual RPG runtime. Most fields
' carry a CharType width or a FixedDecimalType2 digit count. Shared fields come in blocks, and
' each block closes with one or more DBFile declarations. Private work fields come in four groups,
' each followed by a MemoryFile. The et routine builds the memory files, data structures, cell
' styles and arrays, and fills every private fixed-width string with blanks. It leaves the shared
' fields and DBFiles untouched.
Option Explicit On
Option Infer On
Imports ASNA.VisualRPG.Runtime
Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form
    ' Hér eru skilgreiningar á skrám og skiptistærðum
    <DimArrayType(New Integer() {100}), IndicatorType>
    Protected Indicators As Char()
    ''' <summary>
    ''' A single indicator kept outside the Indicators array, so it is a field of its own and not
    ''' one of the array's slots.
    ''' </summary>
    <IndicatorType>
    Protected FirstIndicator As Char
    ''' <summary>
    ''' A second stand-alone indicator, declared the same way as FirstIndicator.
    ''' </summary>
    <IndicatorType>
    Protected SecondIndicator As Char
    ''' <summary>
    ''' These thirteen fields are plain Char, so they have no width attribute: a Char always holds
    ''' exactly one character.
    ''' </summary>
    Private agg, agi, agj, agk, agl, agm, agn, ago, agp, agq, agr, ags, agt As Char

    ''' <summary>
    ''' Every field in these blocks is Shared, so all open instances of the form read and write the
    ''' same single copy. CharType(1) fixes this one at one character.
    ''' </summary>
    <CharType(1)> Public Shared ATEINK As String
    ''' <summary>
    ''' The first two FixedDecimalType2 arguments give digits and decimals, so this is a ten-digit
    ''' whole number. AMKENN, ALKENN and ATSKEN below use the same ten-digit width.
    ''' </summary>
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATKENN As Decimal
    <CharType(31)> Public Shared ATNAFN As String
    <CharType(31)> Public Shared ATRANA As String
    <CharType(21)> Public Shared ATHEIM As String
    <CharType(21)> Public Shared ATHEIT As String
    <FixedDecimalType2(3, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATPONR As Decimal
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATFDAG As Decimal
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATFMAN As Decimal
    <FixedDecimalType2(4, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATFART As Decimal
    <CharType(1)> Public Shared ATKYN As String
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATFJSK As Decimal
    <CharType(1)> Public Shared ATHJU As String
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATMAKI As Decimal
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATUMBM As Decimal
    <CharType(3)> Public Shared ATSOKN As String
    <CharType(1)> Public Shared ATBANN As String
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATKEVI As Decimal
    <CharType(31)> Public Shared ATBTIL As String
    <CharType(4)> Public Shared ATAFDR As String
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATDAGS As Decimal
    <CharType(4)> Public Shared ATSVFE As String
    <CharType(1)> Public Shared ATREKF As String
    <CharType(2)> Public Shared ATREK2 As String
    <CharType(16)> Public Shared ATSEMI As String
    <FixedDecimalType2(5, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATPOHO As Decimal
    <FixedDecimalType2(3, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATPOPO As Decimal
    <CharType(4)> Public Shared ATSVF2 As String
    <CharType(4)> Public Shared ATSVF3 As String
    <FixedDecimalType2(3, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATAVGR As Decimal
    <CharType(5)> Public Shared ATISAT As String
    <CharType(10)> Public Shared ATVASK As String
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATDABR As Decimal
    <CharType(12)> Public Shared ATADSE As String
    <CharType(12)> Public Shared ATSILO As String
    <CharType(12)> Public Shared ATL112 As String
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATNYSK As Decimal
    <CharType(1)> Public Shared ATNYRA As String
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATKDAG As Decimal
    ''' <summary>
    ''' Nothing in et creates this DBFile, so it remains Nothing until it is assigned elsewhere.
    ''' </summary>
    Public Shared AM0001P As DBFile

    ''' <summary>
    ''' This block of character fields is longer than the one before it, but it has the same layout:
    ''' fixed widths first, then its DBFile declarations.
    ''' </summary>
    <CharType(2)> Public Shared ATEIN2 As String
    <CharType(8)> Public Shared ATFDAGS As String
    <CharType(10)> Public Shared ATKTALA As String
    <CharType(10)> Public Shared ATKERFI As String
    <CharType(10)> Public Shared ATFYRRK As String
    <CharType(4)> Public Shared ATSVSK As String
    <CharType(4)> Public Shared ATSVPO As String
    <CharType(31)> Public Shared ATPOSTF As String
    <CharType(10)> Public Shared ATKBEID As String
    <CharType(8)> Public Shared ATBREY As String
    <CharType(5)> Public Shared ATTOMT2 As String
    <CharType(8)> Public Shared ATDANY As String
    <CharType(2)> Public Shared ATRFAN As String
    ''' <summary>
    ''' This block ends with three DBFile declarations, AM0540P, AM0541L and AM0542L. Every other
    ''' block ends with exactly one.
    ''' </summary>
    Public Shared AM0540P As DBFile
    Public Shared AM0541L As DBFile
    Public Shared AM0542L As DBFile

    <CharType(4)> Public Shared ASSVNR As String
    <CharType(30)> Public Shared ASSVFE As String
    <CharType(30)> Public Shared ASSVTG As String
    Public Shared AM0004P As DBFile

    ''' <summary>
    ''' Like ATPONR this has three digits, but it passes 2 rather than 1 as its third
    ''' FixedDecimalType2 argument.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Public Shared APPONR As Decimal
    <CharType(21)> Public Shared APPOST As String
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Public Shared APUMBO As Decimal
    Public Shared AM0005P As DBFile

    <CharType(2)> Public Shared ARIFKO As String
    <CharType(21)> Public Shared ARFANG As String
    Public Shared AM0006P As DBFile

    ''' <summary>
    ''' The ten-digit AMKENN heads this block and ALKENN heads the next. Both blocks then follow
    ''' with text, two-digit, two-digit, four-digit and six-digit decimals, and a character field.
    ''' </summary>
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMKENN As Decimal
    <CharType(1)> Public Shared AMAUTH As String
    <CharType(50)> Public Shared AMTEXT As String
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMSTDD As Decimal
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMSTMM As Decimal
    <FixedDecimalType2(4, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMSTAA As Decimal
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMSTTT As Decimal
    <CharType(10)> Public Shared AMSTUS As String
    Public Shared AM0008P As DBFile

    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ALKENN As Decimal
    <CharType(30)> Public Shared ALTEXT As String
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ALSTDD As Decimal
    <FixedDecimalType2(2, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ALSTMM As Decimal
    <FixedDecimalType2(4, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ALSTAA As Decimal
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ALSTTT As Decimal
    <CharType(20)> Public Shared ALSTUS As String
    Public Shared AM0016P As DBFile

    ''' <summary>
    ''' ATSIMI, just below, allows fifteen digits. That matches the fifteen-digit wSimanumer and the
    ''' fifteen-character yATSIMI further down.
    ''' </summary>
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATSKEN As Decimal
    <FixedDecimalType2(15, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATSIMI As Decimal
    <CharType(1)> Public Shared ATSIST As String
    <CharType(40)> Public Shared ATSILY As String
    <CharType(1)> Public Shared ATSIBA As String
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared ATSIBR As Decimal
    <CharType(1)> Public Shared ATSIFE As String
    Public Shared AM0011P As DBFile

    ''' <summary>
    ''' A single eight-character field followed by its DBFile. This is the shortest block in the
    ''' class.
    ''' </summary>
    <CharType(8)> Public Shared ATSITE As String
    Public Shared AM0015P As DBFile

    <FixedDecimalType2(4, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMARTAL As Decimal
    <FixedDecimalType2(8, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMDAGS As Decimal
    <FixedDecimalType2(6, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMTIMI As Decimal
    <CharType(10)> Public Shared AMDAGSC As String
    <FixedDecimalType2(7, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Public Shared AMFJOLDI As Decimal
    <CharType(10)> Public Shared AMSKRA As String
    Public Shared AM0018P As DBFile

    <CharType(31)> Public Shared ALSNAF As String
    <CharType(150)> Public Shared ALBNAF As String
    Public Shared AM0050P As DBFile

    '*****************
    '*****************E N D   O F   F I L E   D E C L A R A T I O N S***********

    <CharType(11)> Private xATKERFIStrik As String
    ''' <summary>
    ''' xATKERFIStrik and xATKTALAstrik are each one character wider than their ten-character
    ''' partners, 11 against 10. et blanks all four to those widths.
    ''' </summary>
    <CharType(10)> Private xATKERFI As String
    <CharType(11)> Private xATKTALAstrik As String
    <CharType(10)> Private xATKTALA As String
    <CharType(31)> Private xATNAFN As String
    <CharType(10)> Private xATFYRRK As String
    <CharType(8)> Private xATFDAGS As String
    <CharType(4)> Private xATSKSV As String
    <CharType(21)> Private xATHEIM As String
    <CharType(3)> Private xATPONR As String
    ''' <summary>
    ''' Three digits with no decimals, so values run up to 999 in size.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private xATAldur As Decimal
    <CharType(21)> Private xATPOFA As String
    Private xSimi As Boolean
    Private xAnnall As Boolean
    ''' <summary>
    ''' At most five digits. Each work-field group closes with a five-digit decimal like this one,
    ''' just before its memory file.
    ''' </summary>
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private xRRN1 As Decimal
    ''' <summary>
    ''' et builds this as a MemFileU1_f and passes it the form itself.
    ''' </summary>
    Private MemFileU1 As MemoryFile

    ''' <summary>
    ''' The second work group: a fifteen-character text, three more texts and a one-character flag,
    ''' followed by its memory file.
    ''' </summary>
    <CharType(15)> Private yATSIMI As String
    <CharType(8)> Private yTEGUND As String
    <CharType(40)> Private yATSILY As String
    <CharType(8)> Private yATSIBR As String
    <CharType(1)> Private yATSIST As String
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private yRRN1 As Decimal
    Private MemFileU2 As MemoryFile

    ''' <summary>
    ''' The third group pairs a fifty-character text with an eight-character and a ten-character
    ''' field, matching the widths of AMTEXT and AMSTUS above.
    ''' </summary>
    <CharType(50)> Private xAMTEXT As String
    <CharType(8)> Private xAMDAGS As String
    <CharType(10)> Private xAMSTUS As String
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private xAMRRN1 As Decimal
    Private MemFileU3 As MemoryFile

    ''' <summary>
    ''' xALTEXT and xALSTUS repeat the thirty- and twenty-character widths of ALTEXT and ALSTUS.
    ''' </summary>
    <CharType(30)> Private xALTEXT As String
    <CharType(8)> Private xALDAGS As String
    <CharType(8)> Private xALSTTT As String
    <CharType(20)> Private xALSTUS As String
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private xALRRN1 As Decimal
    Private MemFileLoggU As MemoryFile

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' KennchkD allows ten digits and KennchkC ten characters. A full ten-digit value written as
    ''' text therefore fills KennchkC exactly.
    ''' </summary>
    <FixedDecimalType2(10, 0, CType(1, FixedDecimalType2Attribute.DecimalKind))> Private KennchkD As Decimal
    <CharType(10)> Private KennchkC As String
    ''' <summary>
    ''' et creates the three cell styles once, and the form keeps them for its whole life.
    ''' </summary>
    Private BakColorGrar As System.Windows.Forms.DataGridViewCellStyle
    Private BakcolorHvitur As System.Windows.Forms.DataGridViewCellStyle
    Private BakcolorBlar As System.Windows.Forms.DataGridViewCellStyle
    <CharType(10)> Private Paktal As String
    ''' <summary>
    ''' Fifteen digits, the same width as the shared ATSIMI.
    ''' </summary>
    <FixedDecimalType2(15, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private wSimanumer As Decimal
    ''' <summary>
    ''' i and x each hold at most three digits, so any count they keep stays within 999.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private i As Decimal
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private x As Decimal
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private wlina As Decimal
    Private wBokstafurISima As Boolean
    Private wBokstafurIKennitolu As Boolean
    ''' <summary>
    ''' wCharKenn matches KennchkC at ten characters, and wCharFart matches wDecFart at four.
    ''' </summary>
    <CharType(10)> Private wCharKenn As String
    <CharType(4)> Private wCharFart As String
    <FixedDecimalType2(4, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private wDecFart As Decimal
    ''' <summary>
    ''' cRRN1 and DataGrid1RRN share the five-digit width used by the memory-file groups.
    ''' </summary>
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private cRRN1 As Decimal
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private DataGrid1RRN As Decimal
    Private NuMaLeita As Boolean
    <CharType(10)> Private wKtala As String
    <CharType(31)> Private NafnInn As String
    <CharType(31)> Private NafnUt As String
    <CharType(31)> Private Fornafn As String
    <CharType(31)> Private Eftirnafn As String
    <CharType(31)> Private Millinafn As String
    <CharType(1)> Private TESTKTAL As String
    Private AnnallFannst As Boolean
    Private SimiFannst As Boolean
    ''' <summary>
    ''' Six characters, the same width that ATDAGS, ATDABR and ATKDAG hold as digits.
    ''' </summary>
    <CharType(6)> Private wDags6 As String
    <FixedDecimalType2(5, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private wTeljaskroll As Decimal
    ''' <summary>
    ''' Short limits the stored coordinates to -32768 through 32767.
    ''' </summary>
    Private mouseposX As Short
    Private mouseposY As Short
    ''' <summary>
    ''' Not set in et, so it starts as False.
    ''' </summary>
    Private wFyrstaTjekk As Boolean
    <CharType(1), DimArrayType(New Integer() {31})>
    Private NAARR As String()
    ''' <summary>
    ''' Another three-digit value, the same width as xATAldur.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, FixedDecimalType2Attribute.DecimalKind))> Private Aldur As Decimal
    ''' <summary>
    ''' FRA, TIL, FDAGS and UDAGS are created in et, so they are never Nothing once et has run.
    ''' </summary>
    Private FRA As Kerfiskennitolur.FRA_DS
    Private TIL As Kerfiskennitolur.TIL_DS
    Private FDAGS As Kerfiskennitolur.FDAGS_DS
    Private UDAGS As Kerfiskennitolur.UDAGS_DS

    ''' <summary>
    ''' Called by the constructor before InitializeComponent: creates the memory files, data
    ''' structures, cell styles and arrays, and sets every fixed-width field to blanks of its width.
    ''' </summary>
    Private Sub et()
        ' New Char(99) gives 100 slots, indexed 0 to 99, which matches DimArrayType 100. Each slot
        ' starts as Chr(0).
        Indicators = New Char(99) {}
        ' Each memory file receives Me, so it holds a reference to this form.
        MemFileU1 = New MemFileU1_f(Me) : MemFileU2 = New MemFileU2_f(Me)
        MemFileU3 = New MemFileU3_f(Me) : MemFileLoggU = New MemFileLoggU_f(Me)
        ' These four data structures are built before any cell style or string field.
        FRA = New FRA_DS : TIL = New TIL_DS : FDAGS = New FDAGS_DS : UDAGS = New UDAGS_DS
        ' Three separate style objects, so changing one does not affect the other two.
        BakColorGrar = New DataGridViewCellStyle : BakcolorHvitur = New DataGridViewCellStyle : BakcolorBlar = New DataGridViewCellStyle
        ' Each element starts as a one-character blank, matching CharType(1) on NAARR.
        NAARR = Enumerable.Repeat(" ", 32).ToArray()
        ' Space(n) uses the width from each field's CharType. For example, xATNAFN is CharType(31)
        ' and so receives 31 blanks rather than staying Nothing.
        xATKERFIStrik = Space(11) : xATKERFI = Space(10) : xATKTALAstrik = Space(11) : xATKTALA = Space(10)
        xATNAFN = Space(31) : xATFYRRK = Space(10) : xATFDAGS = Space(8) : xATSKSV = Space(4)
        xATHEIM = Space(21) : xATPONR = Space(3) : xATPOFA = Space(21)
        ' yATSIST is one character wide, so a single space fills it just as Space(1) would.
        yATSIMI = Space(15) : yTEGUND = Space(8) : yATSILY = Space(40) : yATSIBR = Space(8) : yATSIST = " "
        xAMTEXT = Space(50) : xAMDAGS = Space(8) : xAMSTUS = Space(10)
        xALTEXT = Space(30) : xALDAGS = Space(8) : xALSTTT = Space(8) : xALSTUS = Space(20)
        ' The ten-character work strings are padded to ten, and wCharFart to its four.
        KennchkC = Space(10) : Paktal = Space(10) : wCharKenn = Space(10) : wCharFart = Space(4) : wKtala = Space(10)
        NafnInn = Space(31) : NafnUt = Space(31) : Fornafn = Space(31) : Eftirnafn = Space(31) : Millinafn = Space(31)
        ' Only private strings are blanked here; the shared fields declared above keep their
        ' defaults.
        TESTKTAL = " " : wDags6 = Space(6)
    End Sub
End Class
End Namespace
