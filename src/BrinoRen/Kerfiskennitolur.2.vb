' A Windows Forms lookup screen that lists records from AM0540P through its logical views AM0541L
' and AM0542L, 40 rows at a time, in a grid bound to the memory file MemFileU1. On load it first
' scans AM0018P for a "KERF" record, and leaves early through btnBuid if there is none. It then
' opens the three files and positions each at its lowest key. The flags agi, agk and agl pick the
' single file that Fletta seeks and MemFile1Load reads. The search boxes set those flags and the
' search key (KennchkC or NafnUt) before btnLeita runs Fletta, which clears and reloads the memory
' file. MemFile1svaedi builds each row from the current record, and AnnSimi adds two "found" marks
' from keyed lookups in AM0008P and AM0011P.
Imports ASNA.DataGate.Common
Imports ASNA.VisualRPG.Runtime
Imports ASNA.VisualRPG.Runtime.HelperFunctions
Imports ASNA.VisualRPG.Runtime.MemUnit
Imports Microsoft.Win32
Imports System.Threading

Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the designer's component container only on an explicit Dispose, not when
        ' finalizing; the base class then disposes the form itself.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The array c and the handlers must be ready before InitializeComponent builds the controls,
    ''' so Load, FormClosing and MouseHover are wired first.
    ''' </summary>
    Sub New()
        MyBase.New()

        Dim Nr As Integer
        ' Fills c(0) to c(99) with the character "0"; c is later passed to AM0018P.ReadSeq and
        ' written with each memory-file row.
        For Nr = 0 To 99
            c(Nr) = "0"c
        Next

        AddHandler Load, AddressOf Form1_Load
        AddHandler FormClosing, AddressOf Form1_FormClosing
        AddHandler MouseHover, AddressOf Form2_MouseHover

        et()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        BakColorGrar.BackColor = Color.LightGray
        BakcolorHvitur.BackColor = Color.White
        BakcolorBlar.BackColor = Color.LightBlue

        Me.Font = SystemFonts.IconTitleFont
        ' SystemEvents is a static event source, so this subscription would keep the form
        ' reachable; Form1_FormClosing removes it.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged

    End Sub

#End Region



    ''' <summary>
    ''' Checks that data exists, opens and positions the three lookup files, and then loads the
    ''' first page in AthuKerfi order (agi = "1").
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CenterToScreen()

        dataGrid1.BackgroundColor = Color.White
        dataGrid1.RowHeadersVisible = False
        ' The timer interval comes from a shared setting and is converted to whole milliseconds.
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)

        'Timer starts functioning
        timer1.Start()

        'Athuga hvort gögn séu í Kerfiskennitöluskrá
        With TryCast(AM0018P, AM0018P_f).KeyAM0018P1
            ' The seek uses a one-part key with AMARTAL 9999, so the sequential reads below start
            ' from that key.
            .AMARTAL = 9999
            .KeyPartCount = 1
        End With
        AM0018P.Seek("*FILE", TryCast(AM0018P, AM0018P_f).KeyAM0018P1, 47)

        agg = "0"c
        AM0018P.ReadSeq("*FILE", True, False, c(53))

        ' Because agg was just reset to "0", this yields "1" exactly when the runtime's "%eof"
        ' thread data slot reports end of file; the same pattern is used after every sequential
        ' read here.
        agg = If(If(agg = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

        ' Reads forward until a record whose trimmed AMSKRA is "KERF" is found, then shows its
        ' AMDAGSC in the title; at end of file AMSKRA still holds the last record read.
        Do While agg = "0"c
            If CompareStrings(AMSKRA.Trim(), "KERF") = 0 Then
                Me.Text = "Kerfiskennitöluskrá     Gögn síðast uppfærð: " & AMDAGSC
                Exit Do
            End If

            agg = "0"c
            AM0018P.ReadSeq("*FILE", True, False, c(53))
            agg = If(If(agg = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

        Loop

        'Skilaboð til notanda ef engin gögn eru til hjá viðskiptavini
        If CompareStrings(AMSKRA.Trim(), "KERF") <> 0 Then
            ' No "KERF" record was reached, so the user is told that there is no data.
            MessageBox.Show(Me, "Hafið samband við þjónustuaðila Þjóðarsýnar ef þið viljið fá gögn í Kerfiskennitöluskrá !", _
                            "ATH - Engin gögn eru í Kerfiskennitöluskrá hjá ykkur", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' Triggers btnBuid's click handler and then leaves Load, so the files are neither
            ' opened nor positioned and the grid is never filled.
            btnBuid.PerformClick()
            Exit Sub
        End If


        '      Athuga hvort skrár séu opnar

        If Not AM0540P.IsOpen Then
            ' Each file is opened read-only only if it is not already open, so a reload does not
            ' reopen it.
            AM0540P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        End If

        If Not AM0541L.IsOpen Then
            AM0541L.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        End If

        If Not AM0542L.IsOpen Then
            AM0542L.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        End If

        'AthuKerfi
        With TryCast(AM0540P, AM0540P_f).KeyAM0540P1
            ' A key made entirely of Chr(0) sorts below any real key, so the seek puts each file
            ' at its first record; each key length (10, 31, 10) matches its field.
            .ATKERFI = "".PadLeft(10, Chr(0))
            .KeyPartCount = 1
        End With
        AM0540P.Seek("*FILE", TryCast(AM0540P, AM0540P_f).KeyAM0540P1, 47)

        'AthuNafn
        With TryCast(AM0541L, AM0541L_f).KeyAM0540P1
            .ATRANA = "".PadLeft(31, Chr(0))
            .KeyPartCount = 1
        End With
        AM0541L.Seek("*FILE", TryCast(AM0541L, AM0541L_f).KeyAM0540P1, 47)

        'AthuKennit
        With TryCast(AM0542L, AM0542L_f).KeyAM0540P1
            .ATKTALA = "".PadLeft(10, Chr(0))
            .KeyPartCount = 1
        End With
        AM0542L.Seek("*FILE", TryCast(AM0542L, AM0542L_f).KeyAM0540P1, 47)

        '      Í grunninn kemur leit að KERFISKENNITALA

        'AthuKerfi = '1'
        agi = "1"c

        ' FyllaSimaTeg runs before the first load. wFyrstaTjekk is set to False between clearing
        ' and loading the memory file.
        FyllaSimaTeg()

        MemFile1Clear()
        wFyrstaTjekk = False
        MemFile1Load()


    End Sub

    Private Sub SystemEvents_UserPreferenceChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' React to change in system Window Dialog Font.
        If e.Category = UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' Make sure that we don't get notified
        ' after we are disposed.
        RemoveHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
    End Sub

    ''' <summary>
    ''' Resets the row counter and its copy xRRN1 to 0 before the memory file's data set is emptied,
    ''' so the next load numbers rows from 1.
    ''' </summary>
    Private Sub MemFile1Clear()

        DataGrid1RRN = 0
        xRRN1 = DataGrid1RRN

        MemFileU1.DataSet.Clear()

    End Sub

    ''' <summary>
    ''' Reads up to 40 records from whichever file agi, agk or agl selects (checked in that order)
    ''' and writes one memory-file row for each. It then binds the grid and focuses the matching
    ''' search box. The caller must have positioned that file first, either in Load or in Fletta.
    ''' </summary>
    Private Sub MemFile1Load()
        Dim teljari As Decimal = 0

        Bar.Visible = True
        ' The maximum of 40 matches the page cap in the loop, so the bar is full when a complete
        ' page has been read.
        Bar.Maximum = 40
        Bar.Minimum = 0
        Bar.Value = 0
        Bar.Step = 1

        ' Priming read; if the file is already at end, agj becomes "1" and no rows are written.
        If agi = "1"c Then  'AM0540P
            agj = "0"c

            AM0540P.ReadSeq("*FILE", False, False)
            agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

        ElseIf agk = "1"c Then  'AM0542L
            agj = "0"c
            AM0542L.ReadSeq("*FILE", False, False)
            agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

        ElseIf agl = "1"c Then  'AM0541L
            agj = "0"c
            AM0541L.ReadSeq("*FILE", False, False)
            agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        End If


        NuMaLeita = False
        ' The loop stops at end of file or after 40 rows. For example, if 25 records remain, 25
        ' rows are written and agj ends as "1".
        Do While agj = "0"c And teljari < 40

            ' The row number is recalculated at 5 digits and 0 decimals on each pass; xRRN1
            ' mirrors it.
            DataGrid1RRN = FixedDecimal.Truncate(DataGrid1RRN + 1, 5, 0, False)
            xRRN1 = DataGrid1RRN
            Bar.PerformStep()


            MemFile1svaedi()

            'Write My Mem-File
            MemFileU1.Write("MemFile1Fmt", c)

            ' The counter is raised after the write, so the check below sees the count that
            ' includes this row.
            teljari = FixedDecimal.Truncate(teljari + 1, 5, 0, False)

            ' agj is always "0" inside the loop, so this reads ahead while fewer than 40 rows are
            ' written; after the 40th row no further record is read.
            If teljari < 40 Or agj = "1"c Then

                If agi = "1"c Then  'AM0540P
                    agj = "0"c
                    AM0540P.ReadSeq("*FILE", False, False)
                    agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

                ElseIf agk = "1"c Then  'AM0542L
                    agj = "0"c
                    AM0542L.ReadSeq("*FILE", False, False)
                    agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)

                ElseIf agl = "1"c Then  'AM0541L
                    agj = "0"c
                    AM0541L.ReadSeq("*FILE", False, False)
                    agj = If(If(agj = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                End If

            End If

        Loop

        ' The grid is bound only after all rows are written, and NuMaLeita stays False for the
        ' whole load.
        dataGrid1.DataSource = MemFileU1.DataSet.Tables(0)

        NuMaLeita = True

        ' Focus goes to the box of the active search order, with its text selected so the next
        ' typing replaces it.
        If agi = "1"c Then
            'AthuKerfi leit
            IOKERFI.Focus()
            IOKERFI.SelectAll()

        ElseIf agk = "1"c Then
            'AthuKenni Leit
            IOKENN.Focus()
            IOKENN.SelectAll()

        ElseIf agl = "1"c Then
            'AthuNafn
            IONAFN.Focus()
            IONAFN.SelectAll()

        End If


        Bar.Visible = False

    End Sub


    ''' <summary>
    ''' Builds one memory-file row from the current AM0540P record. It first blanks every x-field to
    ''' its fixed width and then copies or formats each source field. Finally it computes the age
    ''' and the two "found" marks.
    ''' </summary>
    Private Sub MemFile1svaedi()

        xATKERFI = "          "
        xATKERFIStrik = "           "
        xATKTALAstrik = "           "
        xATKTALA = "          "

        xATFYRRK = "          "

        xATNAFN = "                               "

        xATFDAGS = "        "

        xATSKSV = "    "


        xATHEIM = "                     "
        xATPONR = "   "
        xATPOFA = "                     "

        xATAldur = 0

        xSimi = False
        xAnnall = False

        '*>>> Breyta kerfiskennitölu strax úr Char yfir í DecSvæði ...

        Dim xgblVinnuKtala As Decimal = 0

        ' Converts the character field ATKERFI to a 10-digit, zero-decimal number, which AnnSimi
        ' uses as its lookup key through Globals.xgblVinnuKtala.
        xgblVinnuKtala = MemUnitsToDecimal(
            MergeRight(
                CharToMemUnitsSigned(ATKERFI),
                DecimalToMemUnitsSigned(xgblVinnuKtala, 10, 0)
        ), 10, 0)
        Globals.xgblVinnuKtala = xgblVinnuKtala

        xATKERFI = MergeRight(ATKERFI, xATKERFI)

        ' Inserts a dash after the sixth character in an 11-character field; for example,
        ' "1234567890" becomes "123456-7890".
        xATKERFIStrik = FixedString.AdjustRightLength(DoBuiltInSubSt(xATKERFI, 1, 6) & "-" & DoBuiltInSubSt(xATKERFI, 7, 4), 11)

        '      Kennitala er færð í Kennitölumemfile  xATKTALA

        If CompareStrings(ATKTALA, "          ") = 0 Then
            ' A blank ATKTALA stays blank in both forms, which prevents a lone "-" from appearing
            ' in the grid.
            xATKTALA = "          "
            xATKTALAstrik = "           "
        Else
            xATKTALA = MergeRight(ATKTALA, xATKTALA)
            xATKTALAstrik = FixedString.AdjustRightLength(DoBuiltInSubSt(xATKTALA, 1, 6) & "-" & DoBuiltInSubSt(xATKTALA, 7, 4), 11)
        End If


        '      Fyrri rekstrar nr. færð í xATFYRRK

        If CompareStrings(ATFYRRK, "          ") = 0 Then
            xATFYRRK = "          "
        Else
            xATFYRRK = ATFYRRK
        End If

        '      Fyrsti dagur færður í  xATFDAGS
        xATFDAGS = ATFDAGS

        xATNAFN = ATNAFN

        '      Sjúkrasjóður færður í  xATSKSV

        xATSKSV = ATSVSK

        '      Lögheimili fært í  xATHEIM

        xATHEIM = ATHEIM

        '      Póstnúmer

        If ATPONR = 0 Then
            xATPONR = "   "
        Else
            ' A postal number of 0 is shown as blank; any other value is placed as 3 digits at the
            ' right of xATPONR.
            xATPONR = MergeRight(DecimalToMemUnits(ATPONR, 3, 0), xATPONR)
        End If

        '      Reikna aldur
        wCharFart = "    "
        ' Takes characters 5 to 8 of the 8-character xATFDAGS; for example, "01022003" gives
        ' "2003", which then becomes 2003 in wDecFart and Globals.xgblFart.
        wCharFart = FixedString.AdjustRightLength(DoBuiltInSubSt(xATFDAGS, 5, 4), 4)

        wDecFart = MemUnitsToDecimal(MergeRight(CharToMemUnitsSigned(wCharFart), DecimalToMemUnitsSigned(wDecFart, 4, 0)), 4, 0)

        Globals.xgblFart = wDecFart

        ' Gamall is called after Globals.xgblFart is set, and its result Aldur becomes the row's
        ' age.
        Gamall()
        xATAldur = Aldur

        ' AnnSimi reads Globals.xgblVinnuKtala, so it must run after that value is set above.
        AnnSimi()

        xAnnall = AnnallFannst
        xSimi = SimiFannst

    End Sub


    ''' <summary>
    ''' Sets AnnallFannst when AM0008P has a record keyed by the current number and SimiFannst when
    ''' AM0011P has one, using each chain's "%notfound" slot.
    ''' </summary>
    Private Sub AnnSimi()

        '      Athuga nánar Annáll

        agm = "0"c
        With TryCast(AM0008P, AM0008P_f).KeyAM0008P1
            .AMKENN = Globals.xgblVinnuKtala
            .KeyPartCount = 1
        End With
        AM0008P.ChainKey("*FILE", TryCast(AM0008P, AM0008P_f).KeyAM0008P1, False)
        ' As with the end-of-file checks, agm becomes "1" only when "%notfound" is true, so
        ' AnnallFannst is True exactly when the chain found a record.
        agm = If(If(agm = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)

        If agm = "0"c Then
            AnnallFannst = True
        Else
            AnnallFannst = False
        End If

        '       Athuga AM0011P

        agn = "0"c
        With TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblVinnuKtala
            .KeyPartCount = 1
        End With
        ' This is the same test against AM0011P on its key ATSKEN, giving SimiFannst.
        AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False)
        agn = If(If(agn = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)

        If agn = "0"c Then
            SimiFannst = True
        Else
            SimiFannst = False
        End If

    End Sub


    ''' <summary>
    ''' Any key highlights this box, blanks and whitens the other two, and makes this box the only
    ''' search field with text. Enter sets the key and the AthuKerfi order and then starts the
    ''' search.
    ''' </summary>
    Private Sub IOKERFI_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IOKERFI.KeyDown

        '                Leitar strengir eru hér

        IOKERFI.BackColor = Color.LemonChiffon
        IOKENN.BackColor = Color.White
        IONAFN.BackColor = Color.White

        IONAFN.Text = ""
        IOKENN.Text = ""

        ' The key is matched by comparing the names of the key codes, so only Enter starts a
        ' search.
        If CompareStrings(e.KeyCode.ToString(), Keys.Enter.ToString()) = 0 Then

            KennchkC = "          "
            ' The trimmed input is stored as a 10-character key, the width of ATKERFI.
            KennchkC = FixedString.AdjustRightLength(IOKERFI.Text.Trim(), 10)

            agi = "1"c
            agk = "0"c
            agl = "0"c

            ' The search runs only when the text does not compare equal to a single blank. Marking
            ' the key handled stops Enter from being processed further.
            If CompareStrings(IOKERFI.Text, " ") <> 0 Then
                btnLeita.PerformClick()

                e.Handled = True
                e.SuppressKeyPress = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Works like the AthuKerfi box, but sets agk and so searches AM0542L by ATKTALA.
    ''' </summary>
    Private Sub IOKENN_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IOKENN.KeyDown

        '                Leitar strengir eru hér

        IOKERFI.BackColor = Color.White
        IOKENN.BackColor = Color.LemonChiffon
        IONAFN.BackColor = Color.White

        IOKERFI.Text = ""
        IONAFN.Text = ""


        If CompareStrings(e.KeyCode.ToString(), Keys.Enter.ToString()) = 0 Then

            KennchkC = "          "
            KennchkC = FixedString.AdjustRightLength(IOKENN.Text.Trim(), 10)

            agi = "0"c
            agk = "1"c
            agl = "0"c

            If CompareStrings(IOKENN.Text, " ") <> 0 Then
                btnLeita.PerformClick()

                e.Handled = True
                e.SuppressKeyPress = True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Works like the other boxes, but builds NafnUt from the name before the search. The word
    ''' "ekkert" gives a key of 31 blanks; any other text is translated by Rodun.
    ''' </summary>
    Private Sub IONAFN_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IONAFN.KeyDown

        '                Leitar strengir eru hér

        IOKERFI.BackColor = Color.White
        IOKENN.BackColor = Color.White
        IOKENN.Text = ""
        IOKERFI.Text = ""
        IONAFN.BackColor = Color.LemonChiffon

        If CompareStrings(e.KeyCode.ToString(), Keys.Enter.ToString()) = 0 And CompareStrings(IONAFN.Text, " ") <> 0 Then

            If CompareStrings(IONAFN.Text, " ") <> 0 Then

                ' The inner test repeats the blank check already made in the outer condition.
                If CompareStrings(IONAFN.Text, "ekkert") = 0 Then
                    NafnUt = "                               "
                Else

                    NafnInn = FixedString.AdjustRightLength(IONAFN.Text.Trim(), 31)
                    Rodun()

                End If

                agi = "0"c
                agk = "0"c
                agl = "1"c

                btnLeita.PerformClick()

                e.Handled = True
                e.SuppressKeyPress = True

            End If

        End If
    End Sub


    ''' <summary>
    ''' Rejects non-digits before the value is used as a key. The digit check runs only for
    ''' non-blank text, because wBokstafurIKennitolu is reset first.
    ''' </summary>
    Private Sub IOKERFI_LostFocus_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOKERFI.LostFocus

        '                Leitar strengir eru hér

        'Aðeins talnafærsla í Kerfiskennitölu!
        wBokstafurIKennitolu = False
        If CompareStrings(IOKERFI.Text, " ") <> 0 Then AthugaTolurIKerfiskennitolu()

        ' The flag is compared as text: True converts to 1, then to "1", which equals "1"c, so
        ' this branch runs exactly when the flag is True.
        If CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurIKennitolu)), Convert.ToString("1"c)) = 0 Then

            MessageBox.Show(Me, "Bara mega vera tölustafir í kerfiskennitölusvæðinu",
                            "Ekki bara tölustafir í kerfiskennitölusvæði", MessageBoxButtons.OK,
                            MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
            ' Focus is returned to the box and Exit Sub skips the key and flag updates, so the
            ' previous search setup stays in place.
            IOKERFI.Focus()
            IOKERFI.SelectAll()

            Exit Sub
        End If


        ' This sets up the same key and flags as pressing Enter, so clicking btnLeita after
        ' leaving the box searches by this value.
        KennchkC = "          "
        KennchkC = FixedString.AdjustRightLength(IOKERFI.Text.Trim(), 10)

        agi = "1"c
        agk = "0"c
        agl = "0"c

    End Sub

    ''' <summary>
    ''' Mirrors the kerfiskennitala check, but for IOKENN, the AthugaTolurIKennitolu check and the
    ''' agk order.
    ''' </summary>
    Private Sub IOKENN_LostFocus_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOKENN.LostFocus

        '                Leitar strengir eru hér

        'Aðeins talnafærsla í Kennitölu !
        wBokstafurIKennitolu = False
        If CompareStrings(IOKENN.Text, " ") <> 0 Then AthugaTolurIKennitolu()

        If CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurIKennitolu)), Convert.ToString("1"c)) = 0 Then

            MessageBox.Show(Me, "Bara mega vera tölustafir í kennitölusvæðinu",
                            "Ekki bara tölustafir í kennitölusvæði", MessageBoxButtons.OK,
                            MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)

            IOKENN.Focus()
            IOKENN.SelectAll()

            Exit Sub
        End If


        KennchkC = "          "
        KennchkC = FixedString.AdjustRightLength(IOKENN.Text.Trim(), 10)

        agi = "0"c
        agk = "1"c
        agl = "0"c

    End Sub


    ''' <summary>
    ''' Sets the name key and the AthuNafn order on leaving the box, but only when it holds
    ''' non-blank text.
    ''' </summary>
    Private Sub IONafn_LostFocus_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IONAFN.LostFocus

        '                Leitar strengir eru hér

        If CompareStrings(IONAFN.Text, " ") <> 0 Then

            If CompareStrings(IONAFN.Text, "ekkert") = 0 Then
                NafnUt = "                               "
            Else

                NafnInn = FixedString.AdjustRightLength(IONAFN.Text.Trim(), 31)

                Rodun()

            End If

            agi = "0"c
            agk = "0"c
            agl = "1"c

        End If

    End Sub


    ''' <summary>
    ''' Positions the file chosen by the flags at the search key and reloads the memory file from
    ''' there. Exactly one of agi, agk and agl is expected to be "1"; if none is, no seek is made.
    ''' </summary>
    Private Sub Fletta()

        Me.Cursor = Cursors.WaitCursor
        ' UpDateTimer runs before every search.
        UpDateTimer()

        If agi = "1"c Then
            'AthuKERFI
            With TryCast(AM0540P, AM0540P_f).KeyAM0540P1
                .ATKERFI = KennchkC
                .KeyPartCount = 1
            End With
            AM0540P.Seek("*FILE", TryCast(AM0540P, AM0540P_f).KeyAM0540P1, 47)

        ElseIf agk = "1"c Then
            'AthuKennitOLUR
            With TryCast(AM0542L, AM0542L_f).KeyAM0540P1
                .ATKTALA = KennchkC
                .KeyPartCount = 1
            End With
            AM0542L.Seek("*FILE", TryCast(AM0542L, AM0542L_f).KeyAM0540P1, 47)

        ElseIf agl = "1"c Then

            ' Places "00000" in the rightmost 5 positions of NafnUt before it is used as the
            ' ATRANA key.
            NafnUt = MergeRight("00000", NafnUt)

            'AthuNafn
            With TryCast(AM0541L, AM0541L_f).KeyAM0540P1
                .ATRANA = NafnUt
                .KeyPartCount = 1
            End With
            AM0541L.Seek("*FILE", TryCast(AM0541L, AM0541L_f).KeyAM0540P1, 47)

        End If

        ' The memory file is emptied before the reload, so the grid shows only rows read from the
        ' new position.
        MemFile1Clear()
        MemFile1Load()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Requires at least one non-blank search box. It then reloads the page and shows the first
    ''' tab, and opens the single record when the first row matches the typed number exactly.
    ''' </summary>
    Private Sub btnLeita_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeita.Click

        '       Tjekka hvort einhverju sé klakkað inn í leitarreitnum

        If CompareStrings(IOKERFI.Text, " ") = 0 And CompareStrings(IOKENN.Text, " ") = 0 And CompareStrings(IONAFN.Text, " ") = 0 Then

            MessageBox.Show(Me, "Setja þarf inn kerfiskennitölu, kennitölu eða nafn",
                            "Vantar í leitarsvæðin", MessageBoxButtons.OK,
                            MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        Else

            ' NuMaLeita is kept False while the page is reloaded and set back to True afterwards.
            wTeljaskroll = 0
            NuMaLeita = False

            Fletta()
            ' Reads memory-file row 1 back, so the comparison below is made against the first row
            ' found, not the last one loaded.
            MemFileU1.ChainRRN("*FILE", 1, False)

            Globals.xgblDalkur = 0
            tabControl1.SelectedIndex = 0

            NuMaLeita = True

            ' An exact match on either number opens that record through NaiAdila; a name search,
            ' or a number with no exact match, clears the single-record view through HreinsaEinst.
            If CompareStrings(IOKENN.Text, xATKTALA) = 0 OrElse CompareStrings(IOKERFI.Text, xATKERFI) = 0 Then

                NaiAdila()

            Else
                'Hreinsa Einstakling
                HreinsaEinst()

            End If

        End If

    End Sub


    ''' <summary>
    ''' Translates the name through paired tables: each character of the LIN lines is mapped to the
    ''' character at the same position in the LUT lines, and the result is fitted to 31 characters
    ''' in NafnUt.
    ''' </summary>
    Private Sub Rodun()

        '*      Forrit til að breyta stórum bókstöfum og litlum

        LIN01 = "                                                  "
        ' Each LIN line must keep the same length and character positions as its LUT partner,
        ' because the translation pairs them by position.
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

        MILLIN()
        ' DoXlate replaces every character of NafnUt that appears in FRA with the character at the
        ' same position in TIL; characters not in FRA are left as they are.
        NafnUt = FixedString.AdjustRightLength(DoXlate(FRA.ToString(), TIL.ToString(), NafnUt, 1), 31)

    End Sub

End Class
End Namespace
