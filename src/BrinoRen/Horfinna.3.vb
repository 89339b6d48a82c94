' Implements a Windows form that lists records in pages of up to 50 grid rows and searches them by
' a numeric identifier typed into IOKENN, a name in IONAFN or an address in IOHEIMA. On load it
' scans AM0018P for the "HORF" entry to put its update date in the title, then fills an in-memory
' file from AM0020P, AM0024L or AM0023L, depending on the active search mode. Each row is built
' from the current record plus two keyed lookups in AM0008P and AM0011P that record whether its
' identifier is found there. The PhoneEntry, NameEntry and AddressEntry flags select the mode, and
' each search box sets one of them to "1" before clicking btnLeita. End-of-file and not-found are
' reported through thread data slots, so each status is read right after its call, on the same
' thread.
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime
Imports System.Threading

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()
        Indicator1 = "0"c
        Indicator2 = "0"c
        ' All 100 indicator slots start as "0"c; the Do loop runs for i = 0 through 99, which
        ' covers New Char(99), whose upper bound is 99.
        Indicators = New Char(99) {}
        Dim i As Integer
        Do
            Indicators(i) = "0"c
            i += 1
        Loop While i < 100
        ' fh is set to the same array object as Indicators, so it sees every later change made
        ' through Indicators.
        fh = Indicators
        InitializeFiles()
        InitializeComponent()
        ' The memory files take the form as their owner and are created after InitializeFiles and
        ' InitializeComponent have run.
        MemFileH1 = New MemFileH1_f(Me) : MemFileH2 = New MemFileH2_f(Me) : MemFileH3 = New MemFileH3_f(Me) : MemFileLoggH = New MemFileLoggH_f(Me)
        FDAGS = New FDAGS_DS() : UDAGS = New UDAGS_DS() : FRA = New FRA_DS() : TIL = New TIL_DS()
        BakColorGrar = New DataGridViewCellStyle() : BakcolorHvitur = New DataGridViewCellStyle() : BakcolorBlar = New DataGridViewCellStyle()
        NAARR = New String(30) {}
        ' The work fields are filled to fixed widths of 1, 10, 10, 6, 50 and 30 characters; later
        ' substring and merge calls depend on those lengths.
        TESTKTAL = " " : wKennChar = Space(10) : wFj_KennChar = Space(10) : wDags6 = Space(6) : xAMTEXT = Space(50) : xALTEXT = Space(30)
        BakColorGrar.BackColor = Color.LightGray
        BakcolorHvitur.BackColor = Color.White
        BakcolorBlar.BackColor = Color.LightBlue
        Me.Font = SystemFonts.IconTitleFont
        ' SystemEvents is static and holds a reference to this form until Form2_FormClosing
        ' removes the handler.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
    End Sub

    ''' <summary>
    ''' Order matters: the timer is started first, then the title is found in AM0018P, then the
    ''' search mode is set to identifier, and only after that is the grid cleared and loaded.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CenterToScreen()
        DataGrid1.BackgroundColor = Color.White
        DataGrid1.RowHeadersVisible = False
        ' The timer interval comes from the global Globals.xgblTimerTimi2, converted to
        ' milliseconds as an integer.
        Timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        Timer1.Start()
        LIN01 = "                                                  "
        LIN02 = "                 á    Þ. (+!&é   í    Æ$*) Ö-/    "
        LIN03 = "Á     ,%_>? É   Í   ð: Ð =" & Chr(34) & " abcdefghi   ý   jklmn "
        LIN04 = "opqr       östuvwxyz   Ý                 þABCDEFG "
        LIN05 = "HI   ó æJKLMNOPQR    ú   STUVWXYZ    Ó 0123456789 "
        LIN06 = "    Ú                                             "
        LUT01 = "                                                  "
        LUT02 = "                 B    i. (+!&H   M    j$*) k-/    "
        LUT03 = "B     ,% >? H   M   F: F =" & Chr(34) & " ACDEGIJKL   g   NOPQR "
        LUT04 = "SUVX       kYZacdefh   g                 iACDEGIJ "
        LUT05 = "KL   T jNOPQRSUVX    b   YZacdefh    T 0123456789 "
        LUT06 = "    b                                             "

        '****************************************************************
        '          Opnar ,,,,    Aðalskjal og skrá ,,,,
        Dim keyAM0018P = CType(AM0018P, AM0018P_f).KeyAM0018P1
        ' The single key part is set to 9999 and AM0018P is positioned with Seek. The sequential
        ' reads that follow then start from that position.
        keyAM0018P.AMARTAL = 9999D
        keyAM0018P.KeyPartCount = 1
        AM0018P.Seek("*FILE", CType(AM0018P, AM0018P_f).KeyAM0018P1, 47)
        '       Hér byrjar lestur úr skjalaskrá -- "aðalskrá" ...   
        ATfinna = "0"
        AM0018P.ReadSeq("*FILE", True, False, Indicators(53))
        ' Because ATfinna was reset to "0" just before, the inner If always reads the "%eof" slot,
        ' so ATfinna becomes "1" exactly when the read reached end of file.
        ATfinna = If(If(ATfinna = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        ' The loop stops at the first record whose AMSKRA equals "HORF". If there is no such
        ' record, it reaches end of file and the title keeps its designer value.
        While (ATfinna = "0")
            If HelperFunctions.CompareStrings(AMSKRA, "HORF") = 0 Then
                Me.Text = "Horfinna-skrá      Gögn síðast uppfærð: " & AMDAGSC
                Exit While
            End If
            ATfinna = "0"
            AM0018P.ReadSeq("*FILE", True, False, Indicators(53))
            ATfinna = If(If(ATfinna = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        End While

        ' Identifier mode is the default, so the first page is read from AM0020P and focus goes to
        ' IOKENN.
        PhoneEntry = "1"
        FyllaSimaTeg()
        '... Hreinsa Subfile áður en að lestur byrjar....
        MemFileH1Clear()
        MemFileH1Load()

    End Sub

    ''' <summary>
    ''' Only changes in the Window category reapply the system icon-title font; other preference
    ''' changes are ignored.
    ''' </summary>
    Private Sub SystemEvents_UserPreferenceChanged(sender As Object, e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Removing the handler here releases the form from the static SystemEvents list. Without
        ' it, a closed form would stay referenced and keep getting font updates.
        RemoveHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
    End Sub

    ''' <summary>
    ''' Resetting DataGrid1RRN to 0 has to come before MemFileH1Load, which treats a counter of 0 at
    ''' end of file as "no data at all".
    ''' </summary>
    Private Sub MemFileH1Clear()
        DataGrid1RRN = 0
        xRRN1 = DataGrid1RRN
        MemFileH1.DataSet.Clear()
    End Sub

    ''' <summary>
    ''' Reads up to 50 records from the file chosen by the mode flags, writes one MemFile1Fmt row
    ''' per record, binds the grid, and then focuses the matching search box.
    ''' </summary>
    Private Sub MemFileH1Load()
        Dim x As Decimal = 0
        ' Create the progres bar
        Bar.Visible = True
        ' The bar goes up to 40 while as many as 50 rows are written; ProgressBar.PerformStep
        ' stops at Maximum, so the last 10 steps leave it full.
        Bar.Maximum = 40
        Bar.Minimum = 0
        Bar.Value = 0
        Bar.Step = 1

        'Subfile að framan til baka ...
        If PhoneEntry = "1" Then
            eofEof = "0"
            ' PhoneEntry is checked first, then NameEntry, then AddressEntry. If none is "1", no
            ' read happens and eofEof keeps its previous value.
            AM0020P.ReadSeq("*FILE", False, False)
            eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        Else
            If NameEntry = "1" Then
                eofEof = "0"
                AM0024L.ReadSeq("*FILE", False, False)
                eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
            Else
                If AddressEntry = "1" Then
                    eofEof = "0"
                    AM0023L.ReadSeq("*FILE", False, False)
                    eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                End If
            End If
        End If
        '  Hér þarf að fara að byrja að skrifa fyrstu 50 færslurnar í Subfæl;


        If eofEof = "1" AndAlso DataGrid1RRN = 0 Then

            ' This runs only when the very first read hits end of file on an empty grid. Close
            ' does not leave the method: the loop is skipped because eofEof is "1", and the
            ' binding and focus code still runs.
            MessageBox.Show(Me, "Hafið samband við Sýnikerfi ef þið viljið fá gögn í Horfinna-skrá !", "ATH - Engin gögn eru í Horfinna-skrá hjá ykkur", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Me.Close()

        End If

        ' NuMaLeita stays False while rows are being written and becomes True once the grid is
        ' bound.
        NuMaLeita = False
        While ((eofEof = "0") AndAlso (x < 50))
            ' The row number is truncated to 5 digits with no decimals. It is copied into xRRN1
            ' before the row fields are built, so each written row carries its own number.
            DataGrid1RRN = FixedDecimal.Truncate(DataGrid1RRN + 1, 5, 0, False)
            xRRN1 = DataGrid1RRN
            Bar.PerformStep()
            ' The row fields must be built from the record just read before Write copies them into
            ' the memory file.
            MemFileH1svaedi()
            MemFileH1.Write("MemFile1Fmt", Indicators)
            x = FixedDecimal.Truncate(x + 1, 5, 0, False)
            ' Inside the loop eofEof is always "0" here, so the test amounts to x < 50. After the
            ' 50th write no further read is made, so the file stays positioned just past the last
            ' record shown.
            If x < 50 OrElse (eofEof = "1") Then
                If PhoneEntry = "1" Then
                    eofEof = "0"
                    AM0020P.ReadSeq("*FILE", False, False)
                    eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                Else
                    If NameEntry = "1" Then
                        eofEof = "0"
                        AM0024L.ReadSeq("*FILE", False, False)
                        eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                    Else
                        If AddressEntry = "1" Then
                            eofEof = "0"
                            AM0023L.ReadSeq("*FILE", False, False)
                            eofEof = If(If(eofEof = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                        End If
                    End If
                End If
            End If

        End While

        ' The grid is bound to table 0 of MemFileH1's dataset only after every row of the page has
        ' been written.
        DataGrid1.DataSource = MemFileH1.DataSet.Tables(0)

        NuMaLeita = True
        ' The mode flags pick which search box gets focus, with its text selected so the next
        ' entry replaces it.
        If PhoneEntry = "1" Then
            IOKENN.Focus()
            IOKENN.SelectAll()
        Else
            If NameEntry = "1" Then
                IONAFN.Focus()
                IONAFN.SelectAll()
            Else
                If AddressEntry = "1" Then
                    IOHEIMA.Focus()
                    IOHEIMA.SelectAll()
                End If
            End If
        End If
        Bar.Visible = False

    End Sub

    ''' <summary>
    ''' Builds the display fields for one grid row from the current record: the identifier in plain
    ''' and dashed form, the name, the address, the ATFJSK number, and the two lookup results.
    ''' </summary>
    Private Sub MemFileH1svaedi()
        ' Each field is blanked to its fixed width first, so no value from the previous row can
        ' carry over.
        xATKENNStrik = "           "
        xATKENN = "          "
        xATNAFN = "                               "
        xATHEIM = "                     "
        xATAldur = 0
        xSimi = False
        xAnnall = False
        xATFJSK = "          "
        xATFJSK = "          "

        ' AnnSimi keys both of its lookups on Globals.xgblVinnuKtala, so it has to be set to this
        ' record's ATKENN before the call.
        Globals.xgblVinnuKtala = ATKENN
        Globals.xgblEink = "E"
        '  xgblFart = Hraði á leit (ekki í gangi) 
        Globals.xgblFart = 0
        xATAldur = 0
        AnnSimi()
        '  Geymi svo kennitöluna aftur---- 
        xATKENN = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), xATKENN)
        ' For example, 1234567890 gives "123456" & "-" & "7890" = "123456-7890", which fits the
        ' 11-character xATKENNStrik.
        xATKENNStrik = FixedString.AdjustRightLength((HelperFunctions.DoBuiltInSubSt(xATKENN, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(xATKENN, 7, 4)), 11)
        ' These values are copied from the flags AnnSimi just set, so they describe this record.
        xAnnall = AnnallFannst
        xSimi = SimiFannst
        xATNAFN = ATNAFN
        xATHEIM = ATHEIM
        xATEINK = "E"
        xATFJSK = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATFJSK, 10, 0), xATFJSK)

    End Sub

    ''' <summary>
    ''' Performs two keyed existence checks on the identifier in Globals.xgblVinnuKtala. It sets
    ''' AnnallFannst for AM0008P and SimiFannst for AM0011P, each True when a matching record
    ''' exists.
    ''' </summary>
    Private Sub AnnSimi()
        ' Prófa að kanna hvort að kennitala sé til í Annalli.....
        AnnFindst = "0"
        Dim keyAM0008P = CType(AM0008P, AM0008P_f).KeyAM0008P1
        keyAM0008P.AMKENN = Globals.xgblVinnuKtala
        keyAM0008P.KeyPartCount = 1
        ' A single-part key on AMKENN is used; the result is read from the "%notfound" thread slot
        ' right after the call.
        AM0008P.ChainKey("*FILE", CType(AM0008P, AM0008P_f).KeyAM0008P1, False)
        AnnFindst = If(If(AnnFindst = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)

        ' AnnFindst is "1" when no record matched, so the flag is inverted into AnnallFannst.
        If AnnFindst = "0" Then
            AnnallFannst = True
        Else
            AnnallFannst = False
        End If

        '  Kanna svo hvort að viðkomandi viðskipta-vinur sé í Sími.- aðalskrá


        SimiFindst = "0"
        Dim keyAM0011P = CType(AM0011P, AM0011P_f).KeyAM0011P1
        keyAM0011P.ATSKEN = Globals.xgblVinnuKtala
        keyAM0011P.KeyPartCount = 1
        ' This is the same pattern on AM0011P, keyed by ATSKEN. Each grid row therefore costs two
        ' keyed reads in addition to the sequential one.
        AM0011P.ChainKey("*FILE", CType(AM0011P, AM0011P_f).KeyAM0011P1, False)
        SimiFindst = If(If(SimiFindst = "0", Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)

        If SimiFindst = "0" Then
            SimiFannst = True
        Else
            SimiFannst = False
        End If

    End Sub

    Private Sub IOKENN_KeyDown_1(sender As Object, e As KeyEventArgs) Handles IOKENN.KeyDown
        ' On every key press, IOKENN is highlighted and the other two boxes are blanked, so only
        ' one search criterion is ever filled in.
        IOKENN.BackColor = Color.LemonChiffon
        IONAFN.BackColor = Color.White
        IONAFN.Text = ""
        IOHEIMA.BackColor = Color.White
        IOHEIMA.Text = ""
        '         Byrja hér á lestri þegar að aðgerð 01 er skynjuð
        If HelperFunctions.CompareStrings(e.KeyCode.ToString(), Keys.Return.ToString()) = 0 Then
            Kennchk = 0
            ' The trimmed text is merged from the right into a signed 10-digit number, giving the
            ' numeric value of what was typed.
            Kennchk = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(IOKENN.Text.Trim()), MemUnit.DecimalToMemUnitsSigned(Kennchk, 10, 0)), 10, 0)
            ' A search starts only when the typed value is nonzero; otherwise Enter does nothing
            ' beyond the recoloring above.
            If Kennchk <> 0 Then
                ' TESTKTAL is one character wide, so the left merge keeps only the first typed
                ' character. The chain below tests whether that character is "0".
                TESTKTAL = MemUnit.MergeLeft(IOKENN.Text.Trim(), TESTKTAL)
                '  KÖNNUN Á KENNITÖLUNI 
                If Kennchk <= 9 Then
                    ' Scaling appends zeros so that the typed digits fill the leading positions of
                    ' a ten-digit value, and a leading "0" counts as one digit. "0101" gives 101 *
                    ' 1000000 = 101000000, which is 0101000000. "1201" gives 1201 * 1000000 =
                    ' 1201000000. A value of 1 to 9 is multiplied by 100000000 whatever its first
                    ' character.
                    Kennchk = Kennchk * 100000000
                Else
                    If Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                        Kennchk = Kennchk * 10000000
                    Else
                        If Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                            Kennchk = Kennchk * 100000000
                        Else
                            If Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                Kennchk = Kennchk * 1000000
                            Else
                                If Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                    Kennchk = Kennchk * 10000000
                                Else
                                    If Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                        Kennchk = Kennchk * 100000
                                    Else
                                        If Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                            Kennchk = Kennchk * 1000000
                                        Else
                                            If Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                                Kennchk = Kennchk * 10000
                                            Else
                                                If Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                                    Kennchk = Kennchk * 100000
                                                Else
                                                    If Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                                        Kennchk = Kennchk * 1000
                                                    Else
                                                        If Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                                            Kennchk = Kennchk * 10000
                                                        Else
                                                            If Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                                                Kennchk = Kennchk * 100
                                                            Else
                                                                If Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                                                    Kennchk = Kennchk * 1000
                                                                Else
                                                                    If Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                                                                        Kennchk = Kennchk * 10
                                                                    Else
                                                                        If Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                                                            Kennchk = Kennchk * 100
                                                                        Else
                                                                            ' A nine-digit value typed with a leading "0", or
                                                                            ' any ten-digit value, matches no branch and stays
                                                                            ' as typed.
                                                                            If Kennchk <= 999999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                                                                                Kennchk = Kennchk * 10
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' Identifier mode is set before the click, so the search and the next
                ' MemFileH1Load use AM0020P.
                PhoneEntry = "1"
                NameEntry = "0"
                AddressEntry = "0"

                If HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 Then
                    btnLeita.PerformClick()
                    ' Setting Handled and SuppressKeyPress stops the Enter key from reaching the
                    ' text box after the search has run.
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like IOKENN_KeyDown_1 for names: every key recolors the boxes and clears the others,
    ''' and Enter with text sets name mode and clicks btnLeita.
    ''' </summary>
    Private Sub IONAFN_KeyDown_1(sender As Object, e As KeyEventArgs) Handles IONAFN.KeyDown
        IOKENN.BackColor = Color.White
        IOKENN.Text = ""
        IONAFN.BackColor = Color.LemonChiffon
        IOHEIMA.BackColor = Color.White
        IOHEIMA.Text = ""
        If HelperFunctions.CompareStrings(e.KeyCode.ToString(), Keys.Return.ToString()) = 0 Then
            If HelperFunctions.CompareStrings(IONAFN.Text, " ") <> 0 Then
                ' Typing "ekkert" blanks NafnUt to 31 spaces and skips both NafnInn and Rodun, so
                ' NafnInn keeps its previous value.
                If HelperFunctions.CompareStrings(IONAFN.Text, "ekkert") = 0 Then
                    NafnUt = "                               "
                Else
                    ' The trimmed name is fitted to 31 characters before Rodun is called.
                    NafnInn = FixedString.AdjustRightLength(IONAFN.Text.Trim(), 31)
                    Rodun()
                End If

                ' Name mode makes the next load read AM0024L and put focus on IONAFN.
                PhoneEntry = "0"
                NameEntry = "1"
                AddressEntry = "0"
                btnLeita.PerformClick()
                e.Handled = True
                e.SuppressKeyPress = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' This is the address counterpart: Enter with a non-blank address sets address mode and clicks
    ''' btnLeita.
    ''' </summary>
    Private Sub IOHEIMA_KeyDown_1(sender As Object, e As KeyEventArgs) Handles IOHEIMA.KeyDown
        IOKENN.BackColor = Color.White
        IOKENN.Text = ""
        IONAFN.BackColor = Color.White
        IONAFN.Text = ""
        IOHEIMA.BackColor = Color.LemonChiffon
        If HelperFunctions.CompareStrings(e.KeyCode.ToString(), Keys.Return.ToString()) = 0 AndAlso HelperFunctions.CompareStrings(IOHEIMA.Text, " ") <> 0 Then
            ' The text is fitted to 21 characters, and only a result other than 21 spaces starts a
            ' search.
            Heimchk = FixedString.AdjustRightLength(IOHEIMA.Text, 21)
            If HelperFunctions.CompareStrings(Heimchk, "                     ") <> 0 Then
                ' "ekkert" is turned into 21 spaces after the blank check, so it still leads to a
                ' search, with an empty address.
                If HelperFunctions.CompareStrings(Heimchk, "ekkert") = 0 Then
                    Heimchk = "                     "

                End If

                ' Address mode makes the next load read AM0023L and put focus on IOHEIMA.
                PhoneEntry = "0"
                NameEntry = "0"
                AddressEntry = "1"
                btnLeita.PerformClick()
                e.Handled = True
                e.SuppressKeyPress = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the identifier when focus leaves IOKENN. Non-digit input brings up an error and
    ''' returns focus. Otherwise the value is scaled as in IOKENN_KeyDown_1 and identifier mode is
    ''' set, without starting a search.
    ''' </summary>
    Private Sub IOKENN_LostFocus_1(sender As Object, e As EventArgs) Handles IOKENN.LostFocus
        Dim TestKennitala As String = " "
        '-----Skoðum hvort að bara séu tölustafir í kennitölusvæðinu .....
        wBokstafurIKennitolu = False
        ' wBokstafurIKennitolu is reset first and the digit check runs only for non-blank text, so
        ' an empty box never shows the error.
        If HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 Then
            AthugaTolurIKennitolu()
        End If
        ' Convert.ToInt32(True) is 1, so the string comparison with "1" holds exactly when the
        ' digit check has set the flag.
        If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurIKennitolu)), Convert.ToString("1"c)) = 0 Then
            MessageBox.Show(Me, "Bara mega vera tölustafir í kennitölusvæðinu", "Ekki bara tölustafir í kennitölusvæði", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            IOKENN.Focus()
            IOKENN.SelectAll()
        Else
            '  KÖNNUN Á KENNITÖLUNI 
            Kennchk = 0
            ' The scaling here matches IOKENN_KeyDown_1 case for case, but the first character
            ' goes into the local TestKennitala. Any change to the digit rules has to be made in
            ' both handlers.
            Kennchk = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(IOKENN.Text.Trim()), MemUnit.DecimalToMemUnitsSigned(Kennchk, 10, 0)), 10, 0)
            If Kennchk <> 0 Then
                TestKennitala = MemUnit.MergeLeft(IOKENN.Text.Trim(), TestKennitala)
                If Kennchk <= 9 Then
                    Kennchk = Kennchk * 100000000
                Else
                    If Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                        Kennchk = Kennchk * 10000000
                    Else
                        If Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                            Kennchk = Kennchk * 100000000
                        Else
                            If Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                Kennchk = Kennchk * 1000000
                            Else
                                If Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                    Kennchk = Kennchk * 10000000
                                Else
                                    If Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                        Kennchk = Kennchk * 100000
                                    Else
                                        If Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                            Kennchk = Kennchk * 1000000
                                        Else
                                            If Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                                Kennchk = Kennchk * 10000
                                            Else
                                                If Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                                    Kennchk = Kennchk * 100000
                                                Else
                                                    If Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                                        Kennchk = Kennchk * 1000
                                                    Else
                                                        If Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                                            Kennchk = Kennchk * 10000
                                                        Else
                                                            If Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                                                Kennchk = Kennchk * 100
                                                            Else
                                                                If Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                                                    Kennchk = Kennchk * 1000
                                                                Else
                                                                    If Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") = 0 Then
                                                                        Kennchk = Kennchk * 10
                                                                    Else
                                                                        If Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                                                            Kennchk = Kennchk * 100
                                                                        Else
                                                                            If Kennchk <= 999999999 AndAlso HelperFunctions.CompareStrings(TestKennitala, "0") <> 0 Then
                                                                                Kennchk = Kennchk * 10
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' Til að hægt verði að lesa kennitöluna ef maður tabar.....
                PhoneEntry = "1"
                ' The mode flags are set only when Kennchk is nonzero; a blank or zero entry
                ' leaves the current mode as it is.
                NameEntry = "0"
                AddressEntry = "0"
            End If
        End If
    End Sub

End Class
End Namespace
