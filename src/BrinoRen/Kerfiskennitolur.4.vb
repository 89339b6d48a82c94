' Lists, adds, changes and deletes the phone numbers stored in AM0011P for the identifier held in
' Globals.xgblKennitala, and holds digit checks for three text boxes. Simaskra reads each AM0011P
' record whose first key part equals that identifier, looks up the type text in AM0015P, and
' writes one row per record into the in-memory file MemFileU2 that backs dataGrid2. The menu
' handlers open groupBoxSimi in add, change or delete mode and show only the matching button, and
' LoadSimaData copies the selected row into the panel. The button handlers key AM0011P on
' identifier plus number, fill the record through LoadSimaFields, then call Simaskra to rebuild
' the grid. File outcomes are read back from the thread data slots %eof, %notfound and %error or
' from IsFound.
Imports System.Threading
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
    Partial Public Class Kerfiskennitolur
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Rebuilds the grid from scratch. yRRN1 is the running relative record number written with
        ''' each row, and afterwards it is the row count that the change and delete menus test
        ''' against zero.
        ''' </summary>
        Private Sub Simaskra()
            yRRN1 = 0D
            ' Each button handler calls this again after a successful write, so clearing first
            ' keeps old rows from piling up.
            MemFileU2.DataSet.Clear()

            ' With KeyPartCount 1 only ATSKEN takes part in the match, so every number stored for
            ' the identifier qualifies.
            Dim simaKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            simaKey.ATSKEN = Globals.xgblKennitala
            simaKey.KeyPartCount = 1
            AM0011P.Seek("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, 47)
            ags = "0"c
            Dim lesKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            lesKey.ATSKEN = Globals.xgblKennitala
            lesKey.KeyPartCount = 1
            AM0011P.ReadEqualKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, False)
            ' ags turns "1" once ReadEqualKey finds no further record with the same first key part
            ' (%eof). With no records at all, the loop body never runs and the grid gets an empty
            ' table.
            ags = If(ags <> "0"c OrElse CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "1"c, "0"c)

            Do While ags = "0"c
                ' Blanks the display fields to their fixed widths so nothing from the previous
                ' record survives.
                yATSIMI = "               "
                yTEGUND = "        "
                yATSILY = "                                        "
                yATSIBR = "        "

                ' Right-aligned in 15 characters, so 5551234 becomes eight blanks followed by
                ' "5551234".
                yATSIMI = FixedString.AdjustRightLength(ATSIMI.ToString(), 15)
                yATSILY = ATSILY
                agt = "0"c
                Dim tegKey = TryCast(AM0015P, AM0015P_f).KeyAM0015P1
                tegKey.ATSIST = ATSIST
                tegKey.KeyPartCount = 1
                AM0015P.ChainKey("*FILE", TryCast(AM0015P, AM0015P_f).KeyAM0015P1, False)
                ' agt becomes "1" when the chain on the record's type code sets %notfound.
                agt = If(agt <> "0"c OrElse CBool(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))), "1"c, "0"c)
                If agt = "0"c Then
                    yTEGUND = ATSITE
                    yATSIST = ATSIST
                Else
                    ' An unknown type code shows "Óþekkt" and a blank code, which LoadSimaData
                    ' later puts into the combo box.
                    yTEGUND = "Óþekkt  "
                    yATSIST = " "
                End If

                ' ATSIBR holds the date as six digits DDMMYY (built in LoadSimaFields). It is
                ' copied into wDags6 so it can be cut into pairs.
                wDags6 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ATSIBR, 6, 0), wDags6)

                ' Positions 1-2, 3-4 and 5-6 are joined with dots, so the digits 091231 display as
                ' "09.12.31".
                yATSIBR = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(wDags6, 1, 2) & "." &
                                                        HelperFunctions.DoBuiltInSubSt(wDags6, 3, 2) & "." &
                                                        HelperFunctions.DoBuiltInSubSt(wDags6, 5, 2), 8)

                ' Counting 1, 2, 3 gives each row the relative record number that LoadSimaData
                ' later passes to ChainRRN.
                yRRN1 = FixedDecimal.Truncate(yRRN1 + 1D, 5, 0, False)
                MemFileU2.Write("MemFile2Fmt", c)

                ags = "0"c
                Dim naestaKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
                naestaKey.ATSKEN = Globals.xgblKennitala
                naestaKey.KeyPartCount = 1
                ' Uses the same key as the first read, so each pass fetches the next record with
                ' this identifier.
                AM0011P.ReadEqualKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, False)
                ags = If(ags <> "0"c OrElse CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "1"c, "0"c)
            Loop
            ' Binding happens only after the loop, so the grid sees the finished table.
            dataGrid2.DataSource = MemFileU2.DataSet.Tables(0)

        End Sub

        ''' <summary>
        ''' Any click in the grid closes the edit panel.
        ''' </summary>
        Private Sub dataGrid2_MouseClick(sender As Object, e As MouseEventArgs) Handles dataGrid2.MouseClick
            groupBoxSimi.Visible = False
        End Sub

        ''' <summary>
        ''' Fills the panel from the selected grid row, but only while groupBoxSimi is visible; the
        ''' change and delete menus make it visible before calling here. A selected row must exist,
        ''' since SelectedRows(0) fails otherwise.
        ''' </summary>
        Private Sub LoadSimaData()
            If groupBoxSimi.Visible Then
                cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.SelectedRows(0).Cells("zRRN1").Value.ToString()), 5, 0, False)
                ' Rereads the in-memory row by its relative record number, which brings its values
                ' back into yATSIMI, yATSILY and yATSIST for the lines below.
                MemFileU2.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
                txtwNumer.Text = yATSIMI.Trim()
                txtwLysing.Text = yATSILY.Trim()
                ' Items.Add returns the new item's position, which equals the item count before
                ' the add. The added code is removed again at once.
                x = FixedDecimal.Truncate(AVRConvert.ToDecimal(cbogSimaTeg.Items.Add(yATSIST)), 3, 0, False)
                cbogSimaTeg.Items.RemoveAt(AVRConvert.ToInt32(x))
                cbogSimaTeg.SelectedIndex = AVRConvert.ToInt32(x)
            End If

        End Sub
        ''' <summary>
        ''' Runs for every cell painted and sets the column's alignment by header text: number
        ''' right, type left, date centered. Other columns keep their default.
        ''' </summary>
        Private Sub dataGrid2_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dataGrid2.CellFormatting
            If HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Númer") = 0 Then
                dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ElseIf HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Tegund") = 0 Then
                dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ElseIf HelperFunctions.CompareStrings(dataGrid2.Columns(e.ColumnIndex).HeaderText.ToString(), "Dags.br") = 0 Then
                dataGrid2.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
        End Sub

        Private Sub dataGrid2_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGrid2.CellMouseClick
            ' Keeps the zero-based index of the clicked row in wlina.
            wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.CurrentRow.Index), 5, 0, False)
            LoadSimaData()
        End Sub

        Private Sub dataGrid2_DoubleClick(sender As Object, e As EventArgs) Handles dataGrid2.DoubleClick
        End Sub

        ''' <summary>
        ''' Moves the panel's inputs into the AM0011P record fields before Update or Write. ATSKEN
        ''' is not set here, so the add handler sets it itself.
        ''' </summary>
        Private Sub LoadSimaFields()
            Dim wSima14 As String = "      "
            Dim wSima2 As String = "    "
            wSima14 = "      "
            wSima2 = "    "
            ' Text that is not a number would fail here, which is why the handlers run
            ' AthugaTolurIsima first.
            ATSIMI = FixedDecimal.Truncate(AVRConvert.ToDecimal(txtwNumer.Text.Trim()), 15, 0, False)
            ' Combo items read "code - text" (see FyllaSimaTeg), so the first character is the
            ' one-character type code.
            ATSIST = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(cbogSimaTeg.SelectedItem.ToString(), 1, 1), 1)
            ATSILY = FixedString.AdjustRightLength(txtwLysing.Text.Trim(), 40)
            ' Builds today's date as DDMMYY. Day and month go into the four-character wSima2 as
            ' DDMM; the two-digit year goes right in wSima14 and wSima2 left. Day 9, month 12 and
            ' year 31 give "0912", then "091231", stored in ATSIBR as 91231.
            wSima2 = MemUnit.MergeLeft(Date.Now.Day.ToString("00"), wSima2)
            wSima2 = MemUnit.MergeRight(Date.Now.Month.ToString("00"), wSima2)
            wSima14 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal2(), 2, 0), wSima14)
            wSima14 = MemUnit.MergeLeft(wSima2, wSima14)
            ATSIBR = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wSima14), MemUnit.DecimalToMemUnitsSigned(ATSIBR, 6, 0)), 6, 0)
        End Sub

        Private Sub toolStripMnuBreyta_Click(sender As Object, e As EventArgs) Handles toolStripMnuBreyta.Click
            ' yRRN1 still holds the row count from the last Simaskra, so zero means there is
            ' nothing to change.
            If yRRN1 = 0D Then
                MessageBox.Show(Me, "Engar færslur til að breyta", "Ekki hægt.... ", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Else
                groupBoxSimi.Text = "Breyta færslu í símaskrá"
                txtwNumer.Enabled = True
                txtwLysing.Enabled = True
                cbogSimaTeg.Enabled = True
                MSG.Text = "Nú er hægt að breyta gildinu"

                groupBoxSimi.Visible = True
                ' The panel is made visible before LoadSimaData, which does nothing while it is
                ' hidden.
                LoadSimaData()
                txtwNumer.Focus()
                txtwNumer.SelectAll()
                btnSimiAdd.Visible = False
                btnChange.Visible = True
                btnSimiEyda.Visible = False
            End If
        End Sub

        Private Sub toolStripMnyEyda_Click(sender As Object, e As EventArgs) Handles toolStripMnyEyda.Click
            ' Same emptiness test as the change menu.
            If yRRN1 = 0D Then
                MessageBox.Show(Me, "Engar færslur til að eyða", "Ekki hægt.... ", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Else
                groupBoxSimi.Text = "Eyða færslu úr símaskrá"
                ' The inputs are disabled because delete uses only the number loaded into yATSIMI,
                ' not anything typed.
                txtwNumer.Enabled = False
                txtwLysing.Enabled = False
                cbogSimaTeg.Enabled = False
                MSG.Text = "Nú er hægt að eyða færslunni"

                groupBoxSimi.Visible = True
                LoadSimaData()
                btnSimiAdd.Visible = False
                btnChange.Visible = False
                btnSimiEyda.Visible = True
            End If
        End Sub

        ''' <summary>
        ''' A new entry needs no existing row, so there is no row-count test here.
        ''' </summary>
        Private Sub toolStripMnuNy_Click(sender As Object, e As EventArgs) Handles toolStripMnuNy.Click
            groupBoxSimi.Text = "Stofna færslu í símaskrá"
            txtwNumer.Enabled = True
            txtwLysing.Enabled = True
            cbogSimaTeg.Enabled = True
            txtwLysing.Enabled = True
            cbogSimaTeg.Enabled = True
            ' Relies on FyllaSimaTeg having filled the combo box, because index 0 on an empty list
            ' throws.
            cbogSimaTeg.SelectedIndex = 0
            MSG.Text = "Nú er hægt að stofna færslu í símaskrá"

            groupBoxSimi.Visible = True
            btnSimiAdd.Visible = True
            btnChange.Visible = False
            btnSimiEyda.Visible = False
            ' btnSimiAdd treats four blanks as no number, so the user must type one.
            txtwNumer.Text = "    "
            txtwNumer.Focus()
            txtwNumer.SelectAll()
        End Sub

        ''' <summary>
        ''' Stores the pointer position and closes the panel on every mouse press in the grid.
        ''' </summary>
        Private Sub dataGrid2_MouseDown(sender As Object, e As MouseEventArgs) Handles dataGrid2.MouseDown
            mouseposX = CShort(e.X)
            mouseposY = CShort(e.Y)
            groupBoxSimi.Visible = False
        End Sub

        ''' <summary>
        ''' Fills the type combo box with every AM0015P record in key order.
        ''' </summary>
        Private Sub FyllaSimaTeg()
            cbogSimaTeg.Items.Clear()
            Dim tegKey = TryCast(AM0015P, AM0015P_f).KeyAM0015P1
            ' A single null character is the lowest possible key, so Seek places the file before
            ' its first record and ReadSeq starts at the beginning.
            tegKey.ATSIST = "".PadLeft(1, ControlChars.NullChar)
            tegKey.KeyPartCount = 1
            AM0015P.Seek("*FILE", TryCast(AM0015P, AM0015P_f).KeyAM0015P1, 47)
            agm = "0"c
            AM0015P.ReadSeq("*FILE", True, False, c(99))
            ' agm turns "1" at end of file. With an empty file the combo box stays empty.
            agm = If(agm <> "0"c OrElse CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "1"c, "0"c)
            Do While agm = "0"c
                cbogSimaTeg.Items.Add(ATSIST & " - " & ATSITE.Trim())
                agm = "0"c
                AM0015P.ReadSeq("*FILE", True, False, c(99))
                agm = If(agm <> "0"c OrElse CBool(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), "1"c, "0"c)
            Loop
        End Sub

        ''' <summary>
        ''' Changes the record whose number was loaded from the selected row. The typed number may
        ''' differ and becomes the new value.
        ''' </summary>
        Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
            wSimanumer = 0D
            ' Empty or all-blank text is rejected here (the comparison pads with blanks).
            If HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
                MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", "Setja þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ElseIf HelperFunctions.CompareStrings(txtwNumer.Text, " ") <> 0 Then
                AthugaTolurIsima()
                If wBokstafurISima Then
                    MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", "Laga þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    txtwNumer.Focus()
                    txtwNumer.SelectAll()
                Else
                    ' The key uses yATSIMI, the number as loaded from the row, not the edited
                    ' text, so the chain finds the record being changed; "5551234" becomes 5551234
                    ' in the 15-digit field.
                    wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
                    Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
                    Dim simaKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
                    simaKey.ATSKEN = Globals.xgblKennitala
                    simaKey.ATSIMI = wSimanumer
                    simaKey.KeyPartCount = 2
                    Dim status As Char = "0"c
                    AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, status)
                    ' %error is cleared just before and set here only if the status is not "0", so
                    ' an error left from an earlier call does not carry in.
                    Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)
                    If AM0011P.IsFound Then
                        ' The panel values overwrite the record fields only after the chain has
                        ' found the record, so Update writes the edits over it.
                        LoadSimaFields()
                        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)

                        AM0011P.Update("*FILE", c, status)
                        Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)
                        If CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                            MessageBox.Show(Me, "Ekki var hægt að breyta færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            ' Rebuilding the grid shows the change and resets yRRN1 to the new row
                            ' count.
                            Simaskra()
                            MSG.Text = "Búið að uppfæra færsluna"
                            groupBoxSimi.Visible = False
                        End If
                    Else
                        MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Deletes without checking the text boxes; the key comes from yATSIMI as loaded by
        ''' LoadSimaData.
        ''' </summary>
        Private Sub btnSimiEyda_Click(sender As Object, e As EventArgs) Handles btnSimiEyda.Click
            wSimanumer = 0D
            wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            Dim simaKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            simaKey.ATSKEN = Globals.xgblKennitala
            simaKey.ATSIMI = wSimanumer
            simaKey.KeyPartCount = 2
            Dim status As Char = "0"c
            AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, status)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)

            If AM0011P.IsFound Then
                Thread.SetData(Thread.GetNamedDataSlot("%error"), False)

                ' DeleteCurrent removes the record ChainKey just positioned on, so the chain must
                ' come first.
                AM0011P.DeleteCurrent("AM0011P1", status)
                Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)
                If CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                    MessageBox.Show(Me, "Ekki var hægt að eyða færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Else
                    Simaskra()
                    MSG.Text = "Búið að eyða færslunnni"
                    groupBoxSimi.Visible = False
                End If
            Else
                MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            End If
        End Sub

        ''' <summary>
        ''' Adds a new number for the identifier and refuses blank, non-digit or already existing
        ''' numbers.
        ''' </summary>
        Private Sub btnSimiAdd_Click(sender As Object, e As EventArgs) Handles btnSimiAdd.Click
            wSimanumer = 0D
            If HelperFunctions.CompareStrings(txtwNumer.Text, " ") = 0 OrElse HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
                MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", "Setja þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ElseIf HelperFunctions.CompareStrings(txtwNumer.Text, " ") <> 0 Then
                AthugaTolurIsima()
                If wBokstafurISima Then
                    MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", "Laga þarf símanúmer", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    txtwNumer.Focus()
                    txtwNumer.SelectAll()
                Else
                    ' Unlike the change handler, the key is built from the typed text, since there
                    ' is no loaded row.
                    wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(txtwNumer.Text.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
                    Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
                    Dim simaKey = TryCast(AM0011P, AM0011P_f).KeyAM0011P1
                    simaKey.ATSKEN = Globals.xgblKennitala
                    simaKey.ATSIMI = wSimanumer
                    simaKey.KeyPartCount = 2
                    Dim status As Char = "0"c
                    AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, status)
                    Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)
                    ' Write happens only when the chain found nothing, so an existing
                    ' identifier-number pair is reported instead of duplicated.
                    If Not AM0011P.IsFound Then
                        LoadSimaFields()
                        ' LoadSimaFields leaves ATSKEN alone and the chain loaded no record, so
                        ' the identifier is set here before Write.
                        ATSKEN = Globals.xgblKennitala
                        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)

                        AM0011P.Write("AM0011P1", c, status)
                        Thread.SetData(Thread.GetNamedDataSlot("%error"), CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse status <> "0"c)
                        If CBool(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                            MessageBox.Show(Me, "Ekki var hægt að stofna færslu !", "Uppfærsluvilla", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            Simaskra()
                            MSG.Text = "Búið að stofna nýja færslu"
                            groupBoxSimi.Visible = False
                        End If
                    Else
                        MessageBox.Show(Me, "Símanúmer til fyrir...", "Ekki hægt að stofna færslu", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Sets wBokstafurISima to True at the first character outside "0" to "9" and stops. Spaces
        ''' count as non-digits, so " 5551234" fails. For empty text the loop never runs and the
        ''' flag keeps its previous value, which is why callers reject empty text first.
        ''' </summary>
        Private Sub AthugaTolurIsima()
            i = 1D
            Do While AVRConvert.ToInt32(i) <= txtwNumer.Text.Length
                ' The bounds are the one-digit strings "0" and "9", so this is a character range
                ' test on a single character.
                If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) >= 0 AndAlso
                   HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) <= 0 Then
                    wBokstafurISima = False
                Else
                    wBokstafurISima = True
                    Exit Do
                End If
                i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
            Loop
        End Sub

        ''' <summary>
        ''' Same check as AthugaTolurIsima, applied to IOKERFI and reporting through
        ''' wBokstafurIKennitolu.
        ''' </summary>
        Private Sub AthugaTolurIKerfiskennitolu()
            i = 1D
            Do While AVRConvert.ToInt32(i) <= IOKERFI.Text.Length
                If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKERFI.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) >= 0 AndAlso
                   HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKERFI.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) <= 0 Then
                    wBokstafurIKennitolu = False
                Else
                    wBokstafurIKennitolu = True
                    Exit Do
                End If
                i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
            Loop
        End Sub

        ''' <summary>
        ''' Same check on IOKENN. It shares wBokstafurIKennitolu with AthugaTolurIKerfiskennitolu,
        ''' so the flag shows whichever check ran last.
        ''' </summary>
        Private Sub AthugaTolurIKennitolu()
            i = 1D
            Do While AVRConvert.ToInt32(i) <= IOKENN.Text.Length
                If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) >= 0 AndAlso
                   HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) <= 0 Then
                    wBokstafurIKennitolu = False
                Else
                    wBokstafurIKennitolu = True
                    Exit Do
                End If
                i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
            Loop
        End Sub

    End Class
End Namespace
