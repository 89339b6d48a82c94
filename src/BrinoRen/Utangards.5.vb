' Manages the number records held in AM0011P for the key in Globals.xgblKennitala, and also
' derives an age value in Gamall. Simaskra reads each AM0011P record for that key and looks up its
' type description in AM0015P. It copies the rows into MemFileU2, whose table feeds dataGrid2. The
' menu handlers put groupBoxSimi into add, change or delete mode by showing one of btnSimiAdd,
' btnChange and btnSimiEyda, and LoadSimaData copies the selected row back into the edit fields.
' Each button handler looks up the two-part key and writes through LoadSimaFields; on success it
' calls Simaskra again so the grid and the yRRN1 row count match the file.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives Aldur as the current four-digit year minus Globals.xgblFart, lowered by one by the
    ''' comparison below. FDAG and FMAN come from characters 1-2 and 3-4 of xgblVinnuKtala padded to
    ''' ten digits. For example, 1503801234 gives FDAG 15 and FMAN 3.
    ''' </summary>
    Private Sub Gamall()
        Dim wYear4 As Decimal
        Dim wVinnuKtalaStr As String = "          "
        ' The "0000000000" format pads with leading zeros, so a value with fewer than ten digits
        ' shifts which digits land in positions 1-4; 123456789 becomes "0123456789".
        wVinnuKtalaStr = FixedString.AdjustRightLength(Globals.xgblVinnuKtala.ToString("0000000000"), 10)
        ' Overlays the two characters right-aligned onto FDAG's two-digit zoned form and reads the
        ' result back as a number, so "15" yields 15.
        FDAG = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wVinnuKtalaStr, 1, 2)), MemUnit.DecimalToMemUnitsSigned(FDAG, 2, 0)), 2, 0)
        FMAN = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(HelperFunctions.DoBuiltInSubSt(wVinnuKtalaStr, 3, 2)), MemUnit.DecimalToMemUnitsSigned(FMAN, 2, 0)), 2, 0)

        UMANU = ASNA.VisualRPG.Runtime.DateTime.GetCommonMonthAsDecimal()
        UDAGU = ASNA.VisualRPG.Runtime.DateTime.GetCommonDayAsDecimal()

        wYear4 = ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal4()

        ' Truncate keeps three integer digits; a year difference of 40 starts Aldur at 40.
        Aldur = FixedDecimal.Truncate(wYear4 - Globals.xgblFart, 3, 0, False)
        ' With xgblEink "E", UDAGS and FDAGS are compared as strings, so the decrement follows
        ' their character order. Otherwise only the month is compared: UMANU 2 against FMAN 3
        ' drops 40 to 39.
        If HelperFunctions.CompareStrings(Globals.xgblEink, "E") = 0 Then
            If HelperFunctions.CompareStrings(UDAGS.Dump(), FDAGS.Dump()) < 0 Then
                Aldur = FixedDecimal.Truncate(Aldur - 1D, 3, 0, False)
            End If
        Else
            If UMANU < FMAN Then
                Aldur = FixedDecimal.Truncate(Aldur - 1D, 3, 0, False)
            End If
            ' FAldur is assigned only in this branch; with "E" it keeps whatever value it had.
            FAldur = Aldur
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds MemFileU2 from AM0011P for Globals.xgblKennitala and binds it to dataGrid2. yRRN1
    ''' ends as the number of rows written, which the change and delete menus test for zero.
    ''' </summary>
    Private Sub Simaskra()
        'Hreinsa Gögn.....................................
        yRRN1 = 0
        'Leggja gögn inn......................................................

        MemFileU2.DataSet.Clear()
        With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .KeyPartCount = 1
        End With
        ' Positions AM0011P at the records whose one-part key equals the current ATSKEN; the loop
        ' then reads each matching record in turn.
        AM0011P.Seek("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), 47)
        aiy = "0"c
        With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .KeyPartCount = 1
        End With
        AM0011P.ReadEqualKey("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), False, False)
        ' aiy becomes "1" once the %eof thread slot set by ReadEqualKey is true, which ends the
        ' loop; with no matching record the grid gets an empty table.
        aiy = If(Not (If(aiy = "0"c, CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)
        Do While aiy = "0"c
            yATSIMI = "               "
            yTEGUND = "        "
            yATSILY = "                                        "
            yATSIBR = "        "
            yATSIMI = FixedString.AdjustRightLength(ATSIMI.ToString(), 15)
            yATSILY = ATSILY
            aiz = "0"c
            With TryCast(CObj(AM0015P), AM0015P_f).KeyAM0015P1
                .ATSIST = ATSIST
                .KeyPartCount = 1
            End With
            ' Looks up the type record for this row's ATSIST; when %notfound is set, aiz becomes
            ' "1" and the row shows "Óþekkt" with a blank code.
            AM0015P.ChainKey("*FILE", CType(TryCast(CObj(AM0015P), AM0015P_f).KeyAM0015P1, ASNA.DataGate.Client.AdgKeyTable), False)
            aiz = If(Not (If(aiz = "0"c, CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%notfound"))), True)), "0"c, "1"c)
            If aiz = "0"c Then
                yTEGUND = ATSITE
                yATSIST = ATSIST
            Else
                yTEGUND = "Óþekkt  "
                yATSIST = " "
            End If
            ' ATSIBR is laid out as six zoned digits shown in pairs, the reverse of the layout
            ' built in LoadSimaFields; 91231 becomes "091231" and then "09.12.31".
            wDags6 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATSIBR, 6, 0), wDags6)
            yATSIBR = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) & "." & HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2), 8)
            yRRN1 = FixedDecimal.Truncate(yRRN1 + 1D, 5, 0, False)
            ' Writes the current y fields as one MemFileU2 record; the same key is reread below to
            ' advance to the next matching AM0011P record.
            MemFileU2.Write("MemFile2Fmt", zo)
            aiy = "0"c
            With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
                .ATSKEN = Globals.xgblKennitala
                .KeyPartCount = 1
            End With
            AM0011P.ReadEqualKey("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), False, False)
            aiy = If(Not (If(aiy = "0"c, CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)
        Loop
        dataGrid2.DataSource = MemFileU2.DataSet.Tables(0)
    End Sub

    Private Sub dataGrid2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGrid2.MouseClick
        groupBoxSimi.Visible = False
    End Sub
    ''' <summary>
    ''' Acts only while groupBoxSimi is visible and expects a selected row. It chains MemFileU2 by
    ''' that row's zRRN1 value, which loads yATSIMI, yATSILY and yATSIST for the edit fields.
    ''' </summary>
    Private Sub LoadSimaData()
        If HelperFunctions.CompareStrings(System.Convert.ToString(System.Convert.ToInt32(groupBoxSimi.Visible)), System.Convert.ToString("1"c)) = 0 Then
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.SelectedRows(0).Cells("zRRN1").Value.ToString()), 5, 0, False)
            MemFileU2.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            txtwNumer.Text = yATSIMI.Trim()
            txtwLysing.Text = yATSILY.Trim()
            'setja í þokkalegt lag...........................
            x = FixedDecimal.Truncate(AVRConvert.ToDecimal(cbogSimaTeg.Items.Add(yATSIST)), 3, 0, False)
            cbogSimaTeg.Items.RemoveAt(AVRConvert.ToInt32(x))
            cbogSimaTeg.SelectedIndex = AVRConvert.ToInt32(x)
        End If
    End Sub
    ''' <summary>
    ''' Alignment is chosen by header text, so a column whose header differs from these three keeps
    ''' its default alignment.
    ''' </summary>
    Private Sub dataGrid2_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGrid2.CellFormatting
        If HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Númer") = 0 Then
            dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        ElseIf HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Tegund") = 0 Then
            dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ElseIf HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Dags.br") = 0 Then
            dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        End If
    End Sub

    Private Sub dataGrid2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGrid2.CellMouseClick
        ' Stores the clicked row index in wlina before refreshing the edit fields.
        wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.CurrentRow.Index), 5, 0, False)
        LoadSimaData()
    End Sub

    Private Sub dataGrid2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataGrid2.DoubleClick

    End Sub

    ''' <summary>
    ''' Copies the edit controls into the AM0011P record fields ahead of Update or Write. The type
    ''' code is the first character of the selected combo item, which matches how FyllaSimaTeg
    ''' builds each item.
    ''' </summary>
    Private Sub LoadSimaFields()
        Dim wMM As String = "      "
        Dim wDD As String = "    "
        wMM = "      "
        wDD = "    "
        ' The button handlers run AthugaTolurIsima first, so the text holds only digits when it is
        ' converted to a 15-digit number.
        ATSIMI = FixedDecimal.Truncate(AVRConvert.ToDecimal(txtwNumer.Text.Trim()), 15, 0, False)
        ATSIST = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(cbogSimaTeg.SelectedItem.ToString(), 1, 1), 1)
        ATSILY = FixedString.AdjustRightLength(txtwLysing.Text.Trim(), 40)
        'setja inn í símaskrá...............
        wDD = MemUnit.MergeLeft(System.DateTime.Now.Day.ToString("00"), wDD)
        wDD = MemUnit.MergeRight(System.DateTime.Now.Month.ToString("00"), wDD)

        wMM = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal2(), 2, 0), wMM)
        wMM = MemUnit.MergeLeft(wDD, wMM)
        ATSIBR = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wMM), MemUnit.DecimalToMemUnitsSigned(ATSIBR, 6, 0)), 6, 0)
    End Sub

    Private Sub toolStripMnuBreyta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolStripMnuBreyta.Click
        ' yRRN1 holds the row count from the last Simaskra, so zero means the grid is empty.
        If yRRN1 = 0 Then
            MessageBox.Show(Me, "Engar færslur til að breyta", "Ekki hægt.... ", MessageBoxButtons.OK, MessageBoxIcon.None)
            Exit Sub
        End If
        groupBoxSimi.Text = "Breyta færslu í símaskrá"
        Me.txtwNumer.Enabled = True
        Me.txtwLysing.Enabled = True
        Me.cbogSimaTeg.Enabled = True
        MSG.Text = "Nú er hægt að breyta gildinu"
        ' The group box is shown before LoadSimaData because that method does nothing while it is
        ' hidden.
        groupBoxSimi.Visible = True
        LoadSimaData()
        txtwNumer.SelectAll()
        txtwNumer.Focus()
        ' Only btnChange is shown, so only btnChange_Click can act in this mode.
        Me.btnSimiAdd.Visible = False
        Me.btnChange.Visible = True
        Me.btnSimiEyda.Visible = False
    End Sub

    Private Sub toolStripMnyEyda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolStripMnyEyda.Click
        If yRRN1 = 0 Then
            MessageBox.Show(Me, "Engar færslur til að eyða", "Ekki hægt.... ", MessageBoxButtons.OK, MessageBoxIcon.None)
            Exit Sub
        End If
        groupBoxSimi.Text = "Eyða færslu úr símaskrá"
        ' Fields are disabled because deletion uses the number loaded from the selected row, not
        ' edited text.
        Me.txtwNumer.Enabled = False
        Me.txtwLysing.Enabled = False
        Me.cbogSimaTeg.Enabled = False
        MSG.Text = "Nú er hægt að eyða færslunni"
        groupBoxSimi.Visible = True
        LoadSimaData()
        Me.btnSimiAdd.Visible = False
        Me.btnChange.Visible = False
        Me.btnSimiEyda.Visible = True
    End Sub

    Private Sub toolStripMnuNy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolStripMnuNy.Click
        groupBoxSimi.Text = "Stofna færslu í símaskrá"
        Me.txtwNumer.Enabled = True
        Me.txtwLysing.Enabled = True
        Me.cbogSimaTeg.Enabled = True

        Me.txtwLysing.Enabled = True
        Me.cbogSimaTeg.Enabled = True

        ' Relies on FyllaSimaTeg having added at least one type; index 0 cannot be selected in an
        ' empty list.
        Me.cbogSimaTeg.SelectedIndex = 0

        MSG.Text = "Nú er hægt að stofna færslu í símaskrá"

        groupBoxSimi.Visible = True
        Me.btnSimiAdd.Visible = True
        Me.btnChange.Visible = False
        Me.btnSimiEyda.Visible = False

        txtwNumer.Text = "     "
        txtwNumer.Focus()
        txtwNumer.SelectAll()
    End Sub

    ''' <summary>
    ''' Any press on the grid hides the edit group box, which also makes LoadSimaData do nothing
    ''' until a menu shows the box again.
    ''' </summary>
    Private Sub dataGrid2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGrid2.MouseDown
        mouseposX = CShort(e.X)
        mouseposY = CShort(e.Y)
        groupBoxSimi.Visible = False
    End Sub
    ''' <summary>
    ''' Seeks with the lowest possible one-character key, so ReadSeq then reads the AM0015P records
    ''' in key order until %eof.
    ''' </summary>
    Private Sub FyllaSimaTeg()
        cbogSimaTeg.Items.Clear()
        With TryCast(CObj(AM0015P), AM0015P_f).KeyAM0015P1
            .ATSIST = "".PadLeft(1, ChrW(0))
            .KeyPartCount = 1
        End With
        AM0015P.Seek("*FILE", CType(TryCast(CObj(AM0015P), AM0015P_f).KeyAM0015P1, ASNA.DataGate.Client.AdgKeyTable), 47)
        air = "0"c
        AM0015P.ReadSeq("*FILE", True, False, zo(99))
        air = If(Not (If(air = "0"c, CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)

        Do While air = "0"c
            ' Items take the form code, " - ", description; LoadSimaFields depends on the code
            ' being the first character.
            cbogSimaTeg.Items.Add(ATSIST & " - " & ATSITE.Trim())
            air = "0"c
            AM0015P.ReadSeq("*FILE", True, False, zo(99))
            air = If(Not (If(air = "0"c, CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True)), "0"c, "1"c)
        Loop

    End Sub
    ''' <summary>
    ''' Finds the record by its original number yATSIMI from LoadSimaData, not by the edited text.
    ''' LoadSimaFields then overwrites the fields, so the number itself can change.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChange.Click
        wSimanumer = 0
        If HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
            MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", "Setja þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ' A single blank passes the empty check above but still stops here, without a message.
        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") = 0 Then Exit Sub

        ' AthugaTolurIsima sets wBokstafurISima; any character outside 0 to 9 blocks the change.
        AthugaTolurIsima()
        If HelperFunctions.CompareStrings(System.Convert.ToString(System.Convert.ToInt32(wBokstafurISima)), System.Convert.ToString("1"c)) = 0 Then
            MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", "Laga þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            txtwNumer.SelectAll()
            txtwNumer.Focus()
            Exit Sub
        End If


        ' Overlays the digits right-aligned onto a zeroed 15-digit field, so "5551234" becomes
        ' 5551234.
        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
        'setja inn í símaskrá...............
        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
        With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            ' Two key parts match both ATSKEN and ATSIMI, so the chain targets a single number for
            ' this key.
            .KeyPartCount = 2
        End With
        Dim wStada As Char = "0"c
        AM0011P.ChainKey("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), False, wStada)
        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))
        If AM0011P.IsFound Then
            LoadSimaFields()
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
            AM0011P.Update("*FILE", zo, wStada)
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))
            If CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að breyta færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                ' Reloading brings the grid and yRRN1 in line with the updated file.
                Simaskra()
                MSG.Text = "Búið að uppfæra færsluna"
                groupBoxSimi.Visible = False
            End If
        Else
            MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If

    End Sub
    ''' <summary>
    ''' Deletes the record whose number LoadSimaData loaded from the selected row. The text box is
    ''' not validated because it is disabled in delete mode.
    ''' </summary>
    Private Sub btnSimiEyda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSimiEyda.Click
        'setja inn í símaskrá...............
        wSimanumer = 0

        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)

        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
        With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            .KeyPartCount = 2
        End With
        Dim wStada As Char = "0"c
        AM0011P.ChainKey("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), False, wStada)
        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))
        If AM0011P.IsFound Then
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
            ' DeleteCurrent removes the record positioned by the ChainKey above, so it runs only
            ' inside the found branch.
            AM0011P.DeleteCurrent("AM0011P1", wStada)
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))
            If CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að eyða færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                Simaskra()
                MSG.Text = "Búið að eyða færslunnni"
                groupBoxSimi.Visible = False
            End If
        Else
            MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If

    End Sub
    ''' <summary>
    ''' Rejects blank, empty or non-digit input, then writes a new record only when the two-part key
    ''' is not already in AM0011P.
    ''' </summary>
    Private Sub btnSimiAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSimiAdd.Click
        wSimanumer = 0
        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") = 0 Or HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
            MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", "Setja þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") = 0 Then Exit Sub
        AthugaTolurIsima()
        If HelperFunctions.CompareStrings(System.Convert.ToString(System.Convert.ToInt32(wBokstafurISima)), System.Convert.ToString("1"c)) = 0 Then
            MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", "Laga þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            txtwNumer.SelectAll()
            txtwNumer.Focus()
            Exit Sub
        End If


        ' Here the key comes from the typed text, since a new record has no earlier number to look
        ' up.
        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(txtwNumer.Text.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
        'setja inn í símaskrá...............
        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
        With TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            .KeyPartCount = 2
        End With
        Dim wStada As Char = "0"c
        AM0011P.ChainKey("*FILE", CType(TryCast(CObj(AM0011P), AM0011P_f).KeyAM0011P1, ASNA.DataGate.Client.AdgKeyTable), False, wStada)
        System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))

        If Not AM0011P.IsFound Then
            LoadSimaFields()
            ' LoadSimaFields does not set ATSKEN, so it is set here before Write.
            ATSKEN = Globals.xgblKennitala
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), False)
            AM0011P.Write("AM0011P1", zo, wStada)
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot("%error"), If(Not CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))), Not (wStada = "0"c), True))
            If CBool(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að stofna færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                Simaskra()
                MSG.Text = "Búið að stofna nýja færslu"
                groupBoxSimi.Visible = False
            End If
        Else
            ' A found key means this number already exists under the current ATSKEN, so nothing is
            ' written.
            MessageBox.Show(Me, "Símanúmer til fyrir...", "Ekki hægt að stofna færslu", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub
    ''' <summary>
    ''' Sets wBokstafurISima to True at the first character that sorts below "0" or above "9". In
    ''' "555 1234" that is position 4, since a blank sorts below "0". It is set to False only inside
    ''' the loop, so an empty text leaves the earlier value in place.
    ''' </summary>
    Private Sub AthugaTolurIsima()
        'Athuga hvort það er bara tölustafir í símanúmeri...............
        i = 1
        Do Until AVRConvert.ToInt32(i) > txtwNumer.Text.Length
            If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) < 0 Then
                wBokstafurISima = True
                Exit Do
            End If
            If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) > 0 Then
                wBokstafurISima = True
                Exit Do
            End If
            wBokstafurISima = False
            i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
        Loop
    End Sub
End Class
End Namespace
