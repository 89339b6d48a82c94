' Holds the state of a Windows Forms window as fields only: indicator flags, Shared fixed-length
' fields and DBFile handles from the ASNA runtime, per-instance working fields, MemoryFile
' buffers, grid columns and other controls, all read and written by the class's methods as common
' state. Shared fields and DBFile handles exist once for the whole application, so every open
' instance of this form sees and overwrites the same values. Dim fields belong to one instance and
' are Private at class level. The CharType and FixedDecimalType2 attributes give the ASNA runtime
' each field's fixed character length or digit count.
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime
Imports DecimalKind = ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind

Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indicators is declared through DimArrayType with 100 Char elements, beside the single flags
    ''' IndicatorLR and IndicatorRT; being Protected, all three are also reachable from classes that
    ''' inherit this form.
    ''' </summary>
    <IndicatorType> <DimArrayType(New Integer() {100})> Protected Indicators() As Char
    <IndicatorType> Protected IndicatorLR As Char
    <IndicatorType> Protected IndicatorRT As Char
    Dim zo() As Char, zp, zq As Char
    ''' <summary>
    ''' These Char flags carry no IndicatorType attribute, unlike the Protected indicators above,
    ''' and as class-level Dim fields they are Private to this class.
    ''' </summary>
    Dim aim, aio, aip, aiq, air, ais, ait, aiy, aiz, EofInd, NotFoundInd, NotFound50Ind, NotFound01Ind As Char

    ''' <summary>
    ''' Each CharType(n) fixes a string at n characters, and each FixedDecimalType2 gives digits
    ''' then decimal places, so ATKENN with 10 digits and 0 decimals spans up to 9,999,999,999 in
    ''' magnitude.
    ''' </summary>
    <CharType(1)> Public Shared ATEINK As String
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATKENN As Decimal
    <CharType(31)> Public Shared ATNAFN As String
    <CharType(31)> Public Shared ATRANA As String
    <CharType(21)> Public Shared ATHEIM As String
    <CharType(21)> Public Shared ATHEIT As String
    ''' <summary>
    ''' ATPONR and APPONR further down both allow 3 digits (up to 999) and differ only in the
    ''' DecimalKind argument, so moving a value between them keeps every digit.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(1, DecimalKind))> Public Shared ATPONR As Decimal
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared ATFDAG As Decimal
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared ATFMAN As Decimal
    <FixedDecimalType2(4, 0, CType(1, DecimalKind))> Public Shared ATFART As Decimal
    <CharType(1)> Public Shared ATKYN As String
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATFJSK As Decimal
    <CharType(1)> Public Shared ATHJU As String
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATMAKI As Decimal
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATUMBM As Decimal
    <CharType(3)> Public Shared ATSOKN As String
    <CharType(1)> Public Shared ATBANN As String
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATKEVI As Decimal
    <CharType(31)> Public Shared ATBTIL As String
    <CharType(4)> Public Shared ATAFDR As String
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ATDAGS As Decimal
    <CharType(4)> Public Shared ATSVFE As String
    <CharType(1)> Public Shared ATREKF As String
    <CharType(2)> Public Shared ATREK2 As String
    <CharType(16)> Public Shared ATSEMI As String
    <FixedDecimalType2(5, 0, CType(1, DecimalKind))> Public Shared ATPOHO As Decimal
    <FixedDecimalType2(3, 0, CType(1, DecimalKind))> Public Shared ATPOPO As Decimal
    <CharType(4)> Public Shared ATSVF2 As String
    <CharType(4)> Public Shared ATSVF3 As String
    <FixedDecimalType2(3, 0, CType(1, DecimalKind))> Public Shared ATAVGR As Decimal
    <CharType(5)> Public Shared ATISAT As String
    <CharType(10)> Public Shared ATVASK As String
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ATDABR As Decimal
    <CharType(12)> Public Shared ATADSE As String
    <CharType(12)> Public Shared ATSILO As String
    <CharType(12)> Public Shared ATL112 As String
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ATNYSK As Decimal
    <CharType(1)> Public Shared ATNYRA As String
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ATKDAG As Decimal
    ''' <summary>
    ''' AM0001P is one of several Shared DBFile handles; because there is a single object for the
    ''' whole application, whatever state it carries is common to every instance of the form that
    ''' uses it.
    ''' </summary>
    Public Shared AM0001P As DBFile
    <CharType(2)> Public Shared ATEIN2 As String
    <FixedDecimalType2(8, 0, CType(1, DecimalKind))> Public Shared ATNANR As Decimal
    <CharType(4)> Public Shared ATSVSK As String
    <CharType(4)> Public Shared ATSVPO As String
    <CharType(21)> Public Shared ATPOST As String
    <CharType(8)> Public Shared ATBREY As String
    <CharType(8)> Public Shared ATDANY As String
    <CharType(2)> Public Shared ATRFAN As String
    <CharType(21)> Public Shared ATATH1 As String
    <CharType(16)> Public Shared ATATH2 As String
    Public Shared AM0040P As DBFile
    Public Shared AM0041L As DBFile
    <CharType(4)> Public Shared ASSVNR As String
    <CharType(30)> Public Shared ASSVFE As String
    <CharType(30)> Public Shared ASSVTG As String
    Public Shared AM0004P As DBFile
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Public Shared APPONR As Decimal
    <CharType(21)> Public Shared APPOST As String
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Public Shared APUMBO As Decimal
    Public Shared AM0005P As DBFile
    <CharType(2)> Public Shared ARIFKO As String
    <CharType(21)> Public Shared ARFANG As String
    Public Shared AM0006P As DBFile
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared AMKENN As Decimal
    <CharType(1)> Public Shared AMAUTH As String
    <CharType(50)> Public Shared AMTEXT As String
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared AMSTDD As Decimal
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared AMSTMM As Decimal
    <FixedDecimalType2(4, 0, CType(1, DecimalKind))> Public Shared AMSTAA As Decimal
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared AMSTTT As Decimal
    <CharType(10)> Public Shared AMSTUS As String
    Public Shared AM0008P As DBFile
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ALKENN As Decimal
    <CharType(30)> Public Shared ALTEXT As String
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared ALSTDD As Decimal
    <FixedDecimalType2(2, 0, CType(1, DecimalKind))> Public Shared ALSTMM As Decimal
    <FixedDecimalType2(4, 0, CType(1, DecimalKind))> Public Shared ALSTAA As Decimal
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ALSTTT As Decimal
    <CharType(20)> Public Shared ALSTUS As String
    Public Shared AM0016P As DBFile
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Public Shared ATSKEN As Decimal
    ''' <summary>
    ''' ATSIMI allows 15 digits, the widest number declared here; yATSIMI below is 15 characters and
    ''' wSimanumer 15 digits, so a full value fits in either.
    ''' </summary>
    <FixedDecimalType2(15, 0, CType(1, DecimalKind))> Public Shared ATSIMI As Decimal
    <CharType(1)> Public Shared ATSIST As String
    <CharType(40)> Public Shared ATSILY As String
    <CharType(1)> Public Shared ATSIBA As String
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared ATSIBR As Decimal
    <CharType(1)> Public Shared ATSIFE As String
    Public Shared AM0011P As DBFile
    <CharType(8)> Public Shared ATSITE As String
    Public Shared AM0015P As DBFile
    <FixedDecimalType2(4, 0, CType(1, DecimalKind))> Public Shared AMARTAL As Decimal
    <FixedDecimalType2(8, 0, CType(1, DecimalKind))> Public Shared AMDAGS As Decimal
    <FixedDecimalType2(6, 0, CType(1, DecimalKind))> Public Shared AMTIMI As Decimal
    <CharType(10)> Public Shared AMDAGSC As String
    <FixedDecimalType2(7, 0, CType(1, DecimalKind))> Public Shared AMFJOLDI As Decimal
    <CharType(10)> Public Shared AMSKRA As String
    Public Shared AM0018P As DBFile
    <CharType(31)> Public Shared ALSNAF As String
    <CharType(150)> Public Shared ALBNAF As String
    Public Shared AM0050P As DBFile

    ''' <summary>
    ''' xATKENNstrik is 11 characters, one more than xATKENN, so it can hold a full 10-character
    ''' value plus one extra character.
    ''' </summary>
    <CharType(11)> Dim xATKENNstrik As String
    ''' <summary>
    ''' At 10 characters, xATKENN can hold every digit of a 10-digit value such as ATKENN written
    ''' without separators, e.g. 9999999999.
    ''' </summary>
    <CharType(10)> Dim xATKENN As String
    <CharType(31)> Dim xATNAFN As String
    <CharType(4)> Dim xATSKSV As String
    <CharType(21)> Dim xATHEIM As String
    <CharType(3)> Dim xATPONR As String
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Dim xATAldur As Decimal
    <CharType(21)> Dim xATPOFA As String
    Dim xSimi As Boolean
    Dim xAnnall As Boolean
    ''' <summary>
    ''' xRRN1 and the other 5-digit RRN fields (yRRN1, xAMRRN1, xALRRN1, cRRN1, DataGrid1RRN) reach
    ''' at most 99,999.
    ''' </summary>
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim xRRN1 As Decimal
    ''' <summary>
    ''' Four MemoryFile fields are declared (U1, U2, U3 and LoggU), each after a group of working
    ''' fields ending in a 5-digit RRN field; each stays Nothing until assigned.
    ''' </summary>
    Dim MemFileU1 As MemoryFile
    ''' <summary>
    ''' The y-prefixed fields here share suffixes with the grid columns zATSIMI, zTEGUND, zATSILY,
    ''' zATSIBR, zATSIST and zRRN1, one field per column.
    ''' </summary>
    <CharType(15)> Dim yATSIMI As String
    <CharType(8)> Dim yTEGUND As String
    <CharType(40)> Dim yATSILY As String
    ''' <summary>
    ''' yATSIBR is 8 characters although ATSIBR holds only 6 digits, leaving two characters of room
    ''' when the number is written as text.
    ''' </summary>
    <CharType(8)> Dim yATSIBR As String
    <CharType(1)> Dim yATSIST As String
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim yRRN1 As Decimal
    Dim MemFileU2 As MemoryFile
    ''' <summary>
    ''' xAMTEXT matches AMTEXT at 50 characters, and its name pairs with grid column yAMTEXT, as
    ''' xAMDAGS, xAMSTUS and xAMRRN1 pair with yAMDAGS, yAMSTUS and yAMRRN1.
    ''' </summary>
    <CharType(50)> Dim xAMTEXT As String
    <CharType(8)> Dim xAMDAGS As String
    <CharType(10)> Dim xAMSTUS As String
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim xAMRRN1 As Decimal
    Dim MemFileU3 As MemoryFile
    ''' <summary>
    ''' xALTEXT and xALSTUS match ALTEXT (30) and ALSTUS (20) in length, so a full value from either
    ''' source fits.
    ''' </summary>
    <CharType(30)> Dim xALTEXT As String
    <CharType(8)> Dim xALDAGS As String
    <CharType(8)> Dim xALSTTT As String
    <CharType(20)> Dim xALSTUS As String
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim xALRRN1 As Decimal
    Dim MemFileLoggU As MemoryFile

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses; each
    ''' control is Nothing until it is created and assigned.
    ''' </summary>
    Private WithEvents txtAthugasemd2 As System.Windows.Forms.TextBox
    Private WithEvents yAMSTUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lblKennitalaogNafn As System.Windows.Forms.Label
    Private WithEvents yAMRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents label31 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents yAMDAGS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents toolStripMnyEyda As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents txtAthugasemd1 As System.Windows.Forms.TextBox
    Private WithEvents toolStripMnuNy As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents zTEGUND As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents toolStripMnuBreyta As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents zATSIMI As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zATSILY As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dataGrid2 As System.Windows.Forms.DataGridView
    Private WithEvents zATSIBR As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zATSIST As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents MnuSimi As System.Windows.Forms.ContextMenuStrip
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents btnAddAnnall As System.Windows.Forms.Button
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents MSG As System.Windows.Forms.Label
    Private WithEvents dataGrid3 As System.Windows.Forms.DataGridView
    Private WithEvents yAMTEXT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents txtEDagsNyskran As System.Windows.Forms.TextBox
    Private WithEvents txtEDagsBreytt As System.Windows.Forms.TextBox
    Private WithEvents txtEKyn As System.Windows.Forms.TextBox
    Private WithEvents txtERikisfang As System.Windows.Forms.TextBox
    Private WithEvents txtESkattsvf As System.Windows.Forms.TextBox
    Private WithEvents txtEAldur As System.Windows.Forms.TextBox
    Private WithEvents txtEUmbodsm As System.Windows.Forms.TextBox
    Private WithEvents txtESvfelag As System.Windows.Forms.TextBox
    Private WithEvents txtEPostfang As System.Windows.Forms.TextBox
    Private WithEvents txtEHeimili As System.Windows.Forms.TextBox
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents label26 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents tabPage3 As System.Windows.Forms.TabPage
    Private WithEvents label30 As System.Windows.Forms.Label
    Private WithEvents groupBoxSimi As System.Windows.Forms.GroupBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents cbogSimaTeg As System.Windows.Forms.ComboBox
    Private WithEvents btnSimiEyda As System.Windows.Forms.Button
    Private WithEvents btnSimiAdd As System.Windows.Forms.Button
    Private WithEvents btnChange As System.Windows.Forms.Button
    Private WithEvents btnDelete As System.Windows.Forms.Button
    Private WithEvents txtwNumer As System.Windows.Forms.TextBox
    Private WithEvents txtwLysing As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents LblPonr As System.Windows.Forms.Label
    Private WithEvents tabPage4 As System.Windows.Forms.TabPage
    Private WithEvents txtAnnall As System.Windows.Forms.TextBox
    Private WithEvents btnBuid As System.Windows.Forms.Button
    Private WithEvents IONAFN As System.Windows.Forms.TextBox
    Private WithEvents IOKENN As System.Windows.Forms.TextBox
    Private WithEvents Bar As System.Windows.Forms.ProgressBar
    Private WithEvents dataGrid1 As System.Windows.Forms.DataGridView
    Private WithEvents btnLeita As System.Windows.Forms.Button
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each of these three cell styles is a single object, so when one is assigned to many cells, a
    ''' later change to its properties alters all of those cells at once.
    ''' </summary>
    Dim BakColorGrar As System.Windows.Forms.DataGridViewCellStyle
    Dim BakcolorHvitur As System.Windows.Forms.DataGridViewCellStyle
    Dim BakcolorBlar As System.Windows.Forms.DataGridViewCellStyle

    ''' <summary>
    ''' Kennchk, Paktal and wKtala share ATKENN's 10 digits with 0 decimals and its DecimalKind
    ''' argument, so a value passes between them without losing digits.
    ''' </summary>
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Dim Kennchk As Decimal
    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Dim Paktal As Decimal
    ''' <summary>
    ''' wSimanumer has 15 digits like ATSIMI but a different DecimalKind argument.
    ''' </summary>
    <FixedDecimalType2(15, 0, CType(2, DecimalKind))> Dim wSimanumer As Decimal

    ''' <summary>
    ''' The attribute applies to both i and x, giving each 3 digits, up to 999, more than the 100
    ''' elements of Indicators.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Dim i, x As Decimal
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim wlina As Decimal

    Dim wBokstafurISima As Boolean
    Dim wBokstafurIKennitolu As Boolean

    ''' <summary>
    ''' wCharKenn at 10 characters matches the width of the 10-digit fields above; wCharFart at 4
    ''' characters matches wDecFart and ATFART at 4 digits (up to 9,999).
    ''' </summary>
    <CharType(10)> Dim wCharKenn As String
    <CharType(4)> Dim wCharFart As String
    <FixedDecimalType2(4, 0, CType(2, DecimalKind))> Dim wDecFart As Decimal
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim cRRN1 As Decimal
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim DataGrid1RRN As Decimal

    Dim NuMaLeita As Boolean

    <FixedDecimalType2(10, 0, CType(1, DecimalKind))> Dim wKtala As Decimal
    ''' <summary>
    ''' NafnInn, NafnUt, Fornafn, Eftirnafn and Millinafn are 31 characters each, the same length as
    ''' ATNAFN, ATRANA and xATNAFN.
    ''' </summary>
    <CharType(31)> Dim NafnInn As String
    <CharType(31)> Dim NafnUt As String
    <CharType(31)> Dim Fornafn As String
    <CharType(31)> Dim Eftirnafn As String
    <CharType(31)> Dim Millinafn As String
    <CharType(1)> Dim TESTKTAL As String
    Dim AnnallFannst, SimiFannst As Boolean

    ''' <summary>
    ''' wDags6 is six characters, the width of a 6-digit field such as ATDAGS, ATKDAG or AMSTTT
    ''' written without separators.
    ''' </summary>
    <CharType(6)> Dim wDags6 As String
    <FixedDecimalType2(5, 0, CType(2, DecimalKind))> Dim wTeljaskroll As Decimal

    ''' <summary>
    ''' Short holds -32,768 to 32,767, so these fields cannot store a coordinate outside that range.
    ''' </summary>
    Dim mouseposX As Short
    Dim mouseposY As Short

    ''' <summary>
    ''' NAARR has 31 one-character elements, one per position of a 31-character field such as
    ''' NafnInn, so such a value can be split into and rebuilt from single characters.
    ''' </summary>
    <DimArrayType(New Integer() {31})> <CharType(1)> Dim NAARR() As String
    ''' <summary>
    ''' Aldur and FAldur, like xATAldur, allow 3 digits with no decimals, 999 at most in magnitude.
    ''' </summary>
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Dim Aldur As Decimal
    <FixedDecimalType2(3, 0, CType(2, DecimalKind))> Dim FAldur As Decimal

    Dim FRA As FRA_DS
    Dim TIL As TIL_DS
    Dim FDAGS As FDAGS_DS
    Dim UDAGS As UDAGS_DS

End Class
End Namespace
