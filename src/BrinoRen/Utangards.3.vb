' Shows a list screen that reads person records from AM0040P, or from AM0041L in name order, into
' an in-memory file forty rows at a time and binds that file to a grid. Each row holds a
' hyphenated ID, name, municipality, address, postal code, an age derived from the ID, and two
' flags from lookups in AM0008P and AM0011P. Load sets the window title from AM0018P, positions
' both record files at their start and fills the first page. The character flags aio and aiq
' choose which file MemFile1Load reads, and the two search boxes set them before clicking
' btnLeita. After every file call, the end-of-file or not-found result is taken from the thread
' data slots "%eof" or "%notfound" into a one-character indicator.
Imports ASNA.DataGate
Imports ASNA.VisualRPG.Runtime
Imports ASNA.VisualRPG.Runtime.FixedDecimal

Imports System.Threading
Imports Microsoft.Win32

Namespace BrinoRen
Partial Public Class Utangards
#Region "Class Code"
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            ' Releases the designer's components only on an explicit Dispose, not during
            ' finalization.
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()
        MyBase.New()

        ' The indicators zp and zq and the zo array all start at "0" before aes() and the designer
        ' code run. ReDim 99 gives zo indexes 0 to 99, which is the 100 entries the loop fills,
        ' and zo is later passed to ReadSeq and MemFileU1.Write.
        zp = "0"c
        zq = "0"c
        ReDim zo(99)
        For i = 0 To 100 - 1
            zo(i) = "0"c
        Next

        aes()
        InitializeComponent()

        Me.BakColorGrar.BackColor = System.Drawing.Color.LightGray
        Me.BakcolorHvitur.BackColor = System.Drawing.Color.White
        Me.BakcolorBlar.BackColor = System.Drawing.Color.LightBlue
        Me.Font = SystemFonts.IconTitleFont
        ' SystemEvents is static, so this subscription keeps a reference to the form until
        ' FormClosing removes it.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
    End Sub

    ''' <summary>
    ''' Note - this corresponds to avrWin form's On Load event
    ''' in the form's Load event handler, we add whatever (window) code we place in the On Load event's "Code" tab.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        dataGrid1.BackgroundColor = Color.White
        dataGrid1.RowHeadersVisible = False
        ' The refresh interval comes from a global setting and is converted to Int32 because
        ' Timer.Interval takes milliseconds as an integer.
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Start()

        ' Positions AM0018P after AMARTAL key 9999 on a one-part key, so the scan below starts at
        ' the first record with a higher key.
        TryCast(AM0018P, AM0018P_f).KeyAM0018P1.AMARTAL = 9999
        TryCast(AM0018P, AM0018P_f).KeyAM0018P1.KeyPartCount = 1
        AM0018P.Seek("*FILE", TryCast(AM0018P, AM0018P_f).KeyAM0018P1, SeekOptions.SeekGreaterThan)

        aim = "0"c
        AM0018P.ReadSeq("*FILE", True, False, zo(53))

        ' aim was set to "0" just before, so the nested If reduces to "1" when the %eof slot holds
        ' true and "0" otherwise. Every indicator after a ReadSeq or ChainKey in this class
        ' follows the same pattern.
        aim = If(If(aim = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        Do While aim = "0"c
            ' The scan stops at the first record whose AMSKRA is "UTAN", and that record's AMDAGSC
            ' goes into the title. If end of file comes first, the title keeps its designer text.
            If HelperFunctions.CompareStrings(AMSKRA, "UTAN") = 0 Then
                Me.Text = "Utangarðsskrá einstaklinga      Gögn síðast uppfærð: " & AMDAGSC
                Exit Do
            End If
            aim = "0"c
            AM0018P.ReadSeq("*FILE", True, False, zo(53))
            aim = If(If(aim = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        Loop

        ' -9999999999 is the lowest signed 10-digit value, so seeking past it leaves the next
        ' sequential read on the file's first record.
        TryCast(AM0040P, AM0040P_f).KeyAM0040P1.ATKENN = -9999999999
        TryCast(AM0040P, AM0040P_f).KeyAM0040P1.KeyPartCount = 1
        AM0040P.Seek("*FILE", TryCast(AM0040P, AM0040P_f).KeyAM0040P1, SeekOptions.SeekGreaterThan)

        'Lesa skrána efir nafni til baka
        TryCast(AM0041L, AM0041L_f).KeyAM0040P1.ATRANA = "".PadLeft(31, Chr(0))
        TryCast(AM0041L, AM0041L_f).KeyAM0040P1.KeyPartCount = 1
        ' A key of 31 null characters sorts below any name, which places AM0041L before its first
        ' record.
        AM0041L.Seek("*FILE", TryCast(AM0041L, AM0041L_f).KeyAM0040P1, SeekOptions.SeekGreaterThan)

        ' Kennitala mode is the default, so the first page comes from AM0040P.
        aio = "1"c
        Call FyllaSimaTeg()
        Call MemFile1Clear()
        Call MemFile1Load()

    End Sub

    Private Sub SystemEvents_UserPreferenceChanged(sender As Object, e As UserPreferenceChangedEventArgs)
        If (e.Category = UserPreferenceCategory.Window) Then 'Category can be Color, Accessibility, Desktop...whatever
            ' Only window-metric changes refresh the font; other preference categories are
            ' ignored.
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Detaching here lets the closed form be released and stops font updates to a form that is
        ' gone.
        RemoveHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
    End Sub
#End Region

    Private Sub MemFile1Clear()
        ' Resets the row counter to 0, which MemFile1Load treats as an empty list. xRRN1 is kept
        ' equal to it.
        DataGrid1RRN = 0
        xRRN1 = DataGrid1RRN
        MemFileU1.DataSet.Clear()
    End Sub

    ''' <summary>
    ''' Reads forward from the current file position and never seeks, so a second call without a new
    ''' seek continues after the last record written by the first.
    ''' </summary>
    Private Sub MemFile1Load()
        Dim itmp As Decimal = 0
        Bar.Visible = True
        ' The bar has one step per row, up to the 40 rows a call can write.
        Bar.Maximum = 40
        Bar.Minimum = 0
        Bar.Value = 0
        Bar.Step = 1
        ' If neither aio nor aiq is "1", no read happens and aip keeps whatever value it had
        ' before.
        If aio = "1"c Then
            aip = "0"c
            AM0040P.ReadSeq("*FILE", False, False)
            aip = If(If(aip = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        ElseIf aiq = "1"c Then
            aip = "0"c
            AM0041L.ReadSeq("*FILE", False, False)
            aip = If(If(aip = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        End If
        ' End of file on the first read into an empty list means the file is empty, so a message
        ' is shown and the form is closed.
        If aip = "1"c AndAlso DataGrid1RRN = 0 Then
            MessageBox.Show(Me, "Hafið samband við Hugvirki ef þið viljið fá gögn í Utangarðsskrá !", "ATH - Engin gögn eru í Utangarðsskránni hjá ykkur", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Me.Close()
        End If

        NuMaLeita = False
        ' itmp counts rows written in this call. DataGrid1RRN counts rows since the last
        ' MemFile1Clear.
        Do While aip = "0"c AndAlso itmp < 40
            ' Each new row number is truncated to 5 digits with no decimals.
            DataGrid1RRN = FixedDecimal.Truncate(DataGrid1RRN + 1, 5, 0, False)
            xRRN1 = DataGrid1RRN
            Bar.PerformStep()
            ' Fills the x display fields from the record just read, before that record is written
            ' as a row.
            Call MemFile1svaedi()
            MemFileU1.Write("MemFile1Fmt", zo)
            itmp = FixedDecimal.Truncate(itmp + 1, 5, 0, False)
            ' Inside the loop aip is always "0", so this test is just itmp < 40. After the
            ' fortieth row no read is made, and the following record is left for the next call.
            ' With 95 records, the calls write rows 1–40, 41–80 and 81–95.
            If itmp < 40 OrElse aip = "1"c Then
                If aio = "1"c Then
                    aip = "0"c
                    AM0040P.ReadSeq("*FILE", False, False)
                    aip = If(If(aip = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                ElseIf aiq = "1"c Then
                    aip = "0"c
                    AM0041L.ReadSeq("*FILE", False, False)
                    aip = If(If(aip = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
                End If
            End If

        Loop
        ' Rebinding to table 0 makes the grid show every row written since the last clear.
        dataGrid1.DataSource = MemFileU1.DataSet.Tables(0)
        ' NuMaLeita is False only while rows are being loaded.
        NuMaLeita = True
        ' Focus goes back to the search box of the active mode, with its text selected for
        ' overtyping.
        If aio = "1"c Then
            IOKENN.Focus()
            IOKENN.SelectAll()
        ElseIf aiq = "1"c Then
            IONAFN.Focus()
            IONAFN.SelectAll()
        End If
        Bar.Visible = False
    End Sub

    ''' <summary>
    ''' Memory file 1 svaedi
    ''' </summary>
    Private Sub MemFile1svaedi()
        ' Every record starts from blank fixed-width fields (11, 10, 31, 21, 4, 3 and 21
        ' characters) and false flags.
        xATKENNstrik = "           "
        xATKENN = "          "
        xATNAFN = "                               "
        xATHEIM = "                     "
        xATSKSV = "    "
        xATPONR = "   "
        xATPOFA = "                     "
        xATAldur = 0
        xSimi = False
        xAnnall = False

        'KENNITALA sniðin
        Globals.xgblVinnuKtala = ATKENN
        ' ATKENN is turned into 10 digit characters. The hyphenated form is then digits 1–6, "-",
        ' digits 7–10. For example, 1234567890 becomes "123456-7890".
        xATKENN = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), xATKENN)
        xATKENNstrik = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(xATKENN, 1, 6) & "-" & HelperFunctions.DoBuiltInSubSt(xATKENN, 7, 4), 11)

        'NAFN
        xATNAFN = ATNAFN

        'SVEITARFÉLAG
        xATSKSV = ATSVSK

        'HEIMILISFANG
        xATHEIM = ATPOST


        'PÓSTNÚMER
        If ATPONR = 0 Then
            ' A zero postal code is shown blank instead of as digits.
            xATPONR = "   "
        Else
            xATPONR = ASNA.VisualRPG.Runtime.MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATPONR, 3, 0), xATPONR)
        End If

        'ALDUR

        wCharFart = "    "
        ' Digits 5–6 of the 10-digit ID go into the right half of the 4-character year. The 10th
        ' digit then supplies the left half: 8 gives "18", 9 gives "19" and 0 gives "20". For any
        ' other digit the left half stays blank. For example, 1234567890 gives "56" and then
        ' "2056".
        wCharKenn = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wCharKenn)
        wCharFart = MemUnit.MergeRight(HelperFunctions.DoBuiltInSubSt(wCharKenn, 5, 2), wCharFart)
        If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "8") = 0 Then
            wCharFart = MemUnit.MergeLeft("18", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "9") = 0 Then
            wCharFart = MemUnit.MergeLeft("19", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "0") = 0 Then
            wCharFart = MemUnit.MergeLeft("20", wCharFart)
        End If
        'Convert character fields to numeric
        wDecFart = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wCharFart), MemUnit.DecimalToMemUnitsSigned(wDecFart, 4, 0)), 4, 0)

        ' The year and the ID are left in globals before Gamall runs, and xATAldur takes Aldur
        ' after it.
        Globals.xgblFart = wDecFart
        Call Gamall() '11-01-2013
        xATAldur = Aldur

        'ATHUGAR HVORT KENNITAL ER Á ANNALL SKRÁNNI

        'Athugar hvort viðkemandi er á Simaskrá
        'Athugar hvort viðkemandi er á Annall skrá
        Call AnnSimi()
        ' The two flags come from the lookups AnnSimi makes with this record's ID.
        xAnnall = AnnallFannst
        xSimi = SimiFannst
    End Sub

    ''' <summary>
    ''' Looks up Globals.xgblVinnuKtala as a one-part key, first in AM0008P and then in AM0011P. A
    ''' found record sets AnnallFannst or SimiFannst to True, and a miss sets it to False.
    ''' </summary>
    Private Sub AnnSimi()
        air = "0"c
        TryCast(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblVinnuKtala
        TryCast(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
        AM0008P.ChainKey("*FILE", TryCast(AM0008P, AM0008P_f).KeyAM0008P1, False)
        ' air is "1" when the %notfound slot holds true, meaning no AM0008P record has this key.
        air = If(If(air = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)
        If air = "0"c Then
            AnnallFannst = True
        Else
            AnnallFannst = False
        End If

        ais = "0"c
        TryCast(AM0011P, AM0011P_f).KeyAM0011P1.ATSKEN = Globals.xgblVinnuKtala
        TryCast(AM0011P, AM0011P_f).KeyAM0011P1.KeyPartCount = 1
        AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False)
        ' The same not-found test as above, applied to AM0011P.
        ais = If(If(ais = "0"c, System.Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "1"c, "0"c)
        If ais = "0"c Then
            SimiFannst = True
        Else
            SimiFannst = False
        End If
    End Sub

    ''' <summary>
    ''' Landleitingarsvæðið =  Kennitala 
    ''' </summary>
    Private Sub IOKENN_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IOKENN.KeyDown
        ' Any key, not only Enter, marks the kennitala box as active and clears the name box.
        IOKENN.BackColor = Color.LemonChiffon
        IONAFN.BackColor = Color.White
        IONAFN.Text = ""

        'Aðeings hleypa fram approuðu gildi 

        If HelperFunctions.CompareStrings(e.KeyCode.ToString, Keys.Enter.ToString) = 0 Then

            ' Kennchk is zeroed first so that merging the trimmed text into its 10-digit image
            ' leaves only the typed digits. Blank text gives 0, and then nothing else happens.
            Kennchk = 0
            Kennchk = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(Me.IOKENN.Text.Trim), MemUnit.DecimalToMemUnitsSigned(Kennchk, 10, 0)), 10, 0)

            If Kennchk <> 0 Then
                ' TESTKTAL receives the typed text left-aligned and is compared with "0" to tell
                ' whether the input began with a zero. A leading zero is lost in Kennchk but still
                ' uses one of the ten places.
                TESTKTAL = MemUnit.MergeLeft(Me.IOKENN.Text.Trim(), TESTKTAL)

                ' Shifts a partial entry so the typed digits become the leading digits of a
                ' 10-digit value, with the rest filled by zeros. For example, "1203" is 1203
                ' without a leading zero, multiplied by 10^6 to give 1203000000. "0103" is 103
                ' with a leading zero, multiplied by 10^6 to give 0103000000. Ten digits are left
                ' unchanged.
                If Kennchk <= 9 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000000, 10, 0, False)
                ElseIf Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000000, 10, 0, False)
                ElseIf Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000000, 10, 0, False)
                ElseIf Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000000, 10, 0, False)
                ElseIf Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000000, 10, 0, False)
                ElseIf Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000, 10, 0, False)
                ElseIf Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000000, 10, 0, False)
                ElseIf Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000, 10, 0, False)
                ElseIf Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000, 10, 0, False)
                ElseIf Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000, 10, 0, False)
                ElseIf Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000, 10, 0, False)
                ElseIf Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100, 10, 0, False)
                ElseIf Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000, 10, 0, False)
                ElseIf Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10, 10, 0, False)
                ElseIf Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100, 10, 0, False)
                ElseIf Kennchk <= 999999999 AndAlso HelperFunctions.CompareStrings(TESTKTAL, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10, 10, 0, False)
                End If

                ' Selects AM0040P as the file MemFile1Load reads.
                aio = "1"c
                aiq = "0"c

                If HelperFunctions.CompareStrings(Me.IOKENN.Text, " ") <> 0 Then
                    ' The search runs through btnLeita's click, and suppressing Enter keeps it
                    ' from also reaching the box.
                    btnLeita.PerformClick()
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Setur inn upplýsingar í þegar leitað er eftir nafni
    ''' Getur ekki verið fyrr en nafnsvæði hefur verið yfirfarið
    ''' </summary>
    Private Sub IONAFN_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IONAFN.KeyDown
        ' Any key marks the name box as active and clears the kennitala box, mirroring
        ' IOKENN_KeyDown_1.
        IOKENN.BackColor = Color.White
        IOKENN.Text = ""
        IONAFN.BackColor = Color.LemonChiffon

        If HelperFunctions.CompareStrings(e.KeyCode.ToString, Keys.Enter.ToString) = 0 AndAlso HelperFunctions.CompareStrings(Me.IONAFN.Text, " ") <> 0 Then
            If HelperFunctions.CompareStrings(Me.IONAFN.Text, " ") <> 0 Then
                ' The word "ekkert" blanks NafnUt and skips Rodun. Any other text is trimmed, set
                ' to the 31-character name width in NafnInn and passed to Rodun.
                If HelperFunctions.CompareStrings(Me.IONAFN.Text, "ekkert") = 0 Then
                    NafnUt = "                               "
                Else
                    NafnInn = FixedString.AdjustRightLength(Me.IONAFN.Text.Trim(), 31)
                    Call Rodun()
                End If
                ' Switches MemFile1Load to AM0041L and resets ait before the search is clicked.
                aio = "0"c
                aiq = "1"c
                ait = "0"c
                btnLeita.PerformClick()
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    Private Sub IOHEIMA_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Resets both search boxes to white and empty.
        IOKENN.BackColor = Color.White
        IOKENN.Text = ""
        IONAFN.BackColor = Color.White
        IONAFN.Text = ""
    End Sub
    Private Sub IOKENN_LostFocus_1(sender As Object, e As EventArgs) Handles IOKENN.LostFocus
        ' wKennTMP is one character long, so the MergeLeft below keeps only the first typed
        ' character.
        Dim wKennTMP As String = " "
        wBokstafurIKennitolu = False

        If HelperFunctions.CompareStrings(Me.IOKENN.Text, " ") <> 0 Then
            ' Non-blank text is checked by AthugaTolurIKennitolu, and the result is read back from
            ' wBokstafurIKennitolu, which was reset to False just above.
            Call AthugaTolurIKennitolu()
        End If

        ' Convert.ToInt32(True) is 1, so the error appears only when the flag is set. Focus then
        ' returns to the box with its text selected.
        If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurIKennitolu)), Convert.ToString("1"c)) = 0 Then
            MessageBox.Show(Me, "Bara mega vera tölustafir í kennitölusvæðinu", "Ekki bara tölustafir í kennitölusvæði", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            IOKENN.Focus()
            IOKENN.SelectAll()

        Else

            ' Uses the same parsing and digit shifting as IOKENN_KeyDown_1, with wKennTMP in place
            ' of TESTKTAL, but does not click btnLeita.
            Kennchk = 0
            Kennchk = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(Me.IOKENN.Text.Trim), MemUnit.DecimalToMemUnitsSigned(Kennchk, 10, 0)), 10, 0)

            If Kennchk <> 0 Then
                wKennTMP = MemUnit.MergeLeft(Me.IOKENN.Text.Trim(), wKennTMP)

                If Kennchk <= 9 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000000, 10, 0, False)
                ElseIf Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000000, 10, 0, False)
                ElseIf Kennchk <= 99 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000000, 10, 0, False)
                ElseIf Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000000, 10, 0, False)
                ElseIf Kennchk <= 999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000000, 10, 0, False)
                ElseIf Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000, 10, 0, False)
                ElseIf Kennchk <= 9999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000000, 10, 0, False)
                ElseIf Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000, 10, 0, False)
                ElseIf Kennchk <= 99999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100000, 10, 0, False)
                ElseIf Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000, 10, 0, False)
                ElseIf Kennchk <= 999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10000, 10, 0, False)
                ElseIf Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100, 10, 0, False)
                ElseIf Kennchk <= 9999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 1000, 10, 0, False)
                ElseIf Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") = 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10, 10, 0, False)
                ElseIf Kennchk <= 99999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 100, 10, 0, False)
                ElseIf Kennchk <= 999999999 AndAlso HelperFunctions.CompareStrings(wKennTMP, "0") <> 0 Then
                    Kennchk = FixedDecimal.Truncate(Kennchk * 10, 10, 0, False)
                End If

                ' Leaving a non-zero kennitala also switches MemFile1Load to AM0040P.
                aio = "1"c
                aiq = "0"c
            End If
        End If
    End Sub

End Class
End Namespace
