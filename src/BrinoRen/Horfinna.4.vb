' Implements a search window that finds records by ID number, name or home address, then shows a
' selected party's log entries and household tree. The LostFocus handlers normalise the typed name
' or address into the shared fields NafnUt and Heimchk. They also set the PhoneEntry, NameEntry
' and AddressEntry flags so that one of them is "1". btnLeita_Click calls Fletta, which positions
' the keyed file for that flag and refills the MemFileH1 grid. Double-clicking a grid row chains
' to that record. Fjolskylda and Fyrirtaeki_a_Adila build treeFjolsk through the shared counters
' node and i, so they must run in that nesting.
Imports System.Threading
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form

    Private Sub IONafn_LostFocus_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IONAFN.LostFocus
        ' A blank field leaves the search flags and key fields as they were, so an earlier choice
        ' of search mode still holds.
        If HelperFunctions.CompareStrings(IONAFN.Text, " ") <> 0 Then
            ' Typing "ekkert" blanks the 31-character key instead of running the name reordering
            ' in Rodun.
            If HelperFunctions.CompareStrings(IONAFN.Text, "ekkert") = 0 Then
                NafnUt = "                               "
            Else
                ' NafnInn is trimmed and padded to 31 characters because MILLIN indexes its
                ' characters up to position 31.
                NafnInn = FixedString.AdjustRightLength(IONAFN.Text.Trim(), 31)
                Rodun()
            End If
            ' Leaving the name box makes name search the active mode for Fletta and for the grid
            ' highlighting.
            PhoneEntry = "0"c
            NameEntry = "1"c
            AddressEntry = "0"c
        End If
    End Sub

    Private Sub IOHeima_LostFocus_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOHEIMA.LostFocus
        ' The address key is padded to 21 characters before any comparison, so the blank test
        ' below compares against 21 spaces.
        Heimchk = FixedString.AdjustRightLength(IOHEIMA.Text, 21)
        If HelperFunctions.CompareStrings(Heimchk, "                     ") <> 0 Then
            If HelperFunctions.CompareStrings(Heimchk, "ekkert") = 0 Then
                Heimchk = "                     "
            End If
            PhoneEntry = "0"c
            NameEntry = "0"c
            AddressEntry = "1"c
        End If
    End Sub

    ''' <summary>
    ''' Fletta positions one keyed file on the key of the active search mode, then clears and
    ''' reloads the MemFileH1 grid from that position. When no flag is "1", no Seek happens and the
    ''' grid is still reloaded.
    ''' </summary>
    Private Sub Fletta()

        Dim Teng As String

        Teng = " "

        Me.Cursor = Cursors.WaitCursor

        UpDateTimer()

        If PhoneEntry = "1"c Then

            CType(AM0020P, AM0020P_f).KeyAM0020P1.ATKENN = Kennchk
            CType(AM0020P, AM0020P_f).KeyAM0020P1.KeyPartCount = 1
            AM0020P.Seek("*FILE", CType(AM0020P, AM0020P_f).KeyAM0020P1, 47)

        ElseIf NameEntry = "1"c Then

            ' Merges the literal "00000" into the right end of the name key with MergeRight before
            ' it becomes the ATRANA key.
            NafnUt = MemUnit.MergeRight("00000", NafnUt)
            CType(AM0024L, AM0024L_f).KeyAM0020P1.ATRANA = NafnUt
            CType(AM0024L, AM0024L_f).KeyAM0020P1.KeyPartCount = 1
            AM0024L.Seek("*FILE", CType(AM0024L, AM0024L_f).KeyAM0020P1, 47)

        ElseIf AddressEntry = "1"c Then
            ' Teng is one character long, so the first MergeLeft keeps only the first character of
            ' the uppercased address. The second MergeLeft writes that character back over the
            ' start of Heimchk. Only the leading letter becomes uppercase.
            Teng = MemUnit.MergeLeft(Heimchk.ToUpper(), Teng)
            Heimchk = MemUnit.MergeLeft(Teng, Heimchk)
            CType(AM0023L, AM0023L_f).KeyAM0020P1.ATHEIM = Heimchk
            CType(AM0023L, AM0023L_f).KeyAM0020P1.KeyPartCount = 1
            AM0023L.Seek("*FILE", CType(AM0023L, AM0023L_f).KeyAM0020P1, 47)


        End If

        ' The reload runs after the Seek, so MemFileH1Load reads onward from the position set
        ' above.
        MemFileH1Clear()
        MemFileH1Load()
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub btnLeita_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeita.Click

        ' At least one of ID, name or address must be filled in, otherwise only a message box is
        ' shown.
        If HelperFunctions.CompareStrings(IOKENN.Text, " ") = 0 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") = 0 AndAlso HelperFunctions.CompareStrings(IOHEIMA.Text, " ") = 0 Then
            MessageBox.Show(Me, "Setja þarf inn kennitölu, nafn eða heimili", "Vantar í leitarsvæðin", MessageBoxButtons.OK)
        Else
            ' NuMaLeita stays False while Fletta reloads the grid and becomes True only after the
            ' first row has been chained.
            NuMaLeita = False
            Fletta()

            ' Chains to relative record 1 of MemFileH1 so that the first loaded row is current
            ' before its ID is compared below.
            MemFileH1.ChainRRN("*FILE", 1, False)

            Globals.xgblDalkur = 0

            tabControl1.SelectedIndex = 0

            NuMaLeita = True
            ' When the typed ID equals xATKENN after the chain, that party is opened through
            ' NaiAdila. Otherwise HreinsaEinst runs instead.
            If HelperFunctions.CompareStrings(IOKENN.Text, xATKENN) = 0 Then
                NaiAdila()
            Else
                HreinsaEinst()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rodun reorders the name in MILLIN, then translates NafnUt from the FRA characters to the TIL
    ''' characters and pads the result to 31.
    ''' </summary>
    Private Sub Rodun()

        MILLIN()


        NafnUt = FixedString.AdjustRightLength(HelperFunctions.DoXlate(FRA.ToString(), TIL.ToString(), NafnUt, 1), 31)


    End Sub

    ''' <summary>
    ''' MILLIN moves the last word of a name of three or more words to second place in NafnUt. For
    ''' example "Jon Pall Jonsson" becomes "Jon Jonsson Pall". Names of one or two words are copied
    ''' unchanged.
    ''' </summary>
    Private Sub MILLIN()

        Dim LW_FYRSTA As Decimal
        Dim LW_SIDASTA As Decimal


        ' The substring arithmetic below treats array element k as the character at 1-based
        ' position k+1 of NafnInn.
        HelperFunctions.MoveStringToArray(NafnInn, NAARR, 0, False)

        LW_FYRSTA = 1

        ' Finds the first blank element. For "Jon Pall Jonsson" this stops at LW_FYRSTA = 3, which
        ' is also the length of the first word. With no blank it ends at 32, and the reorder is
        ' skipped.
        While LW_FYRSTA <= 31
            If HelperFunctions.CompareStrings(NAARR(CInt(LW_FYRSTA)), " ") = 0 Then
                Exit While
            End If
            LW_FYRSTA = FixedDecimal.Truncate(LW_FYRSTA + 1, 3, 0, False)
        End While

        LW_SIDASTA = 0

        Dim FrekariMillinafn As Decimal

        FrekariMillinafn = 30

        ' Scans backward from element 30, counting the non-blank characters of the last word in
        ' LW_SIDASTA. It stops on the blank in front of that word. For "Jon Pall Jonsson" the scan
        ' ends with LW_SIDASTA = 7 and FrekariMillinafn = 8.
        While FrekariMillinafn >= LW_FYRSTA
            If HelperFunctions.CompareStrings(NAARR(CInt(FrekariMillinafn)), " ") <> 0 Then
                LW_SIDASTA = FixedDecimal.Truncate(LW_SIDASTA + 1, 3, 0, False)
            End If
            If (HelperFunctions.CompareStrings(NAARR(CInt(FrekariMillinafn)), " ") = 0) AndAlso (LW_SIDASTA <> 0) Then
                Exit While
            End If
            FrekariMillinafn = FixedDecimal.Truncate(FrekariMillinafn - 1, 3, 0, False)
        End While

        ' The reorder needs a middle part, so the blank found before the last word must lie after
        ' the first blank. For "Jon Jonsson" both scans stop at 3, and NafnInn is used as is.
        If ((LW_FYRSTA < 31) AndAlso (FrekariMillinafn > LW_FYRSTA) AndAlso (FrekariMillinafn < 31)) Then
            Fornafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, 1, CInt(LW_FYRSTA)), 31)
            Dim SPLUS1 As Decimal = FixedDecimal.Truncate(1 + FrekariMillinafn, 3, 0, False)
            ' The substring starts one position early, so it takes the leading blank with it. In
            ' the example that is positions 9 to 16, " Jonsson". Trim removes the blank.
            Eftirnafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, CInt(SPLUS1), CInt(LW_SIDASTA + 1)), 31)
            Dim FPLUS1 As Decimal = FixedDecimal.Truncate(1 + LW_FYRSTA, 3, 0, False)
            Dim ML_L As Decimal = FixedDecimal.Truncate(FrekariMillinafn - LW_FYRSTA, 3, 0, False)
            ' Takes positions LW_FYRSTA+1 to FrekariMillinafn, which is " Pall" in the example,
            ' positions 4 to 8. Trim removes the leading blank.
            Millinafn = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(NafnInn, CInt(FPLUS1), CInt(ML_L)), 31)
            NafnUt = FixedString.AdjustRightLength(Fornafn.Trim() & " " _
                        & Eftirnafn.Trim() & " " _
                        & Millinafn.Trim(), 31)
        Else
            NafnUt = NafnInn
        End If

    End Sub

    ''' <summary>
    ''' Highlights the column of the active search: PhoneEntry column 0, NameEntry column 2, AddressEntry column 3. Column
    ''' 1 is never changed.
    ''' </summary>
    Private Sub dataGrid1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGrid1.CellFormatting

        ' When none of the three flags is "1", the column colours are left as they were. Because
        ' the column default styles are set, each call repaints whole columns, not single cells.
        If PhoneEntry = "1"c Then
            dataGrid1.Columns(0).DefaultCellStyle.BackColor = Color.LemonChiffon
            dataGrid1.Columns(2).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.White
        ElseIf NameEntry = "1"c Then
            dataGrid1.Columns(0).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(2).DefaultCellStyle.BackColor = Color.LemonChiffon
            dataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.White
        ElseIf AddressEntry = "1"c Then
            dataGrid1.Columns(0).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(2).DefaultCellStyle.BackColor = Color.White
            dataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.LemonChiffon

        End If

    End Sub

    Private Sub btnBuid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuid.Click
        Me.Close()
    End Sub

    Private Sub dataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataGrid1.DoubleClick

        If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
        ' Reads the hidden wRRN1 cell of the first selected row and truncates it to five integer
        ' digits. The result is the relative record number in MemFileH1.
        cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False)

        MemFileH1.ChainRRN("*FILE", CInt(cRRN1), False)
        ' Converts xATKENN to memory units, merges them right-aligned over the 10-digit packed
        ' value of Paktal, and turns the result back into a decimal.
        Paktal = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(xATKENN),
                                           MemUnit.DecimalToMemUnitsSigned(Paktal, 10, 0)), 10, 0)
        NaiAdila()

        Me.Cursor = Cursors.Default


    End Sub


    Private Sub IOKENN_MouseHover_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOKENN.MouseHover
        MSG.Text = "Aðalleit eftir kennitölu, hægt að bæta póstnúmeri við leit !"
    End Sub

    Private Sub IONAFN_MouseHover_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IONAFN.MouseHover
        MSG.Text = "Aðalleit eftir nafni og eftirnafni, hægt að bæta póstnúmeri við leit !"
    End Sub

    Private Sub IOHEIMA_MouseHover_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOHEIMA.MouseHover
        MSG.Text = "Aðalleit eftir heimili, hægt að bæta póstnúmeri við leit !"
    End Sub

    Private Sub Form2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        MSG.Text = "Sláðu inn kennitölu eða leitaðu eftir nafni og tvísmelltu á þá línu sem þú vilt skoða !"
    End Sub

    Private Sub IOPONR_MouseHover_1(ByVal sender As Object, ByVal e As System.EventArgs)
        MSG.Text = "Bara er hægt að nota póstnúmer sem viðbótarleitarskilyrði !"
    End Sub

    Private Sub dataGrid1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataGrid1.MouseHover
        MSG.Text = "Allar færslur birtast hér sem finnast m.v. leitarskilyrðin!"
    End Sub

    Private Sub dataGrid1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dataGrid1.Scroll

        ' wTeljaskroll counts scroll events and wraps within five integer digits.
        wTeljaskroll = FixedDecimal.Truncate(wTeljaskroll + 1, 5, 0, False)

        ' Integer division turns the pixel offset into rows scrolled past. For example, 20
        ' displayed rows plus 600 \ 20 = 30 hidden rows reaches 50. When that equals a RowCount of
        ' 50, the bottom is visible and MemFileH1Load is called to add rows.
        If (dataGrid1.DisplayedRowCount(False) + dataGrid1.VerticalScrollingOffset \ dataGrid1.RowTemplate.Height >= dataGrid1.RowCount) Then

            Me.Cursor = Cursors.WaitCursor

            MemFileH1Load()

            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' GetAnnall fills dataGrid3 with one row for each AM0008P record whose key equals
    ''' Globals.xgblKennitala. xAMRRN1 numbers the rows from 1.
    ''' </summary>
    Private Sub GetAnnall()

        xAMRRN1 = 0

        ' Clearing the dataset first keeps entries from a previously shown party out of the grid.
        MemFileH3.DataSet.Clear()


        CType(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
        CType(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
        AM0008P.Seek("*FILE", CType(AM0008P, AM0008P_f).KeyAM0008P1, 47)

        ahe = "0"c

        CType(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
        CType(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1

        AM0008P.ReadEqualKey("*FILE", CType(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
        ' The read reports end-of-file through the thread's named data slot "%eof". The indicator
        ' ahe becomes "1" once no further record with the same key exists, and that ends the loop.
        ahe = If(ahe = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

        While (ahe = "0"c)

            xAMTEXT = MemUnit.MergeLeft(AMTEXT, xAMTEXT)
            ' Builds a dd.mm.yy date. Day and month are zero-padded to two digits, and the
            ' substring from position 3 takes the last two digits of a four-digit year.
            xAMDAGS = FixedString.AdjustRightLength(AMSTDD.ToString("00") & "." & AMSTMM.ToString("00") &
                          "." & HelperFunctions.DoBuiltInSubSt(AMSTAA.ToString(), 3, 2), 8)
            xAMSTUS = AMSTUS


            xAMRRN1 = FixedDecimal.Truncate(xAMRRN1 + 1, 5, 0, False)

            ' Each write adds the current x-fields as one row of format MemFile3Fmt to MemFileH3.
            MemFileH3.Write("MemFile3Fmt", fh)


            ahe = "0"c

            CType(AM0008P, AM0008P_f).KeyAM0008P1.AMKENN = Globals.xgblKennitala
            CType(AM0008P, AM0008P_f).KeyAM0008P1.KeyPartCount = 1
            AM0008P.ReadEqualKey("*FILE", CType(AM0008P, AM0008P_f).KeyAM0008P1, False, False)
            ahe = If(ahe = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

        End While

        dataGrid3.DataSource = MemFileH3.DataSet.Tables(0)

    End Sub

    ''' <summary>
    ''' Fjolskylda builds treeFjolsk for the household key Globals.xgblFjolsk. Each person becomes a
    ''' top node at index node, with child nodes for address, age, log entries, phone numbers and,
    ''' through Fyrirtaeki_a_Adila, companies.
    ''' </summary>
    Private Sub Fjolskylda()

        i = 0
        node = 0
        wKomidFyrstaFyrirtaeki = False

        treeFjolsk.Nodes.Clear()

        CType(AM0001L, AM0001L_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolsk
        CType(AM0001L, AM0001L_f).KeyAM0001P1.KeyPartCount = 1
        AM0001L.Seek("AM0001P1", CType(AM0001L, AM0001L_f).KeyAM0001P1, 47)


        agz = "0"c

        CType(AM0001L, AM0001L_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolsk
        CType(AM0001L, AM0001L_f).KeyAM0001P1.KeyPartCount = 1

        AM0001L.ReadEqualKey("AM0001P1", CType(AM0001L, AM0001L_f).KeyAM0001P1, False, False)
        agz = If(agz = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)


        ' When no household member is found, the household key is looked up as an ID in AM0020P. A
        ' single node then shows that ID and name with the "/Látin(n)" suffix, or a no-information
        ' text.
        If agz = "1"c Then

            ahf = "0"c
            CType(AM0020P, AM0020P_f).KeyAM0020P1.ATKENN = Globals.xgblFjolsk
            CType(AM0020P, AM0020P_f).KeyAM0020P1.KeyPartCount = 1
            AM0020P.ChainKey("*FILE", CType(AM0020P, AM0020P_f).KeyAM0020P1, False)
            ahf = If(ahf = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)

            If ahf = "0"c Then

                ' MergeRight of the 10-digit ATKENN into wKennChar gives the zero-padded ID text
                ' shown in the node.
                wKennChar = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wKennChar)
                treeFjolsk.Nodes.Add(wKennChar & " - " & ATNAFN.Trim() & " /Látin(n)")

            Else
                treeFjolsk.Nodes.Add("Engar upplýsingar fundust...")

            End If


        Else

            ' The loop also ends at the first record whose ATEINK is not "E", so only the leading
            ' run of such records becomes person nodes.
            While ((agz = "0"c) AndAlso (HelperFunctions.CompareStrings(ATEINK, "E") = 0))

                Globals.xgblVinnuKtala = ATKENN
                Globals.xgblKyn = ATKYN
                Globals.xgblEink = ATEINK
                Globals.xgblFart = ATFART

                wKennChar = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATKENN, 10, 0), wKennChar)
                treeFjolsk.Nodes.Add(wKennChar & " - " & ATNAFN.Trim())

                treeFjolsk.Nodes(CInt(node)).ForeColor = Color.MidnightBlue

                ahg = "0"c
                ' Looks up the postcode ATPONR in AM0005P to get the place name APPOST. A missing
                ' code gives a "Finnst ekki !" text instead.
                CType(AM0005P, AM0005P_f).KeyAM0005P1.APPONR = ATPONR
                CType(AM0005P, AM0005P_f).KeyAM0005P1.KeyPartCount = 1
                AM0005P.ChainKey("*FILE", CType(AM0005P, AM0005P_f).KeyAM0005P1, False)
                ahg = If(ahg = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)
                If ahg = "0"c Then
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add(ATHEIM.Trim() & " " & FixedDecimal.ConvertToString(ATPONR, 3, 0, False) & " - " & APPOST)
                Else
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add(ATHEIM.Trim() & " " & FixedDecimal.ConvertToString(ATPONR, 3, 0, False) & " - Finnst ekki !")
                End If

                Globals.xgblVinnuKtala = ATKENN
                Globals.xgblEink = ATEINK
                Globals.xgblFart = ATFART
                ' Gamall computes Aldur from the work-ID globals set just above, so those globals
                ' must be set before the call.
                Gamall()
                treeFjolsk.Nodes(CInt(node)).Nodes.Add("Aldur: " & Aldur.ToString())

                ' AnnSimi sets AnnallFannst and SimiFannst for the current person.
                AnnSimi()

                If AnnallFannst Then
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add("Annálsfærslur skráðar")
                Else
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add("Engar Annálsfærslur")
                End If

                If SimiFannst Then
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add("Símanúmer skráð")
                Else
                    treeFjolsk.Nodes(CInt(node)).Nodes.Add("Engin símanúmer")
                End If

                ' Four child nodes now exist under the person: address, age, log and phone at
                ' indexes 0 to 3. Fyrirtaeki_a_Adila therefore finds its heading at index 4. It
                ' searches with this person's ID as the household key.
                Globals.xgblFjolskLeit = ATKENN

                Fyrirtaeki_a_Adila()

                ' node is advanced only after Fyrirtaeki_a_Adila has used it to address this
                ' person's node.
                node = FixedDecimal.Truncate(node + 1, 3, 0, False)


                ' Finn næsta einstakling sem búsettur er á sama heimili.
                ' Ef einhver finnst er hann skráður undir heimilisfangið


                agz = "0"c
                CType(AM0001L, AM0001L_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolsk
                CType(AM0001L, AM0001L_f).KeyAM0001P1.KeyPartCount = 1
                AM0001L.ReadEqualKey("AM0001P1", CType(AM0001L, AM0001L_f).KeyAM0001P1, False, False)
                agz = If(agz = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

            End While

            ' Sýni einstaklinga og fyrirtækin sem þeir eru skráðir fyrir.

            treeFjolsk.ExpandAll()
            treeFjolsk.SelectedNode = treeFjolsk.Nodes(0)

        End If
    End Sub


    ''' <summary>
    ''' Fyrirtaeki_a_Adila reads every AM0001Fyr record keyed by Globals.xgblFjolskLeit, skips those
    ''' whose F_ATEINK is "E", and lists the rest as companies under the current person node.
    ''' </summary>
    Private Sub Fyrirtaeki_a_Adila()

        wStartNode = 2

        CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolskLeit
        CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.KeyPartCount = 1
        AM0001Fyr.Seek("*FILE", CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1, 47)

        ahh = "0"c
        CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolskLeit
        CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.KeyPartCount = 1
        AM0001Fyr.ReadEqualKey("*FILE", CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1, False, False)
        ahh = If(ahh = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

        wKomidFyrstaFyrirtaeki = False
        i = 0


        While (ahh = "0"c)

            ' Records marked "E" are only skipped by reading the next record, so no node is added
            ' and i is not advanced for them.
            If HelperFunctions.CompareStrings(F_ATEINK, "E") = 0 Then

                ahh = "0"c
                CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolskLeit
                CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.KeyPartCount = 1
                AM0001Fyr.ReadEqualKey("*FILE", CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1, False, False)
                ahh = If(ahh = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

            Else

                Globals.xgblVinnuKtala = F_ATKENN
                Globals.xgblFart = F_ATFART
                Globals.xgblEink = F_ATEINK

                Gamall()

                AnnSimi()

                wFj_KennChar = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(F_ATKENN, 10, 0), wFj_KennChar)

                ' Convert.ToInt32 of False gives 0, so this branch runs only for the first
                ' company. It adds the heading that becomes child node 4. Its wording depends on
                ' whether Globals.xgblKyn, set for the person in Fjolskylda, is "1".
                If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(wKomidFyrstaFyrirtaeki)), "0") = 0 Then
                    If HelperFunctions.CompareStrings(Globals.xgblKyn, "1") = 0 Then
                        treeFjolsk.Nodes(CInt(node)).Nodes.Add("---------- Viðkomandi er skráður fyrir eftirfarandi fyrirtækjum:")
                    Else
                        treeFjolsk.Nodes(CInt(node)).Nodes.Add("---------- Viðkomandi er skráð fyrir eftirfarandi fyrirtækjum:")
                    End If
                    wKomidFyrstaFyrirtaeki = True
                End If

                ' Each company goes under child 4 at index i. i starts at 0 for each person and
                ' counts only companies, so it matches the index of the node just added.
                treeFjolsk.Nodes(CInt(node)).Nodes(4).BackColor = Color.White
                treeFjolsk.Nodes(CInt(node)).Nodes(4).Nodes.Add(wFj_KennChar & " - " & F_ATNAFN)
                treeFjolsk.Nodes(CInt(node)).Nodes(4).Nodes(CInt(i)).ForeColor = Color.MidnightBlue

                ahg = "0"c
                CType(AM0005P, AM0005P_f).KeyAM0005P1.APPONR = F_ATPONR
                CType(AM0005P, AM0005P_f).KeyAM0005P1.KeyPartCount = 1
                AM0005P.ChainKey("*FILE", CType(AM0005P, AM0005P_f).KeyAM0005P1, False)
                ahg = If(ahg = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "0"c, "1"c)

                If ahg = "0"c Then
                    treeFjolsk.Nodes(CInt(node)).Nodes(4).Nodes(CInt(i)).Nodes.Add(F_ATHEIM.Trim() & " " & FixedDecimal.ConvertToString(F_ATPONR, 3, 0, False) & " - " & APPOST)
                Else
                    treeFjolsk.Nodes(CInt(node)).Nodes(4).Nodes(CInt(i)).Nodes.Add(F_ATHEIM.Trim() & " " & FixedDecimal.ConvertToString(F_ATPONR, 3, 0, False) & " -  Finnst ekki !")
                End If

                ' Aldur here is the value Gamall computed from this company's globals earlier in
                ' this pass.
                treeFjolsk.Nodes(CInt(node)).Nodes(4).Nodes(CInt(i)).Nodes.Add("Aldur: " & FixedDecimal.ConvertToString(Aldur, 3, 0, False))

                i = FixedDecimal.Truncate(i + 1, 3, 0, False)

                ahh = "0"c
                CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.ATFJSK = Globals.xgblFjolskLeit
                CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1.KeyPartCount = 1
                AM0001Fyr.ReadEqualKey("*FILE", CType(AM0001Fyr, AM0001Fyr_f).KeyAM0001P1, False, False)
                ahh = If(ahh = "0"c AndAlso Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "0"c, "1"c)

            End If


        End While

    End Sub


End Class
End Namespace
