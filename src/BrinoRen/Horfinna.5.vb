' Looks up a person by the number typed into xATKENN and fills the form's detail tabs from the
' record files. NaiAdila turns the entered text into the numeric key and chains AM0020P. Only when
' a record is found does it call the section loaders and pick the starting tab from
' Globals.xgblDalkur. Einstaklingur copies the found record's ATKENN, ATFJSK and ATMAKI into
' Globals before its own chains, and Simaskra later keys on those saved values. Each lookup sets a
' flag to "0", fills the key, runs ChainKey or ReadEqualKey, and the flag becomes "1" when the
' thread's %notfound or %eof slot is set.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits Form

    Private Sub NaiAdila()

        ' Merges the characters of xATKENN right-aligned into the 10-digit decimal wKtala, which
        ' becomes the key for this chain and for AM0050P in Einstaklingur.
        wKtala = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(xATKENN), MemUnit.DecimalToMemUnitsSigned(wKtala, 10, 0)), 10, 0)
        tabControl1.Enabled = True
        tabControl1.SelectedIndex = 0

        ' The flag has to be "0" before the chain, because the assignment after it reads %notfound
        ' only while the flag is still "0"; a leftover "1" would always report not found.
        ahg = "0"

        With DirectCast(AM0020P, AM0020P_f).KeyAM0020P1
            .ATKENN = wKtala
            .KeyPartCount = 1
        End With
        Call AM0020P.ChainKey("*FILE", DirectCast(AM0020P, AM0020P_f).KeyAM0020P1, False)
        ' With ahg at "0", the result is "1" when the %notfound slot holds True and "0" otherwise,
        ' so "0" means the person was found.
        Me.ahg = If(Not If(ahg = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)

        ' Einstaklingur runs first because it stores Globals.xgblKennitala, which Simaskra uses as
        ' its read key.
        If ahg = "0" Then
            groupBox3.Visible = True
            Call Einstaklingur()
            Call Fjolskylda()
            Call Simaskra()
            Call GetAnnall()
            Call Logga_i_Annal()
            Call GetLoggskra()
            ' xgblDalkur 5 opens the tab at index 2 and 6 opens index 3; any other value stays on
            ' the first tab.
            If Globals.xgblDalkur = 5 Then
                tabControl1.SelectedIndex = 2

            Else
                If Globals.xgblDalkur = 6 Then
                    tabControl1.SelectedIndex = 3
                Else
                    tabControl1.SelectedIndex = 0
                End If

            End If

        ElseIf ahg = "1" Then
            ' On a miss, groupBox3 is not made visible, no loader runs and the tab control stays
            ' on index 0.
            System.Windows.Forms.MessageBox.Show(Me, "Engin aðili finnst m.v. leit", "Enginn fannst !", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub
    ''' <summary>
    ''' Fills the individual tab from the record found in NaiAdila, resolving codes into text and
    ''' looking up spouse and family members in AM0001P, then AM0020P.
    ''' </summary>
    Private Sub Einstaklingur()
        Dim wKennitala As String = "        "
        Dim wKennitala10 As String = "          "


        ' Saved before the chains below, so later lookups and other loaders use these values and
        ' not whatever the current record fields hold afterwards.
        Globals.xgblKennitala = ATKENN
        Globals.xgblFjolsk = ATFJSK
        Globals.xgblMaki = ATMAKI

        ahf = "0"

        With DirectCast(AM0050P, AM0050P_f).KeyAM0050P1
            .ALKENN = wKtala
            .KeyPartCount = 1
        End With
        Call AM0050P.ChainKey("*FILE", DirectCast(AM0050P, AM0050P_f).KeyAM0050P1, False)
        Me.ahf = If(Not If(ahf = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)

        ' With no AM0050P record (ahf "1") the name comes from xATKENN's form field. Otherwise it
        ' comes from ALBNAF. For xATKENN "1234567890" the label reads "123456-7890  " followed by
        ' the trimmed name.
        If ahf = "1" Then
            Me.lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(Me.xATKENN, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(Me.xATKENN, 7, 4) + "  " + Me.xATNAFN.Trim
        Else
            Me.lblKennitalaogNafn.Text = HelperFunctions.DoBuiltInSubSt(Me.xATKENN, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(Me.xATKENN, 7, 4) + "  " + Me.ALBNAF.Trim
        End If

        Me.txtEHeimili.Text = ATHEIM

        ' Four blanks means no code, so the field is hidden and AM0004P is not read.
        If HelperFunctions.CompareStrings(ATSVFE, "    ") <> 0 Then
            Me.txtESvfelag.Visible = True
            ahg = "0"
            With DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
                .ASSVNR = ATSVFE
                .KeyPartCount = 1
            End With
            Call AM0004P.ChainKey("*FILE", DirectCast(AM0004P, AM0004P_f).KeyAM0004P1, False)
            Me.ahg = If(Not If(ahg = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
            If ahg = "0" Then
                Me.txtESvfelag.Text = ATSVFE + " " + ASSVFE
            Else
                Me.txtESvfelag.Text = ATSVFE + " - Finnst ekki ! "
            End If

        Else
            Me.txtESvfelag.Visible = False
        End If

        Me.txtEKyn.Visible = True
        ' Blank hides the field, codes 1 to 4 get a text, and any other code is shown as it is.
        If HelperFunctions.CompareStrings(ATKYN, " ") = 0 Then
            Me.txtEKyn.Visible = False
        ElseIf HelperFunctions.CompareStrings(ATKYN, "1") = 0 Then
            Me.txtEKyn.Text = "Karlmaður 18 ára og eldri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "2") = 0 Then
            Me.txtEKyn.Text = "Kona 18 ára og eldri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "3") = 0 Then
            Me.txtEKyn.Text = "Drengur 17 ára og yngri"
        ElseIf HelperFunctions.CompareStrings(ATKYN, "4") = 0 Then
            Me.txtEKyn.Text = "Stúlka 17 ára og yngri"
        Else
            Me.txtEKyn.Text = ATKYN
        End If

        Me.txtEHjusk.Visible = True
        ' Same scheme as above: blank hides, known codes get a text, and an unknown code is shown
        ' raw.
        If HelperFunctions.CompareStrings(ATHJU, " ") = 0 Then
            Me.txtEHjusk.Visible = False
        ElseIf HelperFunctions.CompareStrings(ATHJU, "L") = 0 Then
            Me.txtEHjusk.Text = "Lögheimili á Ísl. með óskráðum útlending"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "0") = 0 Then
            Me.txtEHjusk.Text = "Lögheimili erl. með óskráðum útlendingi"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "1") = 0 Then
            Me.txtEHjusk.Text = "Ógift(ur)"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "3") = 0 Then
            Me.txtEHjusk.Text = "Gift(ur)"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "4") = 0 Then
            Me.txtEHjusk.Text = "Ekkill/Ekkja"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "5") = 0 Then
            Me.txtEHjusk.Text = "Skilin(n) að borði og sæng"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "6") = 0 Then
            Me.txtEHjusk.Text = "Skilin(n) að lögum"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "7") = 0 Then
            Me.txtEHjusk.Text = "Hjón, en ekki í samvistum"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "8") = 0 Then
            Me.txtEHjusk.Text = "Býr með útlendingi með úrlendisrétt"
        ElseIf HelperFunctions.CompareStrings(ATHJU, "9") = 0 Then
            Me.txtEHjusk.Text = "Hjúskaparstaða óupplýst"
        Else
            Me.txtEHjusk.Text = ATHJU
        End If

        ' Zero means no date. Otherwise the 8 digits are cut as DDMMYYYY, so 15032001 shows as
        ' "15.03.2001".
        If Not ATDAGSA = 0 Then
            Me.txtEAfdrif.Visible = True
            Me.txtEDagsAfdrif.Visible = True
            Me.txtEAfdrif.Text = ATAFDR
            wKennitala = "        "
            wKennitala = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATDAGSA, 8, 0), wKennitala)
            Me.txtEDagsAfdrif.Text = HelperFunctions.DoBuiltInSubSt(wKennitala, 1, 2) + "." + HelperFunctions.DoBuiltInSubSt(wKennitala, 3, 2) + "." + HelperFunctions.DoBuiltInSubSt(wKennitala, 5, 4)
        Else
            Me.txtEAfdrif.Visible = False
            Me.txtEDagsAfdrif.Visible = False

        End If
        ' The 6-digit date is cut in pairs, so 150301 shows as "15.03.01".
        If Not ATDABR = 0 Then
            wDags6 = "      "
            Me.txtEDagsBreytt.Visible = True
            wDags6 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATDABR, 6, 0), wDags6)
            Me.txtEDagsBreytt.Text = HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2)
        Else
            Me.txtEDagsBreytt.Visible = False
            Me.txtEDagsBreytt.Text = " "
        End If

        ' GamallLatinn reads xgblVinnuKtala, so this must be set before the call for Aldur to
        ' belong to this person.
        Globals.xgblVinnuKtala = Me.ATKENN
        Call GamallLatinn()
        Me.txtEAldur.Text = FixedDecimal.ConvertToString(Aldur, 3, 0, False)

        ' A name of 31 blanks counts as no new name.
        If HelperFunctions.CompareStrings(ATNYNA, "                               ") = 0 Then
            Me.txtENyttNafn.Visible = False
            Me.txtENyttNafn.Text = " "
        Else
            Me.txtENyttNafn.Visible = True
            Me.txtENyttNafn.Text = ATNYNA.Trim
        End If

        ' A non-zero new number is padded to 10 digits and split 6-4, as in the label above.
        If ATNYKT = 0 Then
            Me.txtENyKtala.Visible = False
            Me.txtENyKtala.Text = " "
        Else
            wKennitala10 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATNYKT, 10, 0), wKennitala10)
            Me.txtENyKtala.Visible = True
            Me.txtENyKtala.Text = HelperFunctions.DoBuiltInSubSt(wKennitala10, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(wKennitala10, 7, 4)
        End If


        ' Spouse: AM0001P is tried first, and AM0020P is tried as a fallback.
        If Not Globals.xgblMaki = 0 Then
            Me.txtEMaki.Visible = True
            ahi = "0"
            With DirectCast(AM0001P, AM0001P_f).KeyAM0001P1
                .ATKENN = Globals.xgblMaki
                .KeyPartCount = 1
            End With
            Call AM0001P.ChainKey("*FILE", DirectCast(AM0001P, AM0001P_f).KeyAM0001P1, False)
            Me.ahi = If(Not If(ahi = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
            ' The plain display needs both a hit and ATEINK "E". A miss, or a hit with any other
            ' ATEINK, falls through to AM0020P, where a hit is marked "/ Látin(n)".
            If HelperFunctions.CompareStrings(ATEINK, "E") = 0 AndAlso ahi = "0" Then
                WKENNI = "          "
                WKENNI = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(Globals.xgblMaki, 10, 0), WKENNI)
                Me.txtEMaki.Text = HelperFunctions.DoBuiltInSubSt(WKENNI, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(WKENNI, 7, 4) + " " + ATNAFN.Trim
            Else
                ahj = "0"
                With DirectCast(AM0020P, AM0020P_f).KeyAM0020P1
                    .ATKENN = Globals.xgblMaki
                    .KeyPartCount = 1
                End With
                Call AM0020P.ChainKey("*FILE", DirectCast(AM0020P, AM0020P_f).KeyAM0020P1, False)
                Me.ahj = If(Not If(ahj = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
                If ahj = "0" Then
                    WKENNI = "          "
                    WKENNI = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(Globals.xgblMaki, 10, 0), WKENNI)
                    Me.txtEMaki.Text = HelperFunctions.DoBuiltInSubSt(WKENNI, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(WKENNI, 7, 4) + " " + ATNAFN.Trim + "/ Látin(n)"

                Else
                    Me.txtEMaki.Text = " "
                    Me.txtEMaki.Visible = False
                End If
            End If

        Else
            Me.txtEMaki.Text = " "
            Me.txtEMaki.Visible = False
        End If

        ' Family follows the spouse pattern but without the ATEINK test, so any AM0001P hit is
        ' shown plainly.
        If Not Globals.xgblFjolsk = 0 Then
            Me.txtEFjolsk.Visible = True
            ahi = "0"
            With DirectCast(AM0001P, AM0001P_f).KeyAM0001P1
                .ATKENN = Globals.xgblFjolsk
                .KeyPartCount = 1
            End With
            Call AM0001P.ChainKey("*FILE", DirectCast(AM0001P, AM0001P_f).KeyAM0001P1, False)
            Me.ahi = If(Not If(ahi = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
            If ahi = "0" Then
                WKENNI = "          "
                WKENNI = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(Globals.xgblFjolsk, 10, 0), WKENNI)
                Me.txtEFjolsk.Text = HelperFunctions.DoBuiltInSubSt(WKENNI, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(WKENNI, 7, 4) + " " + ATNAFN.Trim

            Else
                ahj = "0"
                With DirectCast(AM0020P, AM0020P_f).KeyAM0020P1
                    .ATKENN = Globals.xgblFjolsk
                    .KeyPartCount = 1
                End With
                Call AM0020P.ChainKey("*FILE", DirectCast(AM0020P, AM0020P_f).KeyAM0020P1, False)
                Me.ahj = If(Not If(ahj = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
                If ahj = "0" Then
                    WKENNI = "          "
                    WKENNI = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(Globals.xgblFjolsk, 10, 0), WKENNI)
                    Me.txtEFjolsk.Text = HelperFunctions.DoBuiltInSubSt(WKENNI, 1, 6) + "-" + HelperFunctions.DoBuiltInSubSt(WKENNI, 7, 4) + " " + ATNAFN.Trim + "/ Látin(n)"

                Else
                    Me.txtEFjolsk.Text = " "
                    Me.txtEFjolsk.Visible = False
                End If
            End If

        Else
            Me.txtEFjolsk.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Computes Aldur as whole years between the date encoded in xgblVinnuKtala and ATDAGSA.
    ''' </summary>
    Private Sub GamallLatinn()
        Dim RYearFart As Decimal
        Dim wDagur As Decimal
        Dim wKennitala As String = "          "
        Dim wdags8 As String = "        "

        ' The format string pads the number with leading zeros to 10 digits, so the character
        ' positions used below always exist.
        wKennitala = FixedString.AdjustRightLength(Globals.xgblVinnuKtala.ToString("0000000000"), 10)

        ' Characters 1-2 go to FDAG and characters 3-4 go to FMAN as 2-digit decimals.
        FDAG = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wKennitala, 1, 2)), MemUnit.DecimalToMemUnitsSigned(FDAG, 2, 0)), 2, 0)

        FMAN = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wKennitala, 3, 2)), MemUnit.DecimalToMemUnitsSigned(FMAN, 2, 0)), 2, 0)

        ' Characters 5-6 fill the right half of wCharFart. The left half gets "18", "19" or "20"
        ' from character 10. For any other final digit, the left half stays blank.
        wCharFart = "    "
        wCharFart = MemUnit.MergeRight(HelperFunctions.DoBuiltInSubSt(wKennitala, 5, 2), wCharFart)
        If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wKennitala, 10, 1), "8") = 0 Then
            wCharFart = MemUnit.MergeLeft("18", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wKennitala, 10, 1), "9") = 0 Then
            wCharFart = MemUnit.MergeLeft("19", wCharFart)
        ElseIf HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(wKennitala, 10, 1), "0") = 0 Then
            wCharFart = MemUnit.MergeLeft("20", wCharFart)
        End If

        ' Example: 1503804329 gives "80" with final digit 9, so wCharFart is "1980" and wDagur is
        ' 1980.
        wDagur = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wCharFart), MemUnit.DecimalToMemUnitsSigned(wDagur, 4, 0)), 4, 0)

        ' ATDAGSA is split like a DDMMYYYY date: 20062015 gives UDAGU 20, UMANU 06 and RYearFart
        ' 2015.
        wdags8 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATDAGSA, 8, 0), wdags8)
        UDAGU = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wdags8, 1, 2)), MemUnit.DecimalToMemUnitsSigned(UDAGU, 2, 0)), 2, 0)
        UMANU = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wdags8, 3, 2)), MemUnit.DecimalToMemUnitsSigned(UMANU, 2, 0)), 2, 0)
        RYearFart = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wdags8, 5, 4)), MemUnit.DecimalToMemUnitsSigned(RYearFart, 4, 0)), 4, 0)
        ' With the numbers above, Aldur is 2015 - 1980 = 35, truncated to 3 digits.
        Aldur = FixedDecimal.Truncate(RYearFart - wDagur, 3, 0, False)

        ' The one-year reduction is decided by comparing the character images of UDAGS and FDAGS,
        ' so its result depends on how those structures are laid out.
        If HelperFunctions.CompareStrings(Me.UDAGS.Dump(), Me.FDAGS.Dump()) < 0 Then
            Aldur = FixedDecimal.Truncate((Aldur - 1), 3, 0, False)
        End If
    End Sub
    ''' <summary>
    ''' Like GamallLatinn, but measures up to the current date and takes the start year from
    ''' Globals.xgblFart.
    ''' </summary>
    Private Sub Gamall()
        Dim RYearFart As Decimal
        Dim wKennitala As String = "          "

        wKennitala = FixedString.AdjustRightLength(Globals.xgblVinnuKtala.ToString("0000000000"), 10)

        FDAG = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wKennitala, 1, 2)), MemUnit.DecimalToMemUnitsSigned(FDAG, 2, 0)), 2, 0)

        FMAN = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wKennitala, 3, 2)), MemUnit.DecimalToMemUnitsSigned(FMAN, 2, 0)), 2, 0)
        ' Today's month, day and 4-digit year replace the values that GamallLatinn takes from
        ' ATDAGSA.
        UMANU = ASNA.VisualRPG.Runtime.DateTime.GetCommonMonthAsDecimal()

        UDAGU = ASNA.VisualRPG.Runtime.DateTime.GetCommonDayAsDecimal()

        RYearFart = ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal4()
        Aldur = FixedDecimal.Truncate((RYearFart - Globals.xgblFart), 3, 0, False)

        ' When xgblEink is "E", the structure-image comparison decides the one-year reduction.
        ' Otherwise only the month is compared, so a birthday later in the current month does not
        ' reduce the age.
        If HelperFunctions.CompareStrings(Globals.xgblEink, "E") = 0 Then
            If HelperFunctions.CompareStrings(Me.UDAGS.Dump(), Me.FDAGS.Dump()) < 0 Then
                Aldur = FixedDecimal.Truncate((Aldur - 1), 3, 0, False)
            End If
        Else
            If Me.UMANU < Me.FMAN Then
                Aldur = FixedDecimal.Truncate((Aldur - 1), 3, 0, False)
            End If
            ' FAldur is set only on the non-"E" path.
            FAldur = Aldur
        End If

    End Sub

    ''' <summary>
    ''' Builds the phone grid: one MemFileH2 row for each AM0011P record keyed by the saved person
    ''' number.
    ''' </summary>
    Private Sub Simaskra()

        ' Clearing the data set and the counter first keeps rows from a previous person out of the
        ' grid.
        yRRN1 = 0
        MemFileH2.DataSet.Clear()

        With DirectCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .KeyPartCount = 1
        End With
        ' Positions AM0011P at the key before the first ReadEqualKey.
        Call AM0011P.Seek("*FILE", DirectCast(AM0011P, AM0011P_f).KeyAM0011P1, 47)
        ahk = "0"
        With DirectCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .KeyPartCount = 1
        End With
        Call AM0011P.ReadEqualKey("*FILE", DirectCast(AM0011P, AM0011P_f).KeyAM0011P1, False, False)
        ' ahk becomes "1" when the %eof slot is set, meaning no more records match the key, and
        ' that ends the loop.
        Me.ahk = If(Not If(ahk = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "0"c, "1"c)

        Do Until ahk <> "0"
            ' Reset on each pass so no value from the previous entry carries into the next row.
            yATSIMI = "               "
            yTEGUND = "        "
            yATSILY = "                                        "
            yATSIBR = "        "

            yATSIMI = FixedString.AdjustRightLength(ATSIMI.ToString, 15)
            yATSILY = ATSILY

            ahl = "0"
            With DirectCast(AM0015P, AM0015P_f).KeyAM0015P1
                .ATSIST = ATSIST
                .KeyPartCount = 1
            End With
            Call AM0015P.ChainKey("*FILE", DirectCast(AM0015P, AM0015P_f).KeyAM0015P1, False)
            Me.ahl = If(Not If(ahl = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True), "0"c, "1"c)
            ' A found type record supplies the type text. A missing one gives "Óþekkt  " and a
            ' blank ATSIST.
            If ahl = "0" Then
                yTEGUND = ATSITE
                yATSIST = ATSIST
            Else
                yTEGUND = "Óþekkt  "
                yATSIST = " "
            End If
            ' The 6 digits of ATSIBR fill wDags6 completely, so no reset is needed. 150301 becomes
            ' "15.03.01", which exactly fills the 8-character yATSIBR.
            wDags6 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATSIBR, 6, 0), wDags6)
            yATSIBR = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) + "." + HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2), 8)
            ' Running row number: the first row gets 1, and the count is kept to 5 digits.
            yRRN1 = FixedDecimal.Truncate(yRRN1 + 1, 5, 0, False)
            Call MemFileH2.Write("MemFile2Fmt", fh)


            ' Reads the next AM0011P record with the same key. The flag is reset first for the
            ' same reason as before each chain.
            ahk = "0"
            With DirectCast(AM0011P, AM0011P_f).KeyAM0011P1
                .ATSKEN = Globals.xgblKennitala
                .KeyPartCount = 1
            End With
            Call AM0011P.ReadEqualKey("*FILE", DirectCast(AM0011P, AM0011P_f).KeyAM0011P1, False, False)
            Me.ahk = If(Not If(ahk = "0", CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "0"c, "1"c)
        Loop
        ' The grid is bound after the loop, so it shows the table even when it has no rows.
        Me.dataGrid2.DataSource = MemFileH2.DataSet.Tables(0)
    End Sub


    ''' <summary>
    ''' Any click in the phone grid hides groupBoxSimi.
    ''' </summary>
    Private Sub dataGrid2_MouseClick(sender As Object, e As MouseEventArgs) Handles dataGrid2.MouseClick
        groupBoxSimi.Visible = False

    End Sub


End Class


End Namespace
