' Declares the fields of a Windows Forms form class. They include an indicator array and single
' indicators, and a large block of Public Shared record fields. Those fields have fixed character
' widths or fixed-digit unsigned decimals and are interleaved with DBFile handles, followed by
' private form-level fields grouped ahead of four MemoryFile objects. The F_-prefixed shared
' fields repeat the widths and decimal kinds of the first AT block one for one, ahead of their own
' DBFile handle. Many form-level string fields have the same width as a shared field of similar
' name. No field here is given a value, so each DBFile and MemoryFile reference is Nothing until
' assigned.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Horfinna
      Inherits System.Windows.Forms.Form

#Region "Indicator and Field declarations"

    '*************************************************************************
    '*************************************************************************

    '*************************************************************************
    ' Indicator Array
    '*************************************************************************
    <IndicatorType()> <DimArrayType(100)> Protected Indicators() As Char

    '*************************************************************************
    ' Indicator
    '*************************************************************************
    <IndicatorType()> Protected Indicator1 As Char

    '*************************************************************************
    ' Indicator
    '*************************************************************************
    <IndicatorType()> Protected Indicator2 As Char

    ' fh is the indicator array the file calls and the InNN properties use: the same array as Indicators.
    Protected fh() As Char
    ''' <summary>
    ''' Seventeen single-character fields declared together. Unlike Indicator1 and Indicator2 they
    ''' carry no IndicatorType attribute, and because they are Private, forms derived from Horfinna
    ''' cannot reach them, while they can reach the Protected indicators.
    ''' </summary>
    Private ATfinna, eofEof, PhoneEntry, NameEntry, AddressEntry, AnnFindst, SimiFindst, agz, ahc, ahe, ahf, ahg, ahh, ahi, ahj, ahk, ahl As Char

#End Region

    '*************************************************************************
    ' Declarations SHARED Extern data files
    '*************************************************************************

    <CharType(1)> Public Shared ATEINK As String

    ''' <summary>
    ''' Ten integer digits, no fraction, unsigned, so the largest value is 9999999999. Being Shared,
    ''' this field and every other Shared field below is a single copy: every Horfinna instance, and
    ''' any code outside the form, reads and writes the same value.
    ''' </summary>
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATKENN As Decimal

    ''' <summary>
    ''' 31 characters wide, the same width as xATNAFN and ALSNAF.
    ''' </summary>
    <CharType(31)> Public Shared ATNAFN As String

    <CharType(31)> Public Shared ATRANA As String

    <CharType(21)> Public Shared ATHEIM As String

    <CharType(21)> Public Shared ATHEIT As String

    ''' <summary>
    ''' Three unsigned digits hold 0 through 999; APPONR further down has the same digit count but
    ''' is signed.
    ''' </summary>
    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared ATPONR As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared ATFDAG As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared ATFMAN As Decimal

    <FixedDecimalType2(4,0,DecimalKind.Unsigned)> Public Shared ATFART As Decimal

    <CharType(1)> Public Shared ATKYN As String

    ''' <summary>
    ''' Ten unsigned digits, matching the ten-character xATFJSK form field one character per digit.
    ''' </summary>
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATFJSK As Decimal

    <CharType(1)> Public Shared ATHJU As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATMAKI As Decimal

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATUMBM As Decimal

    <CharType(3)> Public Shared ATSOKN As String

    <CharType(1)> Public Shared ATBANN As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATKEVI As Decimal

    <CharType(31)> Public Shared ATBTIL As String

    <CharType(4)> Public Shared ATAFDR As String

    ''' <summary>
    ''' Six digits, two fewer than ATDAGSA further down; the two are separate fields, not views of
    ''' one value.
    ''' </summary>
    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ATDAGS As Decimal

    <CharType(4)> Public Shared ATSVFE As String

    <CharType(1)> Public Shared ATREKF As String

    <CharType(2)> Public Shared ATREK2 As String

    <CharType(16)> Public Shared ATSEMI As String

    <FixedDecimalType2(5,0,DecimalKind.Unsigned)> Public Shared ATPOHO As Decimal

    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared ATPOPO As Decimal

    <CharType(4)> Public Shared ATSVF2 As String

    <CharType(4)> Public Shared ATSVF3 As String

    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared ATAVGR As Decimal

    <CharType(5)> Public Shared ATISAT As String

    <CharType(10)> Public Shared ATVASK As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ATDABR As Decimal

    ''' <summary>
    ''' ATADSE, ATSILO and ATL112 are each twelve characters wide.
    ''' </summary>
    <CharType(12)> Public Shared ATADSE As String

    <CharType(12)> Public Shared ATSILO As String

    <CharType(12)> Public Shared ATL112 As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ATNYSK As Decimal

    <CharType(1)> Public Shared ATNYRA As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ATKDAG As Decimal

    ''' <summary>
    ''' Declared directly after the ATEINK to ATKDAG fields. As a Shared reference it starts as
    ''' Nothing, so any member call on it before assignment raises a NullReferenceException.
    ''' </summary>
    Public Shared AM0001P As DBFile

    ''' <summary>
    ''' Eight digits against ATDAGS's six. ATDAGSA, ATNYNA and ATNYKT come after AM0001P and have no
    ''' F_ counterpart in the second set.
    ''' </summary>
    <FixedDecimalType2(8,0,DecimalKind.Unsigned)> Public Shared ATDAGSA As Decimal

    <CharType(31)> Public Shared ATNYNA As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATNYKT As Decimal

    ''' <summary>
    ''' AM0020P, AM0023L, AM0024L and AM0001L are declared one after another with no record fields
    ''' between them.
    ''' </summary>
    Public Shared AM0020P As DBFile

    Public Shared AM0023L As DBFile

    Public Shared AM0024L As DBFile


    Public Shared AM0001L As DBFile


    ''' <summary>
    ''' Opens a second set that repeats the names of ATEINK through ATKDAG with an F_ prefix, in the
    ''' same order and with the same width and decimal kind for each. For example, F_ATKENN, like
    ''' ATKENN, holds ten unsigned digits, and F_ATNAFN, like ATNAFN, is 31 characters wide. The two
    ''' sets are separate Shared fields, so writing one leaves the other unchanged.
    ''' </summary>
    <CharType(1)> Public Shared F_ATEINK As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared F_ATKENN As Decimal

    <CharType(31)> Public Shared F_ATNAFN As String

    <CharType(31)> Public Shared F_ATRANA As String

    <CharType(21)> Public Shared F_ATHEIM As String

    <CharType(21)> Public Shared F_ATHEIT As String

    ''' <summary>
    ''' Unsigned like ATPONR, so it cannot hold the negative values that the signed APPONR allows.
    ''' </summary>
    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared F_ATPONR As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared F_ATFDAG As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared F_ATFMAN As Decimal

    <FixedDecimalType2(4,0,DecimalKind.Unsigned)> Public Shared F_ATFART As Decimal

    <CharType(1)> Public Shared F_ATKYN As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared F_ATFJSK As Decimal

    <CharType(1)> Public Shared F_ATHJU As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared F_ATMAKI As Decimal

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared F_ATUMBM As Decimal

    <CharType(3)> Public Shared F_ATSOKN As String

    <CharType(1)> Public Shared F_ATBANN As String

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared F_ATKEVI As Decimal

    <CharType(31)> Public Shared F_ATBTIL As String

    <CharType(4)> Public Shared F_ATAFDR As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared F_ATDAGS As Decimal

    <CharType(4)> Public Shared F_ATSVFE As String

    <CharType(1)> Public Shared F_ATREKF As String

    <CharType(2)> Public Shared F_ATREK2 As String

    ''' <summary>
    ''' Sixteen characters, the same width as ATSEMI.
    ''' </summary>
    <CharType(16)> Public Shared F_ATSEMI As String

    <FixedDecimalType2(5,0,DecimalKind.Unsigned)> Public Shared F_ATPOHO As Decimal

    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared F_ATPOPO As Decimal

    <CharType(4)> Public Shared F_ATSVF2 As String

    <CharType(4)> Public Shared F_ATSVF3 As String

    <FixedDecimalType2(3,0,DecimalKind.Unsigned)> Public Shared F_ATAVGR As Decimal

    <CharType(5)> Public Shared F_ATISAT As String

    <CharType(10)> Public Shared F_ATVASK As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared F_ATDABR As Decimal

    <CharType(12)> Public Shared F_ATADSE As String

    <CharType(12)> Public Shared F_ATSILO As String

    <CharType(12)> Public Shared F_ATL112 As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared F_ATNYSK As Decimal

    <CharType(1)> Public Shared F_ATNYRA As String

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared F_ATKDAG As Decimal

    ''' <summary>
    ''' Comes right after the F_ set, in the same place relative to it that AM0001P has to the AT
    ''' set; it is Nothing until assigned.
    ''' </summary>
    Public Shared AM0001Fyr As DBFile


    '**************************             
    ' Shared variables AmpIsi

    <CharType(5)> Public Shared ATISNR As String

    ''' <summary>
    ''' 31 characters. ATISNR just above is five characters, the same width as ATISAT and F_ATISAT.
    ''' </summary>
    <CharType(31)> Public Shared ATISLY As String


    ''' <summary>
    ''' Declared after ATISNR and ATISLY; Nothing until assigned, like every DBFile field here.
    ''' </summary>
    Public Shared AM0003P As DBFile

    ''' <summary>
    ''' Four characters, the same width as ATSVFE, ATSVF2, ATSVF3 and their F_ copies. ASSVFE and
    ''' ASSVTG that follow are each 30 wide.
    ''' </summary>
    <CharType(4)> Public Shared ASSVNR As String

    <CharType(30)> Public Shared ASSVFE As String

    <CharType(30)> Public Shared ASSVTG As String

    Public Shared AM0004P As DBFile

    ''' <summary>
    ''' Signed three digits, range -999 to 999, unlike the unsigned ATPONR and F_ATPONR, which hold
    ''' 0 to 999. APUMBO below is also signed.
    ''' </summary>
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Public Shared APPONR As Decimal

    <CharType(21)> Public Shared APPOST As String

    <FixedDecimalType2(3,0,DecimalKind.Signed)> Public Shared APUMBO As Decimal

    Public Shared AM0005P As DBFile

    ''' <summary>
    ''' Ten unsigned digits, the same as ATKENN and ALKENN.
    ''' </summary>
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared AMKENN As Decimal

    <CharType(1)> Public Shared AMAUTH As String

    ''' <summary>
    ''' Fifty characters, matching the form field xAMTEXT.
    ''' </summary>
    <CharType(50)> Public Shared AMTEXT As String

    ''' <summary>
    ''' AMSTDD, AMSTMM, AMSTAA and AMSTTT are unsigned with 2, 4 and 6 digits respectively (the
    ''' first two both 2). ALSTDD through ALSTTT repeat these widths.
    ''' </summary>
    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared AMSTDD As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared AMSTMM As Decimal

    <FixedDecimalType2(4,0,DecimalKind.Unsigned)> Public Shared AMSTAA As Decimal

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared AMSTTT As Decimal

    ''' <summary>
    ''' Ten characters, matching xAMSTUS; ALSTUS further down is twice as wide.
    ''' </summary>
    <CharType(10)> Public Shared AMSTUS As String

    Public Shared AM0008P As DBFile

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ALKENN As Decimal

    ''' <summary>
    ''' Thirty characters, against AMTEXT's fifty; xALTEXT matches this width.
    ''' </summary>
    <CharType(30)> Public Shared ALTEXT As String

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared ALSTDD As Decimal

    <FixedDecimalType2(2,0,DecimalKind.Unsigned)> Public Shared ALSTMM As Decimal

    <FixedDecimalType2(4,0,DecimalKind.Unsigned)> Public Shared ALSTAA As Decimal

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ALSTTT As Decimal

    ''' <summary>
    ''' Twenty characters, matching xALSTUS.
    ''' </summary>
    <CharType(20)> Public Shared ALSTUS As String

    Public Shared AM0016P As DBFile
    '********************************************************** SIMASKRAR

    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Public Shared ATSKEN As Decimal

    ''' <summary>
    ''' Fifteen unsigned digits, largest 999999999999999. The fifteen-character yATSIMI has one
    ''' character per digit, and wSimanumer has the same digit count but is signed.
    ''' </summary>
    <FixedDecimalType2(15,0,DecimalKind.Unsigned)> Public Shared ATSIMI As Decimal

    <CharType(1)> Public Shared ATSIST As String

    ''' <summary>
    ''' Forty characters, matching yATSILY.
    ''' </summary>
    <CharType(40)> Public Shared ATSILY As String

    <CharType(1)> Public Shared ATSIBA As String

    ''' <summary>
    ''' Six digits, while yATSIBR is eight characters, leaving two characters beyond the digits.
    ''' </summary>
    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared ATSIBR As Decimal

    <CharType(1)> Public Shared ATSIFE As String

    Public Shared AM0011P As DBFile

    ''' <summary>
    ''' Two characters, the same width as ATREK2 and F_ATREK2.
    ''' </summary>
    <CharType(2)> Public Shared AREKST As String

    <CharType(50)> Public Shared ARSKYR As String

    Public Shared AM0014P As DBFile

    ''' <summary>
    ''' Eight characters, the same width as yTEGUND.
    ''' </summary>
    <CharType(8)> Public Shared ATSITE As String

    Public Shared AM0015P As DBFile

    <FixedDecimalType2(4,0,DecimalKind.Unsigned)> Public Shared AMARTAL As Decimal

    ''' <summary>
    ''' Eight digits, matching the eight-character xAMDAGS. AMDAGSC, declared below, is a separate
    ''' ten-character field.
    ''' </summary>
    <FixedDecimalType2(8,0,DecimalKind.Unsigned)> Public Shared AMDAGS As Decimal

    <FixedDecimalType2(6,0,DecimalKind.Unsigned)> Public Shared AMTIMI As Decimal

    <CharType(10)> Public Shared AMDAGSC As String

    ''' <summary>
    ''' Seven unsigned digits, largest 9999999.
    ''' </summary>
    <FixedDecimalType2(7,0,DecimalKind.Unsigned)> Public Shared AMFJOLDI As Decimal

    <CharType(10)> Public Shared AMSKRA As String


    Public Shared AM0018P As DBFile

    <CharType(31)> Public Shared ALSNAF As String

    ''' <summary>
    ''' At 150 characters, the widest character field in the class; ALSNAF above is 31 wide like
    ''' ATNAFN.
    ''' </summary>
    <CharType(150)> Public Shared ALBNAF As String


    ''' <summary>
    ''' The last DBFile handle declared, after ALSNAF and ALBNAF.
    ''' </summary>
    Public Shared AM0050P As DBFile

    '*************************************************************************
    ' Form variables 
    '*************************************************************************

    <CharType(11)> Private xATKENNStrik As String

    ''' <summary>
    ''' Ten characters, one per digit of the ten-digit ATKENN. xATKENNStrik, just above, is one
    ''' character wider.
    ''' </summary>
    <CharType(10)> Private xATKENN As String

    <CharType(31)> Private xATNAFN As String

    <CharType(21)> Private xATHEIM As String

    ''' <summary>
    ''' Signed three digits, range -999 to 999, the same declaration as Aldur and FAldur.
    ''' </summary>
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private xATAldur As Decimal

    ''' <summary>
    ''' xSimi and xAnnall are Boolean fields that start as False.
    ''' </summary>
    Private xSimi As Boolean

    Private xAnnall As Boolean

    <CharType(1)> Private xATEINK As String

    <CharType(10)> Private xATFJSK As String

    ''' <summary>
    ''' Signed five digits, largest 99999. yRRN1, xAMRRN1, xALRRN1, cRRN1 and DataGrid1RRN use the
    ''' same declaration.
    ''' </summary>
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private xRRN1 As Decimal

    ''' <summary>
    ''' The fields from xATKENNStrik to xRRN1 are declared directly ahead of it. The same pattern of
    ''' a group of private fields followed by a MemoryFile repeats for MemFileH2, MemFileH3 and
    ''' MemFileLoggH. Each MemoryFile reference is Nothing until assigned.
    ''' </summary>
    Private MemFileH1 As MemoryFile

    ''' <summary>
    ''' Fifteen characters, matching ATSIMI's fifteen digits.
    ''' </summary>
    <CharType(15)> Private yATSIMI As String

    <CharType(8)> Private yTEGUND As String

    <CharType(40)> Private yATSILY As String

    ''' <summary>
    ''' Eight characters for the six-digit ATSIBR.
    ''' </summary>
    <CharType(8)> Private yATSIBR As String

    ''' <summary>
    ''' One character, like ATSIST.
    ''' </summary>
    <CharType(1)> Private yATSIST As String

    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private yRRN1 As Decimal

    ''' <summary>
    ''' Preceded by the y fields yATSIMI to yRRN1; Nothing until assigned.
    ''' </summary>
    Private MemFileH2 As MemoryFile

    <CharType(50)> Private xAMTEXT As String

    ''' <summary>
    ''' Eight characters for the eight-digit AMDAGS.
    ''' </summary>
    <CharType(8)> Private xAMDAGS As String

    <CharType(10)> Private xAMSTUS As String

    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private xAMRRN1 As Decimal

    ''' <summary>
    ''' Preceded by xAMTEXT to xAMRRN1; Nothing until assigned.
    ''' </summary>
    Private MemFileH3 As MemoryFile

    <CharType(30)> Private xALTEXT As String

    <CharType(8)> Private xALDAGS As String

    ''' <summary>
    ''' Eight characters, while ALSTTT holds six digits.
    ''' </summary>
    <CharType(8)> Private xALSTTT As String

    <CharType(20)> Private xALSTUS As String

    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private xALRRN1 As Decimal

    ''' <summary>
    ''' Preceded by xALTEXT to xALRRN1; Nothing until assigned.
    ''' </summary>
    Private MemFileLoggH As MemoryFile

    '*************************************************************************
    ' Form Controls 
    '*************************************************************************

    Private components As System.ComponentModel.IContainer

    '************************************************************************
    ' BakColorGrar Cell style
    '************************************************************************
    Private BakColorGrar As DataGridViewCellStyle

    '************************************************************************
    ' BakcolorHvitur Cell style
    '************************************************************************
    Private BakcolorHvitur As DataGridViewCellStyle

    '************************************************************************
    ' BakcolorBlar Cell style
    '************************************************************************
    Private BakcolorBlar As DataGridViewCellStyle

    '************************************************************************
    ' Kennchk Workfield
    '************************************************************************
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Private Kennchk As Decimal

    '************************************************************************
    ' Heimchk Workfield
    '************************************************************************
    <CharType(21)> Private Heimchk As String

    '************************************************************************
    ' Paktal Workfield
    '************************************************************************
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Private Paktal As Decimal

    '************************************************************************
    ' WKENNI Workfield
    '************************************************************************
    <CharType(10)> Private WKENNI As String

    '************************************************************************
    ' wKomidFyrstaFyrirtaeki Boolean Flag
    '************************************************************************
    Private wKomidFyrstaFyrirtaeki As Boolean

    '*************************************************************************
    ' wStartNode Workfield
    '*************************************************************************
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private wStartNode As Decimal

    '*************************************************************************
    ' node Workfield
    '*************************************************************************
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private node As Decimal

    '*************************************************************************
    ' wSimanumer Workfield
    '*************************************************************************
    <FixedDecimalType2(15,0,DecimalKind.Signed)> Private wSimanumer As Decimal

    '************************************************************************
    ' i Workfield
    '************************************************************************
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private i As Decimal

    '************************************************************************
    ' x Workfield
    '************************************************************************
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private x As Decimal

    '************************************************************************
    ' wlina Workfield
    '************************************************************************
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private wlina As Decimal

    '************************************************************************
    ' wBokstafurISima Boolean Flag
    '************************************************************************
    Private wBokstafurISima As Boolean

    '************************************************************************
    ' wBokstafurIKennitolu Boolean Flag
    '************************************************************************
    Private wBokstafurIKennitolu As Boolean

    '************************************************************************
    ' wCharFart Workfield
    '************************************************************************
    <CharType(4)> Private wCharFart As String

    '************************************************************************
    ' wKennChar Workfield
    '************************************************************************
    <CharType(10)> Private wKennChar As String

    '************************************************************************
    ' wFj_KennChar Workfield
    '************************************************************************
    <CharType(10)> Private wFj_KennChar As String

    '************************************************************************
    ' TESTKTAL Workfield
    '************************************************************************
    <CharType(1)> Private TESTKTAL As String

    '************************************************************************
    ' wTeljaskroll Workfield
    '************************************************************************
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private wTeljaskroll As Decimal

    '************************************************************************
    ' cRRN1 Workfield
    '************************************************************************
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private cRRN1 As Decimal

    '************************************************************************
    ' wKtala Workfield
    '************************************************************************
    <FixedDecimalType2(10,0,DecimalKind.Unsigned)> Private wKtala As Decimal

    '************************************************************************
    ' DataGrid1RRN Workfield
    '************************************************************************
    <FixedDecimalType2(5,0,DecimalKind.Signed)> Private DataGrid1RRN As Decimal

    '************************************************************************
    ' NuMaLeita Boolean Flag
    '************************************************************************
    Private NuMaLeita As Boolean

    '************************************************************************
    ' NafnInn Workfield
    '************************************************************************
    <CharType(31)> Private NafnInn As String

    '************************************************************************
    ' NafnUt Workfield
    '************************************************************************
    <CharType(31)> Private NafnUt As String

    '************************************************************************
    ' Fornafn Workfield
    '************************************************************************
    <CharType(31)> Private Fornafn As String

    '************************************************************************
    ' Eftirnafn Workfield
    '************************************************************************
    <CharType(31)> Private Eftirnafn As String

    '************************************************************************
    ' Millinafn Workfield
    '************************************************************************
    <CharType(31)> Private Millinafn As String

    '************************************************************************
    ' AnnallFannst Boolean Flag
    '************************************************************************
    Private AnnallFannst As Boolean

    '************************************************************************
    ' SimiFannst Boolean Flag
    '************************************************************************
    Private SimiFannst As Boolean

    '************************************************************************
    ' wDags6 Workfield
    '************************************************************************
    <CharType(6)> Private wDags6 As String

    '************************************************************************
    ' mouseposX Workfield
    '************************************************************************
    Private mouseposX As Short

    '************************************************************************
    ' mouseposY Workfield
    '************************************************************************
    Private mouseposY As Short

    '************************************************************************
    ' NAARR Workfield
    '************************************************************************
    <DimArrayType(31)> <CharType(1)> Private NAARR() As String

    '************************************************************************
    ' Aldur Workfield
    '************************************************************************
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private Aldur As Decimal

    '************************************************************************
    ' FAldur Workfield
    '************************************************************************
    <FixedDecimalType2(3,0,DecimalKind.Signed)> Private FAldur As Decimal

    '************************************************************************
    ' FDAGS_DS Data Structure Declaration
    '************************************************************************
    Private FDAGS As FDAGS_DS

    '************************************************************************
    ' UDAGS_DS Data Structure Declaration
    '************************************************************************
    Private UDAGS As UDAGS_DS

    '************************************************************************
    ' FRA_DS Data Structure Declaration
    '************************************************************************
    Private FRA As FRA_DS

    '************************************************************************
    ' TIL_DS Data Structure Declaration
    '************************************************************************
    Private TIL As TIL_DS

End Class
End Namespace
