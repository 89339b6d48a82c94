' Searches for and shows one person's record in a Windows form. A double click on the result grid
' positions MemFileU1 on the chosen row and calls NaiAdila. NaiAdila chains AM0540P and, on a hit,
' fills the detail fields, the phone list, the history grid and the log. Einstaklingur sets
' Globals.xgblKennitala, and GetAnnall later keys on it, so Einstaklingur must run first. Lookups
' report success through shared one-character flags (agp, agq, agr, ago), which are set from the
' runtime's "%notfound" and "%eof" thread slots after each file operation.
Imports System.Threading
Imports ASNA.VisualRPG.Runtime
Imports ASNA.DataGate.Client
Imports FileBuffers.Kerfiskennitolur_AM0540P
Imports FileBuffers.Kerfiskennitolur_AM0008P
Imports FileBuffers.Kerfiskennitolur_AM0001P
Imports FileBuffers.Kerfiskennitolur_AM0005P
Imports FileBuffers.Kerfiskennitolur_AM0006P
Imports FileBuffers.Kerfiskennitolur_AM0050P
Imports FileBuffers.Kerfiskennitolur_AM0004P

Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

''' <summary>
''' Moves the last word of NafnInn into second place and writes the result to NafnUt. Example, with
''' NAARR(n) as the nth character: for "AAA BBB CCC", X stops at the blank at 4. Y counts back over
''' C, C, C and stops at the blank at 8, with blnk = 3. That gives Fornafn "AAA", Eftirnafn =
''' substring(9, 4) "CCC" and Millinafn = substring(5, 4) "BBB", so NafnUt = "AAA CCC BBB".
''' </summary>
Private Sub MILLIN()
    HelperFunctions.MoveStringToArray(NafnInn, NAARR, 0, False)
    Dim blnk As Decimal
    Dim X As Decimal = 1D
    ' X ends at the first blank; if positions 1 to 31 hold no blank, X ends at 32 and the name is
    ' passed through unchanged.
    While X <= 31D
        If HelperFunctions.CompareStrings(NAARR(AVRConvert.ToInt32(X)), " ") = 0 Then Exit While
        X = FixedDecimal.Truncate(AVRConvert.ToDecimal(AVRConvert.ToInt16(X) + 1), 3, 0, False)
    End While
    blnk = 0D
    Dim Y As Decimal = 30D
    ' Trailing blanks are passed over while blnk is still 0, so blnk ends as the length of the
    ' last word and Y rests on the blank just before it.
    While Y >= X
        If HelperFunctions.CompareStrings(NAARR(AVRConvert.ToInt32(Y)), " ") <> 0 Then blnk = FixedDecimal.Truncate(blnk + 1D, 3, 0, False)
        If HelperFunctions.CompareStrings(NAARR(AVRConvert.ToInt32(Y)), " ") = 0 AndAlso blnk <> 0D Then
            Exit While
        End If
        Y = FixedDecimal.Truncate(Y - 1D, 3, 0, False)
    End While
    ' Y > X requires a blank between the first word and the last word. A one-word or two-word name
    ' leaves Y equal to or below X, so NafnUt keeps NafnInn as it is.
    If X < 31D AndAlso Y > X _
    AndAlso Y < 31D Then
        Fornafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, 1, AVRConvert.ToInt32(X)), 31)
        Dim XX As Decimal = FixedDecimal.Truncate(1D + Y, 3, 0, False)
        Eftirnafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, AVRConvert.ToInt32(XX), AVRConvert.ToInt32(blnk + 1D)), 31)
        Dim Z As Decimal = FixedDecimal.Truncate(1D + X, 3, 0, False)
        Dim ZZ As Decimal = FixedDecimal.Truncate(Y - X, 3, 0, False)
        Millinafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, AVRConvert.ToInt32(Z), AVRConvert.ToInt32(ZZ)), 31)
        NafnUt = FixedString.AdjustRightLength(Fornafn.Trim() & " " & Eftirnafn.Trim() & " " & Millinafn.Trim(), 31)
    Else
        NafnUt = NafnInn
    End If
End Sub

Private Sub dataGrid1_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGrid1.CellFormatting
    ' Runs for every formatted cell. Exactly one of columns 0, 2 and 4 is highlighted, chosen by
    ' the first set indicator in the order agi, agk, agl; if none is set, the previous colors
    ' stay.
    If agi = "1"c Then
        dataGrid1.Columns(0).DefaultCellStyle.BackColor = System.Drawing.Color.LemonChiffon
        dataGrid1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
        dataGrid1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White

    ElseIf agk = "1"c Then
        dataGrid1.Columns(0).DefaultCellStyle.BackColor = System.Drawing.Color.White
        dataGrid1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.LemonChiffon
        dataGrid1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White

    ElseIf agl = "1"c Then
        dataGrid1.Columns(0).DefaultCellStyle.BackColor = System.Drawing.Color.White
        dataGrid1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
        dataGrid1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.LemonChiffon
    End If
End Sub

Private Sub btnBuid_Click(sender As System.Object, e As System.EventArgs) Handles btnBuid.Click
    Me.Close()
End Sub
Private Sub dataGrid1_DoubleClick(sender As Object, e As System.EventArgs) Handles dataGrid1.DoubleClick
    If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
    ' The hidden wRRN1 cell holds the row's record number in MemFileU1. It is truncated to 5
    ' digits before ChainRRN reloads that record's fields.
    cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False)
    MemFileU1.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
    ' Paktal receives xATKERFI right-aligned, taken from the record just chained, before NaiAdila
    ' reads xATKERFI again.
    Paktal = MemUnit.MergeRight(xATKERFI, Paktal)
    Call NaiAdila()
    Me.Cursor = Cursors.Default
End Sub

Private Sub IOKENN_MouseHover_1(sender As System.Object, e As System.EventArgs) Handles IOKENN.MouseHover
    MSG.Text = "Aðalleit eftir kennitölu, hægt að bæta póstnúmeri við leit !"
End Sub

Private Sub IONAFN_MouseHover_1(sender As System.Object, e As System.EventArgs) Handles IONAFN.MouseHover
    MSG.Text = "Aðalleit eftir nafni og eftirnafni, hægt að bæta póstnúmeri við leit !"
End Sub
Private Sub Form2_MouseHover(sender As System.Object, e As System.EventArgs)
    MSG.Text = "Sláðu inn kennitölu eða leitaðu eftir nafni og tvísmelltu á þá línu sem þú vilt skoða !"
End Sub
Private Sub dataGrid1_MouseHover(sender As System.Object, e As System.EventArgs) Handles dataGrid1.MouseHover
    MSG.Text = "Allar færslur birtast hér sem finnast m.v. leitarskilyrðin!"
End Sub
Private Sub dataGrid1_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles dataGrid1.Scroll
    ' Integer division (\) binds before +, so the test is shown rows + whole rows scrolled off the
    ' top. Example: 20 shown, offset 600, row height 20 gives 20 + 30 = 50; with RowCount 50 the
    ' grid is at its end and MemFile1Load is called for more rows.
    wTeljaskroll = FixedDecimal.Truncate(wTeljaskroll + 1D, 5, 0, False)
        If dataGrid1.DisplayedRowCount(False) + dataGrid1.VerticalScrollingOffset \ dataGrid1.RowTemplate.Height < dataGrid1.RowCount Then
        Else
            Me.Cursor = Cursors.WaitCursor
            Call MemFile1Load()
            Me.Cursor = Cursors.Default
        End If
End Sub
''' <summary>
''' Rebuilds the history grid from every AM0008P record whose AMKENN equals Globals.xgblKennitala.
''' It sets the file position with Seek, then reads matching keys until "%eof" is raised.
''' </summary>
Private Sub GetAnnall()
    ' xAMRRN1 numbers the rows written to MemFileU3, starting at 1 for the first record.
    xAMRRN1 = 0D
    MemFileU3.DataSet.Clear() 'Hreinsa ferilskrána ef hún skyldi þá innihalda eitthvað (!)
    Dim lykill As AM0008P1.Key = DirectCast(AM0008P, AM0008P_f).KeyAM0008P1
    lykill.AMKENN = Globals.xgblKennitala
    lykill.KeyPartCount = 1
    AM0008P.Seek("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, 47)
    ago = "0"c
    lykill = DirectCast(AM0008P, AM0008P_f).KeyAM0008P1
    lykill.AMKENN = Globals.xgblKennitala
    lykill.KeyPartCount = 1
    AM0008P.ReadEqualKey("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
    ' ago was just set to "0", so this leaves "0" only when the read did not hit end of file; "1"
    ' ends the loop before a stale record is written.
    ago = If(ago = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)
    While ago = "0"c
        xAMTEXT = MemUnit.MergeLeft(AMTEXT, xAMTEXT)
        ' Builds dd.mm.yy text: day and month padded to two digits, plus characters 3 to 4 of the
        ' year. A four-digit year therefore contributes its last two digits.
        xAMDAGS = FixedString.AdjustRightLength(AMSTDD.ToString("00") & "." & AMSTMM.ToString("00") & "." & HelperFunctions.DoBuiltInSubSt(AMSTAA.ToString(), 3, 2), 8)
        xAMSTUS = AMSTUS
        xAMRRN1 = FixedDecimal.Truncate(xAMRRN1 + 1D, 5, 0, False)
        MemFileU3.Write("MemFile3Fmt", c)
        ago = "0"c
        ' The key is filled again before every read, so each ReadEqualKey continues on the same
        ' AMKENN value.
        lykill = DirectCast(AM0008P, AM0008P_f).KeyAM0008P1
        lykill.AMKENN = Globals.xgblKennitala
        lykill.KeyPartCount = 1
        AM0008P.ReadEqualKey("*FILE", DirectCast(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
        ago = If(ago = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)
    End While
    dataGrid3.DataSource = MemFileU3.DataSet.Tables(0)
End Sub

#Region "Kerfiskennitolur_MouseClick M o u s e C l i c k"
''' <summary>
''' A single click only positions MemFileU1 on the row and clears the detail view; the person's data
''' loads on double click. A right click, which opens the list's menu, leaves both alone.
''' </summary>
Private Sub dataGrid1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles dataGrid1.MouseClick
    If e.Button = MouseButtons.Right Then Exit Sub
    If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
    cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False)
    MemFileU1.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
    Call HreinsaEinst()
    tabControl1.SelectedIndex = 0
    MSG.Text = "Tvísmella þarf á línuna til að birta upplýsingar um aðila !"
End Sub
#End Region

Private Sub NaiAdila()
    ' The chosen row's xATKERFI, right-aligned into wKtala, is the key for AM0540P; every detail
    ' shown afterwards comes from the record this chain loads.
    wKtala = MemUnit.MergeRight(xATKERFI, wKtala)
    tabControl1.Enabled = True
    tabControl1.SelectedIndex = 0
    agp = "0"c
    Dim lykill As AM0540P1.Key = DirectCast(AM0540P, AM0540P_f).KeyAM0540P1
    lykill.ATKERFI = wKtala
    lykill.KeyPartCount = 1
    AM0540P.ChainKey("*FILE", DirectCast(AM0540P, AM0540P_f).KeyAM0540P1, False)
    ' agp becomes "1" when the chain sets "%notfound". That sends control to the message box, and
    ' the detail fields are left as they were.
    agp = If(agp = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
    If agp = "0"c Then
        groupBox3.Visible = True
        ' The order matters: Einstaklingur stores Globals.xgblKennitala, which GetAnnall uses as
        ' its key a few calls later.
        Call Einstaklingur()
        Call Simaskra()
        Call GetAnnall()
        Call Logga_i_Annal()
        Call GetLoggskra()
        ' Globals.xgblDalkur picks the opening tab: 12 gives tab 1, 13 gives tab 2, and any other
        ' value gives tab 0.
        If Globals.xgblDalkur = 12D Then
            tabControl1.SelectedIndex = 1
        ElseIf Globals.xgblDalkur = 13D Then
            tabControl1.SelectedIndex = 2
        Else
            tabControl1.SelectedIndex = 0
        End If

    ElseIf agp = "1"c Then
        MessageBox.Show(Me, "Engin aðili finnst m.v. leit", "Enginn fannst !", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
    End If
End Sub
Private Sub Einstaklingur()
    Dim wKennitala As Decimal = New Decimal(0)
    ' ATKERFI's characters are right-merged into a 10-digit zoned number to form the decimal key
    ' used for AM0050P and for GetAnnall.
    wKennitala = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(ATKERFI), MemUnit.DecimalToMemUnitsSigned(wKennitala, 10, 0)), 10, 0)
    Globals.xgblKennitala = wKennitala
    ' A non-blank ATKTALA shows a red warning label and skips the AM0050P name lookup and the
    ' address field. The two conditions are exact opposites, so one branch always runs.
    If HelperFunctions.CompareStrings(ATKTALA, "          ") <> 0 Then
        lblKennitalaogNafn.Text = xATKERFIStrik & " ATH --> Aðili færður í þjóðskrá með kennitölu: " & xATKTALAstrik
        lblKennitalaogNafn.ForeColor = Color.Red
    ElseIf HelperFunctions.CompareStrings(ATKTALA, "          ") = 0 Then
        lblKennitalaogNafn.ForeColor = Color.MidnightBlue
        agq = "0"c
        Dim lykill50 As AM0050P1.Key = DirectCast(AM0050P, AM0050P_f).KeyAM0050P1
        lykill50.ALKENN = wKennitala
        lykill50.KeyPartCount = 1
        AM0050P.ChainKey("*FILE", DirectCast(AM0050P, AM0050P_f).KeyAM0050P1, False)
        ' If AM0050P has no record, the label falls back to xATNAFN; otherwise it uses ALBNAF. In
        ' both cases xATKERFI is shown as six characters, a dash, then four.
        agq = If(agq = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agq = "1"c Then
            lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(xATKERFI, 1, 6) & "-" & HelperFunctions.DoBuiltInSubSt(xATKERFI, 7, 4) & "  " & xATNAFN.Trim()
        Else
            lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(xATKERFI, 1, 6) & "-" & HelperFunctions.DoBuiltInSubSt(xATKERFI, 7, 4) & "  " & ALBNAF.Trim()
        End If
        If HelperFunctions.CompareStrings(ATHEIM, "                     ") = 0 Then
            txtEHeimili.Visible = False
        Else
            txtEHeimili.Text = xATHEIM
            txtEHeimili.Visible = True
        End If
    End If
    If HelperFunctions.CompareStrings(ATFYRRK, "          ") = 0 Then
        txtFyrriKerfis.Text = " "
        txtFyrriKerfis.Visible = False
    Else
        txtFyrriKerfis.Text = HelperFunctions.DoBuiltInSubSt(ATFYRRK, 1, 6) & "-" & HelperFunctions.DoBuiltInSubSt(ATFYRRK, 7, 4)
        txtFyrriKerfis.Visible = True
    End If
    If ATPONR = 0D Then
        txtEPostfang.Text = "Finnst ekki"
    Else
        agp = "0"c
        Dim lykill05 As AM0005P1.Key = DirectCast(AM0005P, AM0005P_f).KeyAM0005P1
        lykill05.APPONR = ATPONR
        lykill05.KeyPartCount = 1
        ' Shows the number as three digits with APPOST when AM0005P has it. If it is missing, a
        ' not-found suffix is shown; a zero ATPONR skips the lookup altogether.
        AM0005P.ChainKey("*FILE", DirectCast(AM0005P, AM0005P_f).KeyAM0005P1, False)
        agp = If(agp = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agp = "0"c Then
            txtEPostfang.Text = FixedDecimal.ConvertToString(ATPONR, 3, 0, False) & " " & APPOST
        Else
            txtEPostfang.Text = FixedDecimal.ConvertToString(ATPONR, 3, 0, False) & " - Finnst ekki"
        End If
    End If
    If HelperFunctions.CompareStrings(ATSVPO, "    ") <> 0 Then
        txtESvfelag.Visible = True
        agp = "0"c
        Dim lykill04 As AM0004P1.Key = DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
        lykill04.ASSVNR = ATSVPO
        lykill04.KeyPartCount = 1
        ' ATSVPO and ATSVSK are both looked up in AM0004P. ASSVFE is read straight after each
        ' chain because the next chain replaces it.
        AM0004P.ChainKey("*FILE", DirectCast(AM0004P, AM0004P_f).KeyAM0004P1, False)
        agp = If(agp = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agp = "0"c Then
            txtESvfelag.Text = ATSVPO & " " & ASSVFE
        Else
            txtESvfelag.Text = ATSVPO & " - Finnst ekki ! "
        End If
    Else
        txtESvfelag.Visible = False
    End If
    'Skattsvæði
    If HelperFunctions.CompareStrings(ATSVSK, "    ") <> 0 Then
        txtESkattsvf.Visible = True
        agp = "0"c
        Dim lykillSk As AM0004P1.Key = DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
        lykillSk.ASSVNR = ATSVSK
        lykillSk.KeyPartCount = 1
        AM0004P.ChainKey("*FILE", DirectCast(AM0004P, AM0004P_f).KeyAM0004P1, False)
        agp = If(agp = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agp = "0"c Then
            txtESkattsvf.Text = ATSVSK & " " & ASSVFE
        Else
            txtESkattsvf.Text = ATSVSK & " - Finnst ekki ! "
        End If
    Else
        txtESkattsvf.Visible = False
    End If

    'Rikisfang
    If HelperFunctions.CompareStrings(ATRFAN, "  ") <> 0 Then
        txtERikisfang.Visible = True
        agp = "0"c
        Dim lykill06 As AM0006P1.Key = DirectCast(AM0006P, AM0006P_f).KeyAM0006P1
        lykill06.ARIFKO = ATRFAN
        lykill06.KeyPartCount = 1
        AM0006P.ChainKey("*FILE", DirectCast(AM0006P, AM0006P_f).KeyAM0006P1, False)
        agp = If(agp = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agp = "0"c Then
            txtERikisfang.Text = ATRFAN & " " & ARFANG
        Else
            txtERikisfang.Text = ATRFAN & " - Finnst ekki"
        End If
    Else
        txtERikisfang.Visible = False
    End If

    ' The field is made visible first, so every non-blank ATKYN is shown. Codes 1, 2, 3, 4, 7 and
    ' 8 get fixed text, and any other code appears raw.
    txtEKyn.Visible = True
    'Kyn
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
    ElseIf HelperFunctions.CompareStrings(ATKYN, "7") = 0 Then
        txtEKyn.Text = "Kynsegin/annað fullorðinn"
    ElseIf HelperFunctions.CompareStrings(ATKYN, "8") = 0 Then
        txtEKyn.Text = "Kynsegin/annað barn"
    Else
        txtEKyn.Text = ATKYN
    End If
    'Dags.breytt
    If HelperFunctions.CompareStrings(ATBREY, "        ") <> 0 Then
        wDags6 = "      "
        txtEDagsBreytt.Visible = True
        ' The trimmed value is right-aligned into six characters before the 2-2-2 split. Example:
        ' "123456" shows as 12.34.56, and "12345" becomes " 12345", shown as " 1.23.45".
        wDags6 = MemUnit.MergeRight(ATBREY.Trim(), wDags6)
        txtEDagsBreytt.Text = HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2)
    Else
        txtEDagsBreytt.Visible = False
        txtEDagsBreytt.Text = " "
    End If
    'Dags.nýskráð
    If HelperFunctions.CompareStrings(ATDANY, "        ") <> 0 Then
        wDags6 = "      "
        txtEDagsNyskran.Visible = True
        wDags6 = MemUnit.MergeRight(ATDANY.Trim(), wDags6)
        txtEDagsNyskran.Text = HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2)
    Else
        txtEDagsNyskran.Visible = False
        txtEDagsNyskran.Text = " "
    End If
    'Fæðingardagur
    wCharFart = "    "
    ' Characters 5 to 8 of xATFDAGS, the same positions that txtFDagur shows after its second dot,
    ' become the 4-digit number that Gamall subtracts from the current year.
    wCharFart = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(xATFDAGS, 5, 4), 4)
    wDecFart = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wCharFart), MemUnit.DecimalToMemUnitsSigned(wDecFart, 4, 0)), 4, 0)
    Globals.xgblFart = wDecFart
    Call Gamall()
    txtEAldur.Text = FixedDecimal.ConvertToString(Aldur, 3, 0, False)
    txtFDagur.Text = HelperFunctions.DoBuiltInSubSt(xATFDAGS, 1, 2) & "." & HelperFunctions.DoBuiltInSubSt(xATFDAGS, 3, 2) & "." & HelperFunctions.DoBuiltInSubSt(xATFDAGS, 5, 4)

    If HelperFunctions.CompareStrings(ATKBEID, "          ") <> 0 Then
        Dim wTKennitala As Decimal = New Decimal(0)
        ' ATKBEID is turned into a 10-digit number and used as the AM0001P key. The field stays
        ' hidden when the value is blank or the chain finds nothing.
        wTKennitala = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(ATKBEID), MemUnit.DecimalToMemUnitsSigned(wTKennitala, 10, 0)), 10, 0)
        wCharKenn = MemUnit.MergeRight(ATKERFI, wCharKenn)
        agr = "0"c
        Dim lykill01 As AM0001P1.Key = DirectCast(AM0001P, AM0001P_f).KeyAM0001P1
        lykill01.ATKENN = wTKennitala
        lykill01.KeyPartCount = 1
        AM0001P.ChainKey("*FILE", DirectCast(AM0001P, AM0001P_f).KeyAM0001P1, False)
        agr = If(agr = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
        If agr = "0"c Then
            txtEUmbodsm.Visible = True
            ' ATKENN from the record just chained is written as 10 characters, replacing the
            ' ATKERFI text put in wCharKenn before the chain.
            wCharKenn = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wCharKenn)
            txtEUmbodsm.Text = wCharKenn & " " & ATNAFN
        Else
            txtEUmbodsm.Visible = False
            txtEUmbodsm.Text = " "
        End If
    Else
        txtEUmbodsm.Visible = False
        txtEUmbodsm.Text = " "
    End If
End Sub
''' <summary>
''' Computes Aldur as the current four-digit year minus Globals.xgblFart, truncated to 3 digits.
''' FDAG and FMAN are taken from characters 1 to 2 and 3 to 4 of ATFDAGS, and UMANU and UDAGU from
''' today's month and day.
''' </summary>
Private Sub Gamall()
    Dim DagsStr As String = "          "
    DagsStr = FixedString.AdjustRightLength(Globals.xgblVinnuKtala.ToString("0000000000"), 10)
    FDAG = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(ATFDAGS, 1, 2)), MemUnit.DecimalToMemUnitsSigned(FDAG, 2, 0)), 2, 0)
    FMAN = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(ATFDAGS, 3, 2)), MemUnit.DecimalToMemUnitsSigned(FMAN, 2, 0)), 2, 0)
    UMANU = ASNA.VisualRPG.Runtime.DateTime.GetCommonMonthAsDecimal()
    UDAGU = ASNA.VisualRPG.Runtime.DateTime.GetCommonDayAsDecimal()
    Dim WAR As Decimal = ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal4()
    Aldur = FixedDecimal.Truncate(WAR - Globals.xgblFart, 3, 0, False)
    ' One year is taken off when UDAGS's Dump() text sorts below FDAGS's. Example: a current year
    ' 80 above xgblFart gives Aldur 80, or 79 when the comparison is below zero.
    If HelperFunctions.CompareStrings(UDAGS.Dump(), FDAGS.Dump()) < 0 Then
        Aldur = FixedDecimal.Truncate(Aldur - 1D, 3, 0, False)
    End If
End Sub

End Class
End Namespace
