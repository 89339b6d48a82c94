' Runs the phone-list editor on this form and writes log records. Picking a row in dataGrid2 loads
' a record by relative record number from MemFileH2 into txtwNumer, txtwLysing and cbogSimaTeg.
' The three menu items open groupBoxSimi in add, change or delete mode, and each shows only its
' matching button. Each button looks up AM0011P by a two-part key (Globals.xgblKennitala plus a
' 15-digit number), then writes, updates or deletes, and afterwards calls Simaskra and hides the
' box. Failures are tracked through the thread's named data slot "%error", which is set whenever
' the file status char returned by an operation is not "0". Other helpers fill the type combo from
' AM0015P, write text log rows to AM0008P and AM0016P, copy values to the clipboard, and close the
' form when timer1 fires.
Imports System.Threading
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form

#Region "Procedures"

    ''' <summary>
    ''' Copies the selected dataGrid2 record into the edit controls, but only while groupBoxSimi is
    ''' visible. The menu handlers set Visible before calling here, so that order is required. A
    ''' plain grid click first runs dataGrid2_MouseDown, which hides the box, so the later call from
    ''' CellMouseClick returns without loading anything.
    ''' </summary>
    Private Sub LoadSimaData()
        ' Visible is turned into an Int32 (1 or 0) and then into a string, so this compares
        ' against "1" and exits for a hidden box.
        If Not (HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(groupBoxSimi.Visible)), Convert.ToString("1"c)) = 0) Then Exit Sub

        ' Reads the hidden zRRN1 cell of the first selected row as a 5-digit integer.
        ' SelectedRows(0) needs at least one selected row.
        cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.SelectedRows(0).Cells("zRRN1").Value.ToString()), 5, 0, False)
        MemFileH2.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
        txtwNumer.Text = yATSIMI.Trim()
        txtwLysing.Text = yATSILY.Trim()
        ' Items.Add returns the index where the bare code landed, and removing that item leaves
        ' the same index pointing at whatever now sits there. If the combo is sorted, code "2"
        ' lands just before "2 - ..." and that entry ends up selected.
        x = FixedDecimal.Truncate(AVRConvert.ToDecimal(cbogSimaTeg.Items.Add(yATSIST)), 3, 0, False)
        cbogSimaTeg.Items.RemoveAt(AVRConvert.ToInt32(x))
        cbogSimaTeg.SelectedIndex = AVRConvert.ToInt32(x)
    End Sub

    Private Sub dataGrid2_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGrid2.CellFormatting

    End Sub

    Private Sub dataGrid2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGrid2.CellMouseClick
        ' Keeps the clicked row's index as a 5-digit whole number for use elsewhere on the form.
        wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid2.CurrentRow.Index), 5, 0, False)
        LoadSimaData()
    End Sub

    ''' <summary>
    ''' Moves the edit controls into the record fields used by Update and Write, and stamps ATSIBR
    ''' with today's date as ddmmyy.
    ''' </summary>
    Private Sub LoadSimaFields()
        Dim wANNALL100, wANNALL95 As String
        wANNALL100 = "      "
        wANNALL95 = "    "
        wANNALL100 = "      "
        wANNALL95 = "    "

        ATSIMI = FixedDecimal.Truncate(AVRConvert.ToDecimal(txtwNumer.Text.Trim()), 15, 0, False)
        ' The combo items are built by FyllaSimaTeg as code & " - " & text, so the first character
        ' is the one-character type code.
        ATSIST = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(cbogSimaTeg.SelectedItem.ToString(), 1, 1), 1)
        ' The description is forced to the record's 40-character width.
        ATSILY = FixedString.AdjustRightLength(txtwLysing.Text.Trim(), 40)
        Dim sysdate As Date = Date.Now
        ' Day goes into the left two of the four characters and month into the right two, giving
        ' ddmm.
        wANNALL95 = MemUnit.MergeLeft(sysdate.Day.ToString("00"), wANNALL95)
        wANNALL95 = MemUnit.MergeRight(Date.Now.Month.ToString("00"), wANNALL95)
        wANNALL100 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal2(), 2, 0), wANNALL100)
        ' The ddmm string is merged in front of the two-digit year to form ddmmyy. When read as a
        ' 6-digit decimal, a day below 10 loses its leading zero, so the stored number then has
        ' five significant digits.
        wANNALL100 = MemUnit.MergeLeft(wANNALL95, wANNALL100)
        ATSIBR = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(wANNALL100), MemUnit.DecimalToMemUnitsSigned(ATSIBR, 6, 0)), 6, 0)
    End Sub

    Private Sub toolStripMnuBreyta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripMnuBreyta.Click
        ' A zero yRRN1 means there is no current record to change, so only a message is shown.
        If yRRN1 = CDec(0) Then
            MessageBox.Show(Me, "Engar færslur til að breyta", _
            "Ekki hægt.... ", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.None, _
            MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        groupBoxSimi.Text = "Breyta færslu í símaskrá"
        txtwNumer.Enabled = True
        txtwLysing.Enabled = True
        cbogSimaTeg.Enabled = True
        MSG.Text = "Nú er hægt að breyta gildinu"
        ' The box is made visible before LoadSimaData, because that method exits when the box is
        ' hidden.
        groupBoxSimi.Visible = True
        LoadSimaData()
        txtwNumer.SelectAll()
        txtwNumer.Focus()
        btnSimiAdd.Visible = False
        btnChange.Visible = True
        btnSimiEyda.Visible = False
    End Sub

    Private Sub toolStripMnyEyda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripMnyEyda.Click
        If yRRN1 = CDec(0) Then
            MessageBox.Show(Me, "Engar færslur til að eyða", _
            "Ekki hægt.... ", _
            MessageBoxButtons.OK, _
             MessageBoxIcon.None, _
             MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        groupBoxSimi.Text = "Eyða færslu úr símaskrá"
        ' All three inputs are locked in delete mode, so the values loaded below are only for
        ' display and btnSimiEyda is the sole action offered.
        txtwNumer.Enabled = False
        txtwLysing.Enabled = False
        cbogSimaTeg.Enabled = False
        MSG.Text = "Nú er hægt að eyða færslunni"
        groupBoxSimi.Visible = True
        LoadSimaData()
        btnSimiAdd.Visible = False
        btnChange.Visible = False
        btnSimiEyda.Visible = True
    End Sub

    Private Sub toolStripMnuNy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripMnuNy.Click
        groupBoxSimi.Text = "Stofna færslu í símaskrá"
        txtwNumer.Enabled = True
        txtwLysing.Enabled = True
        cbogSimaTeg.Enabled = True
        txtwLysing.Enabled = True
        cbogSimaTeg.Enabled = True
        ' Needs the combo to have been filled (FyllaSimaTeg). An empty item list makes index 0 out
        ' of range.
        cbogSimaTeg.SelectedIndex = 0
        MSG.Text = "Nú er hægt að stofna færslu í símaskrá"
        groupBoxSimi.Visible = True
        btnSimiAdd.Visible = True
        btnChange.Visible = False
        btnSimiEyda.Visible = False
        ' Blanks are treated as empty by the Add check, which compares with blank padding. Any
        ' blanks left around typed digits still fail the digit test in AthugaTolurIsima.
        txtwNumer.Text = "    "
        txtwNumer.Focus()
        txtwNumer.SelectAll()
    End Sub

    Private Sub dataGrid2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGrid2.MouseDown
        ' Stores the press position as Short values in form fields, and hides the edit box so a
        ' new grid selection starts with it closed.
        mouseposX = CShort(e.X)
        mouseposY = CShort(e.Y)
        groupBoxSimi.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds cbogSimaTeg from every AM0015P record, starting from the lowest key and reading
    ''' forward until end of file.
    ''' </summary>
    Private Sub FyllaSimaTeg()
        cbogSimaTeg.Items.Clear()
        With TryCast(AM0015P, AM0015P_f)
            ' A one-part key filled with ChrW(0) sorts below every real code, so the seek
            ' positions the file before the first record.
            .KeyAM0015P1.ATSIST = "".PadLeft(1, ChrW(0))
            .KeyAM0015P1.KeyPartCount = 1
            AM0015P.Seek("*FILE", .KeyAM0015P1, 47)
        End With
        ahc = "0"c
        AM0015P.ReadSeq("*FILE", True, False, fh(99))
        ' ahc was just set to "0", so this evaluates to "1" exactly when the "%eof" slot reports
        ' end of file, and that ends the loop.
        ahc = If(If(ahc = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        Do While ahc = "0"c
            cbogSimaTeg.Items.Add(ATSIST & " - " & ATSITE.Trim())

            ahc = "0"c
            AM0015P.ReadSeq("*FILE", True, False, fh(99))
            ahc = If(If(ahc = "0"c, Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof"))), True), "1"c, "0"c)
        Loop
    End Sub
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ' The number is rebuilt from scratch for each click, because the merge below overlays
        ' characters onto the existing value.
        wSimanumer = CDec(0)
        ' An empty or all-blank box is refused with a message (the comparison pads with blanks).
        If HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
            MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", _
            "Setja þarf símanúmer", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Stop, _
            MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") <> 0 Then
            AthugaTolurIsima()
            ' Convert.ToInt32 turns True into 1, so the string comparison with "1" detects a
            ' non-digit found by AthugaTolurIsima.
            If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurISima)), Convert.ToString("1"c)) = 0 Then
                MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", _
               "Laga þarf símanúmer", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.Stop, _
               MessageBoxDefaultButton.Button1)
                txtwNumer.Focus()
                txtwNumer.SelectAll()
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' The lookup uses yATSIMI, the number as it was loaded, not the edited text. The record is
        ' therefore found under its old key, while LoadSimaFields may store a new number into
        ' ATSIMI. Trimmed digits are merged right into a zero 15-digit field, so "123" becomes
        ' 123.
        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        With TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            .KeyPartCount = 2
        End With
        Dim fileStatus As Char = "0"c
        AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, fileStatus)
        ' Folds the chain's file status into "%error": the flag keeps a previous True, and
        ' otherwise becomes True for any status other than "0". Whether the record exists is still
        ' decided by IsFound below.
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

        If AM0011P.IsFound Then
            ' The record fields must be filled before Update, since Update writes the current
            ' field values.
            LoadSimaFields()
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            AM0011P.Update("*FILE", fh, fileStatus)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

            If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að breyta færslu !", _
               "Uppfærsluvilla", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.Stop, _
               MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Call Simaskra()
            MSG.Text = "Búið að uppfæra færsluna"
            groupBoxSimi.Visible = False
        Else
            MessageBox.Show(Me, "Færsla fannst ekki ...", _
                 "Villa við uppfærslu á færslu", _
                 MessageBoxButtons.OK, _
                 MessageBoxIcon.None, _
                 MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
    End Sub

    Private Sub btnSimiEyda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimiEyda.Click
        wSimanumer = CDec(0)
        ' Delete also keys on the loaded yATSIMI. The inputs are disabled in this mode, so the
        ' text box plays no part.
        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(yATSIMI.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        With TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            .KeyPartCount = 2
        End With
        Dim fileStatus As Char = "0"c
        AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, fileStatus)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

        If AM0011P.IsFound Then
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            ' Removes the record just positioned by ChainKey. The flag is reset first so that only
            ' this operation's status decides the message.
            AM0011P.DeleteCurrent("AM0011P1", fileStatus)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

            If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að eyða færslu !", _
               "Uppfærsluvilla", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.Stop, _
               MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Call Simaskra()
            MSG.Text = "Búið að eyða færslunnni"
            groupBoxSimi.Visible = False
        Else
            MessageBox.Show(Me, "Færsla fannst ekki ...", _
                 "Villa við uppfærslu á færslu", _
                 MessageBoxButtons.OK, _
                MessageBoxIcon.None, _
                MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
    End Sub

    Private Sub btnSimiAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimiAdd.Click
        wSimanumer = CDec(0)
        ' Both the blank and the empty comparison are checked, so a box containing only padding is
        ' refused before any file access.
        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") = 0 OrElse HelperFunctions.CompareStrings(txtwNumer.Text, "") = 0 Then
            MessageBox.Show(Me, "ATH: Slá þarf inn símanúmer !", _
              "Setja þarf símanúmer", _
              MessageBoxButtons.OK, _
              MessageBoxIcon.Stop, _
              MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If HelperFunctions.CompareStrings(txtwNumer.Text, " ") <> 0 Then
            AthugaTolurIsima()
            If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(wBokstafurISima)), Convert.ToString("1"c)) = 0 Then
                MessageBox.Show(Me, "ATH: Bara má slá inn tölustafi í símanúmer !", _
                   "Laga þarf símanúmer", _
                   MessageBoxButtons.OK, _
                   MessageBoxIcon.Stop, _
                   MessageBoxDefaultButton.Button1)
                txtwNumer.Focus()
                txtwNumer.SelectAll()
                Exit Sub
            End If
        End If

        ' For a new record the key comes from the typed number, because no loaded record exists.
        wSimanumer = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(txtwNumer.Text.Trim()), MemUnit.DecimalToMemUnitsSigned(wSimanumer, 15, 0)), 15, 0)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        With TryCast(AM0011P, AM0011P_f).KeyAM0011P1
            .ATSKEN = Globals.xgblKennitala
            .ATSIMI = wSimanumer
            .KeyPartCount = 2
        End With
        Dim fileStatus As Char = "0"c
        AM0011P.ChainKey("*FILE", TryCast(AM0011P, AM0011P_f).KeyAM0011P1, False, fileStatus)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

        ' A record found under this holder key and number is a duplicate, and a message refuses
        ' it. Only a miss leads to a write.
        If Not AM0011P.IsFound Then
            Call LoadSimaFields()
            ' The holder key is set after LoadSimaFields so that the new record belongs to
            ' Globals.xgblKennitala.
            ATSKEN = Globals.xgblKennitala
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            AM0011P.Write("AM0011P1", fh, fileStatus)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), Not (fileStatus = "0"c), True))

            If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að stofna færslu !", _
               "Uppfærsluvilla", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.Stop, _
               MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Call Simaskra()
            MSG.Text = "Búið að stofna nýja færslu"
            groupBoxSimi.Visible = False
        Else
            MessageBox.Show(Me, "Símanúmer til fyrir...", _
               "Ekki hægt að stofna færslu", _
               MessageBoxButtons.OK, _
               MessageBoxIcon.None, _
              MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets wBokstafurISima to True at the first character of txtwNumer that sorts below "0" or
    ''' above "9", including blanks. It is set to False only after a character passes. On empty text
    ''' the loop does not run and the flag keeps its previous value.
    ''' </summary>
    Private Sub AthugaTolurIsima()
        i = 1
        Do Until (AVRConvert.ToInt32(i) > txtwNumer.Text.Length)
            ' FixedDecimal.ConvertToString of 0D and 9D with one digit gives "0" and "9", so this
            ' is a per-character range test on the 1-based index i.
            If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) < 0 OrElse HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(txtwNumer.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) > 0 Then
                wBokstafurISima = True
                Exit Do
            End If
            wBokstafurISima = False
            ' i is held to three digits, matching the position counter used by the substring call.
            i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
        Loop
    End Sub
    ''' <summary>
    ''' Applies the same digit scan to IOKENN, reporting the result through wBokstafurIKennitolu.
    ''' </summary>
    Private Sub AthugaTolurIKennitolu()
        i = 1
        Do Until (AVRConvert.ToInt32(i) > IOKENN.Text.Length)
            If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(0D, 1, 0, False)) < 0 OrElse HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), FixedDecimal.ConvertToString(9D, 1, 0, False)) > 0 Then
                wBokstafurIKennitolu = True
                Exit Do

            End If
            wBokstafurIKennitolu = False
            i = FixedDecimal.Truncate(i + 1D, 3, 0, False)
        Loop
    End Sub
    ''' <summary>
    ''' Adds a free-text log line for the current holder to AM0008P, stamped with date, time and
    ''' user, then clears the box and calls GetAnnall.
    ''' </summary>
    Private Sub btnAddAnnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAnnall.Click
        If HelperFunctions.CompareStrings(txtAnnall.Text, "") = 0 Then
            MessageBox.Show(Me, "Þú þarft að setja einhvern texta í færsluna", _
            "Texta vantar... ", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Asterisk, _
             MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        AMKENN = Globals.xgblKennitala
        AMTEXT = FixedString.AdjustRightLength(txtAnnall.Text.Trim(), 50)
        AMSTDD = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Day), 2, 0, False)
        AMSTMM = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Month), 2, 0, False)
        AMSTAA = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Year), 4, 0, False)
        ' The time is formatted as HHmmss and stored as a 6-digit number, so 09:05:03 becomes
        ' 90503.
        AMSTTT = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.ToString("HHmmss")), 6, 0, False)
        AMSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim(), 10)
        ' xAMRRN1 is advanced by one for every line written and is held to five digits.
        xAMRRN1 = FixedDecimal.Truncate(xAMRRN1 + 1D, 5, 0, False)
        AM0008P.Write("AM0008P1", fh)
        txtAnnall.Text = ""
        GetAnnall()
    End Sub

    Private Sub dataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGrid1.CellClick
        ' Records the clicked column index in a shared global for other code to read.
        Globals.xgblDalkur = FixedDecimal.Truncate(AVRConvert.ToDecimal(e.ColumnIndex), 5, 0, False)
    End Sub

    Private Sub mnuAfritaNafn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfritaNafn.Click
        Clipboard.SetDataObject(xATNAFN.Trim())
    End Sub

    Private Sub MnuAfritaLinu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAfritaLinu.Click
        ' Joins xATKENN, the trimmed name and the trimmed address with one and then two spaces.
        Clipboard.SetText(xATKENN & " " & xATNAFN.Trim() & "  " & xATHEIM.Trim())
    End Sub

    Private Sub MnuAfritaKtolu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAfritaKtolu.Click
        Clipboard.SetText(xATKENN.Trim())
    End Sub

    Private Sub mnuAfritaKtoluNafn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfritaKtoluNafn.Click
        Clipboard.SetText(xATKENN & " " & xATNAFN.Trim())
    End Sub

    Private Sub dataGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGrid1.MouseClick

        ' A click that leaves no row selected is ignored, so SelectedRows(0) below is never read
        ' from an empty collection.
        If dataGrid1.SelectedRows.Count = 0 Then Exit Sub
        cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGrid1.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False)

        ' Positions MemFileH1 on the record whose relative record number is in the row's hidden
        ' wRRN1 cell. The detail fields are then blanked until a double-click fills them.
        MemFileH1.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
        HreinsaEinst()

        tabControl1.SelectedIndex = 0
        MSG.Text = "Tvísmella þarf á línuna til að birta upplýsingar um aðila !"
    End Sub

    ''' <summary>
    ''' Disabling and then re-enabling timer1 restarts its countdown from the full interval, so each
    ''' call pushes back the Close done in timer1_Tick. Interval is in milliseconds and must be at
    ''' least 1.
    ''' </summary>
    Private Sub UpDateTimer()
        timer1.Enabled = False
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Enabled = True
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts a single blank into every detail field so no values from the previous holder remain
    ''' visible.
    ''' </summary>
    Private Sub HreinsaEinst()
        lblKennitalaogNafn.Text = " "
        txtEHeimili.Text = " "
        txtEAldur.Text = " "
        txtESvfelag.Text = " "
        txtEKyn.Text = " "
        txtEHjusk.Text = " "
        txtEAfdrif.Text = " "
        txtEDagsBreytt.Text = " "
        txtEDagsBreytt.Text = " "
        txtEDagsAfdrif.Text = " "
        txtEMaki.Text = " "
        txtEFjolsk.Text = " "
        txtENyKtala.Text = " "
        txtENyttNafn.Text = " "
    End Sub

    ''' <summary>
    ''' Writes a fixed "record viewed" row to AM0016P for the current holder, with the same date,
    ''' time and user stamping as the AM0008P log, but a 20-character user field.
    ''' </summary>
    Private Sub Logga_i_Annal()
        ALKENN = Globals.xgblKennitala
        ALTEXT = "Þjóðarsýn/H - Færsla skoðuð   "
        ALSTDD = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Day), 2, 0, False)
        ALSTMM = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Month), 2, 0, False)
        ALSTAA = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.Year), 4, 0, False)
        ALSTTT = FixedDecimal.Truncate(AVRConvert.ToDecimal(Date.Now.ToString("HHmmss")), 6, 0, False)
        ALSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim(), 20)
        AM0016P.Write("AM0016P1", fh)
    End Sub
#End Region

End Class
End Namespace
