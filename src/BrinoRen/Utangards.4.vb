' Runs a person lookup form that searches either by kennitala or by a name the user types, and
' fills a grid from the matching records. Name entry is reordered and translated into the key
' NafnUt, and the aio and aiq flags choose which key Fletta seeks on before the grid buffer is
' reloaded. Clicks on the grid chain the buffer to a row. A double-click or a direct kennitala hit
' then calls NaiAdila, which chains the person record and fills the detail tabs through
' Einstaklingur, GetAnnall and the other loaders. Record lookups report failure through per-thread
' named data slots, which are read right after each call.
Imports System.Threading
Imports ASNA.VisualRPG.Runtime
Imports ASNA.DataGate.Common
Imports System.Security.Permissions
Imports ASNA.DataGate.Client

Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires when the name box loses focus; it leaves the flags unchanged when the box compares
    ''' equal to a single blank, so an empty name never switches the search mode.
    ''' </summary>
    Private Sub IONafn_LostFocus_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IONAFN.LostFocus
        If HelperFunctions.CompareStrings(IONAFN.Text, " ") <> 0 Then
            ' "ekkert" sets a blank name key and skips Rodun.
            If HelperFunctions.CompareStrings(IONAFN.Text, "ekkert") = 0 Then
                NafnUt = "                               "
            Else
                ' Pads or cuts the typed name to 31 characters, the fixed width MILLIN and the
                ' name key work with.
                NafnInn = FixedString.AdjustRightLength(IONAFN.Text.Trim, 31)
                Rodun()
            End If
            ' Switches to name search; Fletta tests aio first, so it must be reset here.
            aio = "0"c
            ' With aio cleared, the next Fletta takes the name branch and seeks AM0041L on NafnUt.
            aiq = "1"c
        End If
    End Sub

    ''' <summary>
    ''' Positions one of two files at the first record whose key is greater than or equal to the
    ''' chosen value, then rebuilds the grid buffer from that point; the caller must set aio/aiq and
    ''' the key fields first.
    ''' </summary>
    Private Sub Fletta()
        Cursor = Cursors.WaitCursor
        Call UpDateTimer()


        ' aio is tested before aiq, so when both are '1' the kennitala search wins.
        If aio = "1"c Then
            DirectCast(AM0040P, AM0040P_f).KeyAM0040P1.ATKENN = Kennchk
            DirectCast(AM0040P, AM0040P_f).KeyAM0040P1.KeyPartCount = 1
            ' A GE seek means an inexact kennitala still lands on the next higher one, so the grid
            ' shows neighbours instead of coming up empty.
            AM0040P.Seek("*FILE", DirectCast(AM0040P, AM0040P_f).KeyAM0040P1, RelOps.GE)
        ElseIf aiq = "1"c Then
            ' Merges five zeros into the right end of NafnUt before it becomes the key, so the
            ' name key ends in zeros rather than in the user's trailing characters.
            NafnUt = MemUnit.MergeRight("00000", NafnUt)
            DirectCast(AM0041L, AM0041L_f).KeyAM0040P1.ATRANA = NafnUt
            DirectCast(AM0041L, AM0041L_f).KeyAM0040P1.KeyPartCount = 1
            AM0041L.Seek("*FILE", DirectCast(AM0041L, AM0041L_f).KeyAM0040P1, RelOps.GE)
        End If

        ' The clear comes before the load so rows from the previous search never mix with the new
        ' ones; MemFile1Load continues from the position the seek just set.
        MemFile1Clear()
        MemFile1Load()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts a search; at least one of the two input boxes must be non-blank or the user gets a
    ''' message and nothing is read.
    ''' </summary>
    Private Sub btnLeita_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeita.Click

        If HelperFunctions.CompareStrings(IOKENN.Text, " ") = 0 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") = 0 Then
            MessageBox.Show(Me, "Setja þarf inn kennitölu eða nafn", "Vantar í leitarsvæðin", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Resets the scroll counter for the new result list.
        wTeljaskroll = 0
        NuMaLeita = False

        Fletta()

        ' Reads relative record 1 of the freshly loaded buffer into the current fields, so xATKENN
        ' below holds the first hit.
        MemFileU1.ChainRRN("*FILE", 1, False)

        ' Zeroing xgblDalkur makes NaiAdila open the first tab rather than a tab remembered from
        ' earlier.
        Globals.xgblDalkur = 0
        tabControl1.SelectedIndex = 0
        NuMaLeita = True
        ' When the first hit carries exactly the kennitala the user typed, the person is shown at
        ' once; otherwise the details are cleared and the user picks a row.
        If HelperFunctions.CompareStrings(IOKENN.Text, xATKENN) = 0 Then
            NaiAdila()
        Else
            HreinsaEinst()
        End If

    End Sub

    ''' <summary>
    ''' Fills the LIN and LUT strings, reorders NafnInn through MILLIN, then translates NafnUt with
    ''' DoXlate from FRA to TIL starting at position 1 and pads the result back to 31.
    ''' </summary>
    Private Sub Rodun()

        LIN01 = "                                                  "
        LIN02 = "                 á    Þ. (+!&é   í    Æ$*) Ö-/    "
        LIN03 = "Á     ,%_>? É   Í   ð: Ð =" + Chr(34) + " abcdefghi   ý   jklmn "
        LIN04 = "opqr       östuvwxyz   Ý                 þABCDEFG "
        LIN05 = "HI   ó æJKLMNOPQR    ú   STUVWXYZ    Ó 0123456789 "
        LIN06 = "    Ú                                             "

        LUT01 = "                                                  "
        LUT02 = "                 B    i. (+!&H   M    j$*) k-/    "
        LUT03 = "B     ,% >? H   M   F: F =" + Chr(34) + " ACDEGIJKL   g   NOPQR "
        LUT04 = "SUVX       kYZacdefh   g                 iACDEGIJ "
        LUT05 = "KL   T jNOPQRSUVX    b   YZacdefh    T 0123456789 "
        LUT06 = "    b                                             "

        Call MILLIN()

        NafnUt = FixedString.AdjustRightLength(HelperFunctions.DoXlate(FRA.ToString, TIL.ToString, NafnUt, 1), 31)

    End Sub

    ''' <summary>
    ''' Moves the last word of NafnInn in front of the middle names, so the first name and surname
    ''' come first and the key matches the order names are indexed in.
    ''' </summary>
    Private Sub MILLIN()

        ' Splits the name into NAARR, whose positions the loops below index in step with the
        ' DoBuiltInSubSt positions.
        HelperFunctions.MoveStringToArray(NafnInn, NAARR, 0, False)

        ' ---------------------- FINNA BILIÐ ---------------------
        Dim I As Decimal
        For I = 1 To 31
            If HelperFunctions.CompareStrings(NAARR(CInt(I)), " ") = 0 Then Exit For
        Next

        ' ------------- FINNA EFTIRNAFNI -----------------
        Dim E As Decimal

        E = 0

        Dim J As Decimal
        ' Walks back from position 30, counting surname characters in E, and stops at the blank
        ' just before the surname; trailing blanks are skipped because E is still zero there.
        For J = 30 To I Step -1
            If HelperFunctions.CompareStrings(NAARR(CInt(J)), " ") <> 0 Then
                E += 1
            End If
            If HelperFunctions.CompareStrings(NAARR(CInt(J)), " ") = 0 AndAlso E <> 0 Then
                Exit For
            End If
        Next

        If I < 31 AndAlso J > I AndAlso J < 31 Then
            Fornafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, 1, CInt(I)), 31)
            Dim X1 As Decimal = 1 + J
            Dim X2 As Decimal = E + 1
            Eftirnafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, CInt(X1), CInt(X2)), 31)
            Dim Y1 As Decimal = 1 + I
            Dim Y2 As Decimal = J - I
            Millinafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, CInt(Y1), CInt(Y2)), 31)

            NafnUt = FixedString.AdjustRightLength(String.Concat(Fornafn.Trim + " ", Eftirnafn.Trim, " ", Millinafn.Trim), 31)
        Else
            NafnUt = NafnInn
        End If

    End Sub

    ''' <summary>
    ''' Runs for every cell that is painted, and highlights column 0 for a kennitala search or
    ''' column 2 for a name search so the user sees which key ordered the list.
    ''' </summary>
    Private Sub dataGrid1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGrid1.CellFormatting
        'Berið saman leitareit sem notandinn gaf upp miðað við númerið á leitarsvæðinu....
        If aio = "1"c Then
            dataGrid1.Columns(0).DefaultCellStyle.BackColor = Color.LemonChiffon
            dataGrid1.Columns(2).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.White
        ElseIf aiq = "1"c Then
            dataGrid1.Columns(0).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(2).DefaultCellStyle.BackColor = Color.LemonChiffon
            dataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.White
        End If
    End Sub

    Private Sub btnBuid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuid.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the person behind the double-clicked row, using its wRRN1 value as the relative record
    ''' number in MemFileU1.
    ''' </summary>
    Private Sub dataGrid1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataGrid1.DoubleClick
        If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
        cRRN1 = CDec(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString)
        MemFileU1.ChainRRN("*FILE", CInt(cRRN1), False)

        ' Converts the character kennitala xATKENN into a 10-digit decimal.
        Paktal = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(xATKENN), MemUnit.DecimalToMemUnitsSigned(Paktal, 10, 0)), 10, 0)

        NaiAdila()

        Cursor = Cursors.Default

    End Sub

    Private Sub IOKENN_MouseHover_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IOKENN.MouseHover
        MSG.Text = "Aðalleit eftir kennitölu, hægt að bæta póstnúmeri við leit !"
    End Sub

    Private Sub IONAFN_MouseHover_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IONAFN.MouseHover
        MSG.Text = "Aðalleit eftir nafni og eftirnafni, hægt að bæta póstnúmeri við leit !"
    End Sub

    Private Sub Form2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        MSG.Text = "Sláðu inn kennitölu eða leitaðu eftir nafni og tvísmelltu á þá línu sem þú vilt skoða !"
    End Sub

    Private Sub dataGrid1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataGrid1.MouseHover
        MSG.Text = "Allar færslur birtast hér sem finnast m.v. leitarskilyrðin!"
    End Sub

    ''' <summary>
    ''' Loads more rows only when the bottom of the list is reached. With 20 rows shown, an offset
    ''' of 600 and a row height of 20, Hvad is 20 + 30 = 50; if RowCount is 50, MemFile1Load appends
    ''' the next page from where the last read stopped.
    ''' </summary>
    Private Sub dataGrid1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dataGrid1.Scroll
        wTeljaskroll += 1
        Dim Hvad As Decimal = dataGrid1.DisplayedRowCount(False)
        Hvad += dataGrid1.VerticalScrollingOffset \ dataGrid1.RowTemplate.Height
        If Hvad < dataGrid1.RowCount Then
            Exit Sub
        End If

        ' héer verð ég að fletta og setja það sem þar finnst inná fjölina....
        Cursor = Cursors.WaitCursor
        MemFile1Load()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the third grid from every AM0008P record whose key equals Globals.xgblKennitala, so
    ''' Einstaklingur must already have set that global.
    ''' </summary>
    Private Sub GetAnnall()
        ' flettir allskonar rugli úr AM0008 eftir kennitölu lesanda
        xAMRRN1 = 0
        ' Clears the previous person's rows; without it the rows would pile up across lookups.
        MemFileU3.DataSet.Clear()
        DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
        DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
        AM0008P.Seek("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, RelOps.GE)

        EofInd = "0"c
        DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
        DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
        ' ReadEqualKey returns only records with the same key, so the loop stops at the first
        ' record belonging to another kennitala.
        AM0008P.ReadEqualKey("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
        ' The runtime signals end of file in the "%eof" thread data slot; the indicator becomes
        ' '1' once that flag is set.
        EofInd = If(EofInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)
        Do While EofInd = "0"c

            xAMTEXT = MemUnit.MergeLeft(AMTEXT, xAMTEXT)

            ' Builds a dd.mm.yy date from the day, the month and characters 3–4 of the year; 5, 3
            ' and 2021 give "05.03.21".
            xAMDAGS = FixedString.AdjustRightLength(AMSTDD.ToString("00") & "." & AMSTMM.ToString("00") & "." & HelperFunctions.DoBuiltInSubSt(AMSTAA.ToString, 3, 2), 8)

            xAMSTUS = AMSTUS

            ' Numbers the written rows 1, 2, 3 and so on for this person.
            xAMRRN1 += 1
            MemFileU3.Write("MemFile3Fmt", zo)

            EofInd = "0"c
            DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
            DirectCast(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
            AM0008P.ReadEqualKey("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
            EofInd = If(EofInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)
        Loop

        dataGrid3.DataSource = MemFileU3.DataSet.Tables(0)

    End Sub

    Private Sub dataGrid1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGrid1.MouseClick

        ' A single click only moves to the row and clears the details; the person is shown on
        ' double-click. A right click, which opens the list's menu, leaves both alone.
        If e.Button = MouseButtons.Right Then Exit Sub
        If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
        ' Chaining here keeps the current record fields in step with the selected row even though
        ' the details are cleared.
        cRRN1 = CDec(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString)
        MemFileU1.ChainRRN("*FILE", CInt(cRRN1), False)

        HreinsaEinst()
        tabControl1.SelectedIndex = 0

        MSG.Text = "Tvísmella þarf á línuna til að birta upplýsingar um aðila !"

    End Sub

    ''' <summary>
    ''' Shows one person: converts xATKENN into wKtala, chains AM0040P on it and fills the tabs only
    ''' when the record exists and ATEINK is "E". A found record of another kind shows nothing and
    ''' raises no message.
    ''' </summary>
    Private Sub NaiAdila()

        wKtala = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(xATKENN), MemUnit.DecimalToMemUnitsSigned(wKtala, 10, 0)), 10, 0) ' xATKENN

        tabControl1.Enabled = True
        tabControl1.SelectedIndex = 0

        ' The indicator is reset before each chain, because the following line only ever raises
        ' it.
        NotFoundInd = "0"c
        DirectCast(AM0040P, AM0040P_f).KeyAM0040P1.ATKENN = wKtala
        DirectCast(AM0040P, AM0040P_f).KeyAM0040P1.KeyPartCount = 1
        AM0040P.ChainKey("*FILE", DirectCast(AM0040P, AM0040P_f).KeyAM0040P1, False)
        NotFoundInd = If(NotFoundInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)

        If HelperFunctions.CompareStrings(ATEINK, "E") = 0 AndAlso NotFoundInd = "0"c Then
            groupBox3.Visible = True
            ' Einstaklingur runs first because it sets Globals.xgblKennitala, which GetAnnall then
            ' uses as its key.
            Call Einstaklingur()
            Call Simaskra()

            Call GetAnnall()
            Call Logga_i_Annal()

            Call GetLoggskra()

            ' xgblDalkur picks the opening tab: 8 opens tab 1, 9 opens tab 2, anything else tab 0.
            If Globals.xgblDalkur = 8 Then
                tabControl1.SelectedIndex = 1
            ElseIf Globals.xgblDalkur = 9 Then
                tabControl1.SelectedIndex = 2
            Else
                tabControl1.SelectedIndex = 0
            End If

        ElseIf NotFoundInd = "1"c Then
            MessageBox.Show(Me, "Engin aðili finnst m.v. leit", "Enginn fannst !", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    ''' <summary>
    ''' Fills the individual tab from the current AM0040P record, looking up names for the postal
    ''' code, municipality and nationality codes, decoding the sex code and dates, and working out
    ''' the age.
    ''' </summary>
    Private Sub Einstaklingur()

        Globals.xgblKennitala = ATKENN

        NotFound50Ind = "0"c
        DirectCast(AM0050P, AM0050P_f).KeyAM0050P1.ALKENN = wKtala
        DirectCast(AM0050P, AM0050P_f).KeyAM0050P1.KeyPartCount = 1
        AM0050P.ChainKey("*FILE", DirectCast(AM0050P, AM0050P_f).KeyAM0050P1, False)
        ' When AM0050P holds no record for the person, the heading falls back to the name in
        ' xATNAFN instead of ALBNAF.
        NotFound50Ind = If(NotFound50Ind = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)

        If NotFound50Ind = "1"c Then
            ' Splits the 10-character kennitala as 6 and 4 digits, so "1234567890" reads
            ' "123456-7890".
            lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(xATKENN, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(xATKENN, 7, 4) + "  " + xATNAFN.Trim
        Else
            lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(xATKENN, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(xATKENN, 7, 4) + "  " + ALBNAF.Trim
        End If

        ' útfæra lögheimili
        If HelperFunctions.CompareStrings(ATPOST, "                     ") = 0 Then
            txtEHeimili.Visible = False
        Else
            txtEHeimili.Text = ATPOST
            txtEHeimili.Visible = True
        End If

        ' útfæra staðsetningu
        If ATPONR = 0 Then
            txtEPostfang.Text = "Finnst ekki"
        Else
            NotFoundInd = "0"c
            DirectCast(AM0005P, AM0005P_f).KeyAM0005P1.APPONR = ATPONR
            DirectCast(AM0005P, AM0005P_f).KeyAM0005P1.KeyPartCount = 1
            AM0005P.ChainKey("*FILE", DirectCast(AM0005P, AM0005P_f).KeyAM0005P1, False)
            NotFoundInd = If(NotFoundInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
            If NotFoundInd = "0"c Then
                txtEPostfang.Text = (FixedDecimal.ConvertToString(ATPONR, 3, 0, False) + " " + APPOST)
            Else
                txtEPostfang.Text = FixedDecimal.ConvertToString(ATPONR, 3, 0, False) + " - Finnst ekki"
            End If
        End If

        ' A blank code hides the field; a code with no match is still shown, followed by "Finnst
        ' ekki".
        If HelperFunctions.CompareStrings(ATSVPO, "    ") <> 0 Then
            txtESvfelag.Visible = True
            NotFoundInd = "0"c
            DirectCast(AM0004P, AM0004P_f).KeyAM0004P1.ASSVNR = ATSVPO
            DirectCast(AM0004P, AM0004P_f).KeyAM0004P1.KeyPartCount = 1
            AM0004P.ChainKey("*FILE", DirectCast(AM0004P, AM0004P_f).KeyAM0004P1, False)
            NotFoundInd = If(NotFoundInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
            If NotFoundInd = "0"c Then
                txtESvfelag.Text = ATSVPO + " " + ASSVFE
            Else
                txtESvfelag.Text = ATSVPO + " - Finnst ekki ! "
            End If
        Else
            txtESvfelag.Visible = False
        End If

        ' Skattsvf
        If HelperFunctions.CompareStrings(ATSVSK, "    ") <> 0 Then
            txtESkattsvf.Visible = True
            NotFoundInd = "0"c
            DirectCast(AM0004P, AM0004P_f).KeyAM0004P1.ASSVNR = ATSVSK
            DirectCast(AM0004P, AM0004P_f).KeyAM0004P1.KeyPartCount = 1
            AM0004P.ChainKey("*FILE", DirectCast(AM0004P, AM0004P_f).KeyAM0004P1, False)
            NotFoundInd = If(NotFoundInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
            If NotFoundInd = "0"c Then
                txtESkattsvf.Text = ATSVSK + " " + ASSVFE
            Else
                txtESkattsvf.Text = ATSVSK + " - Finnst ekki ! "
            End If
        Else
            txtESkattsvf.Visible = False
        End If

        ' ríkisfang
        If HelperFunctions.CompareStrings(ATRFAN, "  ") <> 0 Then
            txtERikisfang.Visible = True
            NotFoundInd = "0"c
            DirectCast(AM0006P, AM0006P_f).KeyAM0006P1.ARIFKO = ATRFAN
            DirectCast(AM0006P, AM0006P_f).KeyAM0006P1.KeyPartCount = 1
            AM0006P.ChainKey("*FILE", DirectCast(AM0006P, AM0006P_f).KeyAM0006P1, False)
            NotFoundInd = If(NotFoundInd = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
            If NotFoundInd = "0"c Then
                txtERikisfang.Text = ATRFAN + " " + ARFANG
            Else
                txtERikisfang.Text = ATRFAN + " - Finnst ekki"
            End If
        Else
            txtERikisfang.Visible = False
        End If

        ' KYNIÐ
        txtEKyn.Visible = True
        ' Codes 1 to 4 give a fixed text; any other non-blank code is shown as it stands.
        If HelperFunctions.CompareStrings(ATKYN, " ") = 0 Then
            txtEKyn.Visible = False
        ElseIf HelperFunctions.CompareStrings(ATKYN, "1") = 0 Then
            txtEKyn.Text = "Karlmaður 18 ára og eldri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "2") = 0 Then
            txtEKyn.Text = "Kona 18 ára og eldri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "3") = 0 Then
            txtEKyn.Text = "Drengur 17 ára og yngri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "4") = 0 Then
            txtEKyn.Text = "Stúlka 17 ára og yngri"
        Else
            txtEKyn.Text = ATKYN
        End If

        ' Breytt dagsetning hva
        If HelperFunctions.CompareStrings(ATBREY, "        ") <> 0 Then
            wDags6 = "      "
            txtEDagsBreytt.Visible = True
            ' Right-aligns the trimmed date into six characters and shows it as pairs, so "240315"
            ' reads "24.03.15".
            wDags6 = MemUnit.MergeRight(ATBREY.Trim, wDags6)
            txtEDagsBreytt.Text = HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2)
        Else
            txtEDagsBreytt.Visible = False
            txtEDagsBreytt.Text = " "
        End If

        ' Nýskráður ATDANY
        If HelperFunctions.CompareStrings(ATDANY, "        ") <> 0 Then
            wDags6 = "      "
            txtEDagsNyskran.Visible = True
            wDags6 = MemUnit.MergeRight(ATDANY.Trim, wDags6)
            txtEDagsNyskran.Text = HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2)
        Else
            txtEDagsNyskran.Visible = False
            txtEDagsNyskran.Text = " "
        End If

        ' útfæra aldur eftir kennitölunni
        wCharFart = "    "
        ' Writes the kennitala as ten digits; characters 5–6 are the two-digit birth year and
        ' character 10 selects the century.
        wCharKenn = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wCharKenn)
        wCharFart = MemUnit.MergeRight(HelperFunctions.DoBuiltInSubSt(wCharKenn, 5, 2), wCharFart)
        If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "8") = 0 Then
            ' Only 8, 9 and 0 set a century: with year "85" and final digit 9, wCharFart becomes
            ' "1985".
            wCharFart = MemUnit.MergeLeft("18", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "9") = 0 Then
            wCharFart = MemUnit.MergeLeft("19", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wCharKenn, 10, 1), "0") = 0 Then
            wCharFart = MemUnit.MergeLeft("20", wCharFart)
        End If
        Globals.xgblVinnuKtala = ATKENN
        ' Turns the four-character birth year into a decimal and publishes it in Globals.xgblFart,
        ' just before Gamall is called and Aldur is shown.
        wDecFart = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wCharFart), MemUnit.DecimalToMemUnitsSigned(wDecFart, 4, 0)), 4, 0)
        Globals.xgblFart = wDecFart
        Call Gamall()


        txtEAldur.Text = FixedDecimal.ConvertToString(Aldur, 3, 0, False)

        If HelperFunctions.CompareStrings(ATATH1, "                     ") <> 0 Then
            txtAthugasemd1.Visible = True
            txtAthugasemd1.Text = ATATH1
        Else
            txtAthugasemd1.Visible = False
            txtAthugasemd1.Text = " "
        End If

        If HelperFunctions.CompareStrings(ATATH2, "                ") <> 0 Then
            txtAthugasemd2.Visible = True
            txtAthugasemd2.Text = ATATH2
        Else
            txtAthugasemd2.Visible = False
            txtAthugasemd2.Text = " "
        End If


        ' An agent number above zero is chained in AM0001P; the label is built from ATKENN and
        ' ATNAFN as they stand after that chain, and is hidden when nothing is found.
        If ATUMBM > 0 Then
            NotFound01Ind = "0"c
            DirectCast(AM0001P, AM0001P_f).KeyAM0001P1.ATKENN = ATUMBM
            DirectCast(AM0001P, AM0001P_f).KeyAM0001P1.KeyPartCount = 1
            AM0001P.ChainKey("*FILE", DirectCast(AM0001P, AM0001P_f).KeyAM0001P1, False)
            NotFound01Ind = If(NotFound01Ind = "0"c AndAlso Not CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
            If NotFound01Ind = "0"c Then
                txtEUmbodsm.Visible = True
                wCharKenn = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wCharKenn)
                txtEUmbodsm.Text = wCharKenn + " " + ATNAFN
            Else
                txtEUmbodsm.Visible = False
                txtEUmbodsm.Text = " "
            End If
        Else
            txtEUmbodsm.Visible = False
            txtEUmbodsm.Text = " "
        End If
    End Sub
End Class

End Namespace
